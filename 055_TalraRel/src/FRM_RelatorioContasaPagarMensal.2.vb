' Form for the monthly accounts-payable report. On load it records error context, adjusts the
' start date, and either loads the store grid (multi-store licence) or hides the store panel. It
' then marks the store grid and selects the first date option. The Filter button builds the
' report, and Escape or the menu button closes the form. Handlers discard exceptions; only
' PageLoad reports and logs them.
Imports DevExpress.XtraGrid
Imports TalraRel.FuncoesDados
Imports System.Windows.Forms

Partial Public Class FRM_RelatorioContasaPagarMensal
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

#End Region

#Region "FORM_LOAD"
    Private Sub FRM_RelatorioContasaPagarMensal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' PageLoad returns True only when every step completes, so any exception inside it
            ' closes the form.
            If PageLoad() = False Then Me.Close() : Exit Sub

        Catch ex As Exception

        End Try
    End Sub
    Private Function PageLoad() As Boolean
        ' Starts as False so that an exception reaching the Catch leaves the result False.
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"

        Try

            ' The error context is set before any step that can throw, so the Catch below reports
            ' with it.
            UsarCLS.FormularioProgramaErro = "Relatorio Contas a Pagar Mensal"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            Me.Cursor = Cursors.WaitCursor

            Call LimpaTxtTela()

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            If Licenca_Multilojas Then

                Call CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                Me.OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            Call MarcandoGradeLoja()

            Me.CbDataEscolhida.SelectedIndex = 0

            PageLoad = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Restores the cursor whether loading succeeds or fails.
            Me.Cursor = Cursors.Default
        End Try
    End Function
    Private Sub LimpaTxtTela()
        Try

            Call AjustaAno(txtDataInicio)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Call CloseFRM()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Handled is left False, so the key is not marked as consumed.
                Call CloseFRM() : e.Handled = False : Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

End Class
