' Drives the supplier filter, row marking and menu actions of an inventory sheet report form.
' Checking the supplier selection box loads the distinct suppliers in stock for the configured
' store into a grid, and the "all" box then sets the Marcado column on every row of that grid. A
' separate button switches the Marcar column of GridView1 between all marked and all unmarked, and
' MarcarTodos holds the value for the next click. The export items write GridView2's content only
' when it has data rows, and the file name is built from the stored export date and store values.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraGrid.Views.Grid
Imports Stimulsoft.Controls

Partial Public Class FRM_Relatorio_Folha_de_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When the box is unchecked, the supplier grid is cleared and the "all" box is locked, so it
    ''' cannot mark rows that are gone. When it is checked, the list is reloaded.
    ''' </summary>
    Private Sub chkFornecedorSelect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFornecedorSelect.CheckedChanged
        Try
            If chkFornecedorSelect.Checked <> True Then
                GrdCtrlFornecedor.DataSource = Nothing

                chkFornecedorTodo.Checked = False
                chkFornecedorTodo.Properties.ReadOnly = True

            Else
                ' Keeps suppliers with a non-empty name whose products are either not composite,
                ' or composite and already processed. The list is limited to the configured store,
                ' and every row starts with Marcado set to false.
                FuncoesDados.GridLoadModulo(Config.ConexaoDados, GrdCtrlFornecedor, "SELECT DISTINCT [Fornecedor], CAST (0 as Bit) as [Marcado] FROM Estoque Where[Fornecedor] <> '' And (([Produto Composto] = 0) Or ([Produto Composto] = 1 And [Processado] = 1)) And [Loja] =  " & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB)
                chkFornecedorTodo.Properties.ReadOnly = False

                ' When no supplier is found, the selection box is unchecked again and the "all"
                ' box is reset and locked as in the unchecked branch.
                If GridViewFornecedor.RowCount = 0 Then
                    MsgBox("Nenhum fornecedor encontrado !", MsgBoxStyle.Information, Config.paf_nome)
                    chkFornecedorSelect.Checked = False

                    chkFornecedorTodo.Checked = False
                    chkFornecedorTodo.Properties.ReadOnly = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkFornecedorTodo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFornecedorTodo.CheckedChanged
        Try
            If chkFornecedorTodo.Checked = True Then
                FornecedorTodo(True)
            Else
                FornecedorTodo(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes Value into the Marcado cell of each row from 0 to DataRowCount - 1. With an empty
    ''' grid, the loop does not run.
    ''' </summary>
    Private Sub FornecedorTodo(Value As Boolean)
        Try
            For f As Integer = 0 To GridViewFornecedor.DataRowCount - 1
                GridViewFornecedor.SetRowCellValue(f, "Marcado", Value)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub


    Sub MarcaDesmarca()
        Dim LinMarcardesmarcar As Integer = 0

        ' The counter starts at 0, so every data row receives the current MarcarTodos value.
        For LinMarcardesmarcar = LinMarcardesmarcar To GridView1.DataRowCount - 1
            GridView1.SetRowCellValue(LinMarcardesmarcar, "Marcar", MarcarTodos)
        Next

        If MarcarTodos = True Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
        Else
            btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True
        End If
    End Sub



#Region "MENU"


    ''' <summary>
    ''' Any failure while closing the form is ignored silently, while print and export errors are
    ''' shown to the user.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            ' An export runs only when there is at least one data row. Otherwise MontaMsgBox
            ' reports an empty list.
            If GridView2.DataRowCount > 0 Then
                ' The Excel export receives the grid control, while the HTML and TXT exports
                ' receive the view. The file name is the prefix followed by ArmazenaDataExporta
                ' and ArmazenaLojaExporta.
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "LT_Folha_Inventario" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "LT_Folha_Inventario" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "LT_Folha_Inventario" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

#End Region


End Class
