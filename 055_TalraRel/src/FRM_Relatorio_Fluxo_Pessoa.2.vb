' Builds a staff flow report filter form and runs the report when asked. On load, PageLoad records
' error context in UsarCLS, resets both dates to today and shows the logo if its file exists. It
' then sets up the store filter according to Licenca_Multilojas and ticks the sector and
' employee-type filters. If any step throws, the error is shown and logged, PageLoad stays False
' and the load handler closes the form. The filter button hands off to CarregaRelatorio2 and
' discards its exceptions.
Imports System.Data.SqlClient
Imports Xceed.Chart.Core
Imports Xceed.Chart.DataManipulation
Imports Xceed.Chart.GraphicsCore
Imports Xceed.Chart.Standard
Imports Xceed.Chart.UIControls
Imports Xceed.Chart.Utilities
Imports FuncoesDados
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Windows.Forms

Partial Public Class FRM_Relatorio_Fluxo_Pessoa
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region


    Private Sub FRM_RelatorioProdutosVendidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' PageLoad only returns True after every setup step has run, because a Boolean
            ' function's default value is False; any failure therefore closes the form.
            If PageLoad() Then
                Application.DoEvents()
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad() As Boolean
        UsarCLS.RotinaErro = "PageLoad"

        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Fluxo de Funcionario"
            UsarCLS.ExeProgramaErro = "TalraRel"

            Me.Cursor = Cursors.WaitCursor

            LimpaTxtTela()

            ' Checking for the file first keeps Image.FromFile from throwing on a missing logo,
            ' which would abort the whole load.
            If System.IO.File.Exists(UsarCLS.Config_Geral_Logo_Caminho) Then

                Me.PictureBox1.Image = Image.FromFile(UsarCLS.Config_Geral_Logo_Caminho)
            End If

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False


            'Carrega as lojas para fazer o filtro
            If Licenca_Multilojas Then

                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If

            chkSetor.Checked = True
            chkTipoFuncionario.Checked = True

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            TickMarcadoOuNao()

            CarregandoTela = False


            ConfiguraColuna()

            Me.Cursor = Cursors.Default
            PageLoad = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub LimpaTxtTela()

        Try

            ' Round-tripping through ToShortDateString and CDate drops the time of day, so both
            ' dates start at midnight.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.DateTime = CDate(Now.ToShortDateString)


        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio2()


        Catch ex As Exception

        End Try
    End Sub

End Class
