' Prepares and runs a monthly accounts-payable report form. On load it registers a skin assembly,
' then calls PageLoad and closes the form if that returns False. PageLoad sets the error-context
' globals, adjusts the start date, fills or hides the store panel depending on the multi-store
' license, and selects the first date option. Escape closes the form, and the filter button calls
' CarregaRelatorio.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports TalraRel.FuncoesDados


Partial Public Class FRM_RelatorioContasaPagarMensal
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub FRM_RelatorioContasaPagarMensal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
            ' PageLoad returns False only when one of its steps threw, so a half-prepared form is
            ' closed instead of shown.
            If Me.PageLoad = False Then
                Me.Close()
                Exit Sub
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad() As Boolean
        Dim ret As Boolean = False
        Try

            ' These are set first, before any step that can throw.
            FormularioProgramaErro = "Relatorio Contas a Pagar Mensal"
            ExeProgramaErro = "Mister Chef Office"
            Me.Cursor = Cursors.WaitCursor

            LimpaTxtTela()

            ' The date fields stay disabled while stores load and are re-enabled afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                Me.OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            MarcandoGradeLoja()
            ' If the combo has no items, this throws, PageLoad returns False and the form closes.
            Me.CbDataEscolhida.SelectedIndex = 0

            ret = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' Runs on success and failure alike, so the wait cursor never stays on.
            Me.Cursor = Cursors.Default
        End Try
        Return ret
    End Function

    Private Sub LimpaTxtTela()
        Try

            AjustaAno(Me.txtDataInicio)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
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


    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub


End Class
