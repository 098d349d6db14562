' Prepares a filter screen for an employee-flow report and runs it on demand. On load, the form
' registers a skin assembly and then calls PageLoad, closing the form if PageLoad reports failure.
' PageLoad resets both dates to today and sets the sector and employee-type checkboxes. It shows
' the store picker only under a multi-store licence, then clears CarregandoTela and configures
' columns. The filter button hands off to CarregaRelatorio2.
Imports ClassesMisterChefNet.Configuracoes
Imports System.Reflection
Imports System.IO
Imports ClassesMisterChefNet
Imports DevExpress.XtraEditors.Controls

Partial Public Class FRM_Relatorio_Fluxo_Pessoa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' An exception in skin registration is swallowed here, leaving the form open without PageLoad
    ''' having run.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim ass1 As Assembly = GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(ass1)
            If PageLoad() Then
                System.Windows.Forms.Application.DoEvents()
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Function PageLoad() As Boolean
        ' Starts as False so any exception caught below makes Load close the form.
        PageLoad = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Fluxo de Funcionario"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            Me.Cursor = Cursors.WaitCursor
            Call LimpaTxtTela()
            If System.IO.File.Exists(Config_Geral_Logo_Caminho) = True Then PictureBox1.Image = System.Drawing.Image.FromFile(Config_Geral_Logo_Caminho)

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without a multi-store licence, the store checkbox and the panel holding the store
            ' grid are both hidden and unchecked.
            If FuncoesDados.Licenca_Multilojas = True Then
                chkLoja.Visible = True
                chkLoja.Checked = True
                Call FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If
            chkSetor.Checked = True
            chkTipoFuncionario.Checked = True
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Runs before CarregandoTela is cleared, so it sees that flag's earlier value.
            Call TickMarcadoOuNao()

            CarregandoTela = False

            Call ConfiguraColuna()

            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaTxtTela()
        Try
            ' Round-trips through a short date string, dropping the time, so 14:35 today becomes
            ' today at midnight.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            ' Any exception from the report load is discarded without a message.
            Call CarregaRelatorio2()
        Catch ex As Exception

        End Try
    End Sub

End Class
