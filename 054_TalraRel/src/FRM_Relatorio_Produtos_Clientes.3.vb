' Adds two toolbar actions to the products-by-customer report form: exporting the rows of
' GridView2 to a text file, and toggling the Marcar column on every row of GridView5. The toggle
' relies on the form field ArmazenaMarcado, which holds the value the next click writes and flips
' after each pass.
Imports RenroNex
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Relatorio_Produtos_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"

#End Region

#Region "Export TXT"
    Private Sub btnMenuExportaTXT_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            ' An empty grid shows a warning instead of writing a file.
            If GridView2.DataRowCount > 0 Then
                ' The file name joins the report prefix with expData and expLoja.
                FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTProdutosClientes" + expData + expLoja + ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox("Erro ao exportar o arquivo: " + ex.Message, MsgBoxStyle.Critical, Config.paf_nome)
        End Try
    End Sub
#End Region

#Region "Marcar e Desmarcar"

    Private Sub btMarcarTodos_Click(sender As System.Object, e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaLojaDesmarca()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MarcaLojaDesmarca()
        Try
            Dim X As Integer
            For X = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(X, "Marcar", ArmazenaMarcado)
            Next

            ' Example: with ArmazenaMarcado True, all rows were just set True, so the caption
            ' offers unmarking and the flag becomes False for the next click.
            If ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
