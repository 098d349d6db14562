' Opening the form registers a custom skin, then PageLoad resets both dates to today, tags error
' reports with this form, shows or hides store selection by license, refreshes the grid, and
' adapts the title and options to a courtesies or signed report chosen by TipoRelatorio. If
' PageLoad fails, the form closes.
Imports ClassesMisterChefNet

Partial Public Class FRM_RelatorioCortesiasAssinadas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any exception here is swallowed; PageLoad shows and logs its own errors.
    ''' </summary>
    Private Sub FRM_RelatorioCortesiasAssinadas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            ' PageLoad returns False only when it caught an exception.
            If PageLoad() = False Then
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad() As Boolean

        Dim Retorno As Boolean = False

        Try

            ' Set before the steps below, so an error they raise is reported under this form and
            ' executable.
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Cortesias e Assinadas"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"


            Me.Cursor = Cursors.WaitCursor

            LimpaTxtTela()

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store license, the store selection panel is hidden.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If


            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True


            AtualizaColunas()

            ClickGridMarcado()



            ' A TipoRelatorio matching neither value leaves the designer's title and option
            ' visibility unchanged.
            If TipoRelatorio = "CORTESIAS" Then
                Me.Text = ":: Relatório de Cortesias ::"
                btnMenuImprimeCortesiaAssinada.Caption = "Cortesias"
                ChkEmAberto.Visible = False
                ChkEmAberto.Checked = False
                chkCreditos.Visible = False
                chkDetalhado.Visible = False
                chkDetalhado.Checked = False
            End If

            ' Only the signed report shows the open, credits and detailed options, with detailed
            ' checked by default.
            If TipoRelatorio = "ASSINADAS" Then
                Me.Text = ".: Relatório de Assinadas :."
                btnMenuImprimeCortesiaAssinada.Caption = "Assinadas"
                ChkEmAberto.Visible = True
                ChkEmAberto.Checked = False
                chkCreditos.Visible = True
                chkDetalhado.Visible = True
                chkDetalhado.Checked = True
            End If


            Retorno = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Runs even after an error, so the wait cursor never stays on.
            Me.Cursor = Cursors.Default
        End Try

        Return Retorno

    End Function

    Private Sub LimpaTxtTela()


        Try

            ' Going through the short date string drops the time of day, so both bounds start at
            ' midnight today.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString


        Catch ex As Exception

        End Try

    End Sub


End Class
