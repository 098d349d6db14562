' Backs the export, print and grouping actions of a delivery-times report form whose results sit
' in several DevExpress grids. Most export handlers first check that the source grid view has
' rows, then pass a grid, a default folder, a file name and a save-dialog filter to the shared
' helpers ExportaRelatoriosExcel, ExportaRelatoriosHTML or ExportaRelatoriosTXT. The commission
' exports read GridView1 and GridControl2, and the product exports read GridView2 and
' GridControl1. A form-level flag, ExpandirLojas, carries the group expansion state of GridView5
' between right-clicks.
Option Explicit On

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports Util.ConexaoDados
Imports System.Data.SqlClient

Partial Public Class FRM_RelatorioTemposEntrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When GridView1 has no data rows, the handler shows an information box titled with
    ''' UsarCLS.paf_nome and returns before any file is written.
    ''' </summary>
    Private Sub PbMenuExportaExcelComissoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcelComissoes.Click
        If Me.GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If

        Try


            ExportaRelatoriosExcel(Me.GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosComissoes.xls", _
                                   "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception

            Me.Cursor = Cursors.Default
        End Try
    End Sub



    ''' <summary>
    ''' Exports GridControl1 to Excel under its own default file name, with no row-count check
    ''' before the call.
    ''' </summary>
    Private Sub PbMenuExportaExcelProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcelProdutos.Click
        Try


            ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosAtendente.xls", _
                                   "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuExportarPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click

    End Sub

    ''' <summary>
    ''' Follows the same guard-then-export pattern as the Excel commission export, but passes the
    ''' grid view rather than the grid control to the HTML helper.
    ''' </summary>
    Private Sub PbMenuExportarHtmlComissoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtmlComissoes.Click
        If Me.GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If
        Try


            ExportaRelatoriosHTML(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosComissoes.html", _
                                  "Arquivos html (*.html)|*.html")

        Catch ex As Exception

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Text exports pass an empty string and True as two extra arguments, and ExportaRelatoriosTXT
    ''' decides what they mean.
    ''' </summary>
    Private Sub PbMenuExportarTXTComissoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXTComissoes.Click
        If Me.GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If

        Try


            ExportaRelatoriosTXT(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosComissoes.txt", _
                                 "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Checks GridView2, the same view it exports, before writing the products text file.
    ''' </summary>
    Private Sub PbMenuExportarTXTProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXTProdutos.Click
        If Me.GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If
        Try


            ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosAtendente.txt", _
                                 "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception

            Me.Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub PbMenuExportarHtmlProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtmlProdutos.Click
        If Me.GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If
        Try


            ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosAtendente.html", _
                                  "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Printing is left entirely to ImprimeProdutos.
    ''' </summary>
    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Call ImprimeProdutos()
    End Sub

    ''' <summary>
    ''' Reloads the product data by calling CarregaProdutos with False.
    ''' </summary>
    Private Sub PbMenuSelecionaProdutosTodosAtendentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call CarregaProdutos(False)
    End Sub

    Private Sub txtDataInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PowerButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton7.Click

    End Sub

    ''' <summary>
    ''' A right-click toggles every group in GridView5 between collapsed and expanded. For example,
    ''' when ExpandirLojas is True, the click collapses the groups and sets the flag to False, and
    ''' the next right-click expands them and sets it back to True.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        ' Errors raised while expanding or collapsing are ignored, and the flag keeps whatever
        ' value it held.
        Try

            If e.Button = MouseButtons.Right Then

                If ExpandirLojas = True Then

                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ChkSalao_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSalao.CheckedChanged

    End Sub

    Private Sub ChkEntrega_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkEntrega.CheckedChanged

    End Sub

End Class
