' Sets up the courtesy and signed-bill report form when it opens. The Load handler runs PageLoad
' and closes the form if PageLoad returns False. PageLoad records the error-context names and
' resets both date fields to today. It then fills or hides the store grid based on the multi-store
' licence and calls AtualizaColunas and ClickGridMarcado. Last, it adjusts the caption, menu text
' and checkboxes for TipoRelatorio.
Imports FuncoesDados.UsarCLS
Imports ClassesSelleRioNet
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports Stimulsoft.Report
Imports System.Net.Mime.MediaTypeNames

Partial Public Class FRM_RelatorioCortesiasAssinadas
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_RelatorioCortesiasAssinadas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' PageLoad returns True only as its final step, so False means one of its steps threw
            ' an exception; the form then closes.
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Function PageLoad() As Boolean
        PageLoad = False
        ' These shared values are set before any step that can fail, so they are already in place
        ' when the Catch calls MontaMsgErro and MontaInsertErro.
        RotinaErro = "PageLoad1"
        Try
            FormularioProgramaErro = "Relatorio Cortesias e Assinadas"
            ExeProgramaErro = "TalraRel"
            Me.Cursor = Cursors.WaitCursor

            LimpaTxtTela()


            'PARA NÃO BUGAR AO CARREGAR
            txtDataFim.Enabled = False 'BUG
            txtDataInicio.Enabled = False 'BUG

            'SE TIVER MULTILOJAS CARREGA AS LOJAS DISPONIVEIS PARA MARCAÇÃO
            If Licenca_Multilojas = True Then
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                Me.OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True 'BUG
            txtDataInicio.Enabled = True 'BUG

            AtualizaColunas()

            ClickGridMarcado()

            'MUDO AS CONFIGURAÇÕES DA TELA DE ACORDO COM O TipoRelatorio
            If TipoRelatorio = "CORTESIAS" Then
                Me.Text = ":: Relatório de Cortesias ::"
                'menu botão direito
                PbMenuImprimeCortesiaAssinada.Text = "Cortesias"
                ChkEmAberto.Visible = False
                ChkEmAberto.Checked = False
                chkCreditos.Visible = False
                chkDetalhado.Visible = False
                chkDetalhado.Checked = False
            End If

            If TipoRelatorio = "ASSINADAS" Then
                Me.Text = ".: Relatório de Assinadas :."
                'menu botão direito
                PbMenuImprimeCortesiaAssinada.Text = "Assinadas"
                ChkEmAberto.Visible = True
                ChkEmAberto.Checked = False
                chkCreditos.Visible = True
                chkDetalhado.Visible = True
                chkDetalhado.Checked = True
            End If


            PageLoad = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' The cursor is restored whether loading succeeded or failed.
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaTxtTela()
        Try
            ' The short date string converts back to a Date at midnight, so both fields start at
            ' today with no time part. Any conversion error is swallowed.
            Me.txtDataInicio.DateTime = Now.ToShortDateString
            Me.txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try
    End Sub

End Class
