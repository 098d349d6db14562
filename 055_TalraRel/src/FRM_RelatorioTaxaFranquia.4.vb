' Two click handlers export GridView2's rows as text or HTML, each refusing an empty grid, then
' passing the grid, a fixed folder and a name built from the date range to shared export helpers.
Imports Util.FuncoesBanco
Imports Util.FuncoesDados
Imports Util.FuncoesXml
Imports Util.FuncoesCriptografia
Imports Util.GlobalizacaoWeb
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Data.OleDb


Partial Public Class FRM_RelatorioTaxaFranquia
    Inherits DevExpress.XtraEditors.XtraForm

    'Funcao que Exporta Dados para um arquivo .Txt
    Private Sub PbMenuExportarTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click

        Try
            ' An empty grid only triggers a warning, so no file is exported.
            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' Slashes are stripped from both date boxes because Windows file names cannot hold
            ' them; "01/02" and "03/02" give TaxaFranquia0102a0302.txt.
            ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "TaxaFranquia" & Replace(Me.txtDataInicio.Text, "/", "") & "a" & Replace(Me.txtDataFim.Text, "/", "") & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    'Funcao que Exporta Dados de Relatórios no formato .html
    Private Sub PbMenuExportarHtml_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click

        Try
            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' Same naming as the text export but ending in .html, so both exports of one period
            ' share a base name.
            ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "TaxaFranquia" & Replace(Me.txtDataInicio.Text, "/", "") & "a" & Replace(Me.txtDataFim.Text, "/", "") & ".html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
