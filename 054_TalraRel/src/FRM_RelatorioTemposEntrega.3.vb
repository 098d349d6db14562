' Prints, exports and adjusts the report grids of the delivery-times report form. Two print
' routines build an XtraPrinting document from a grid control, with a footer page counter and a
' title composed from the Entrega and Salão check boxes. While a print document is built, the
' shared date strings arzDataUmRelatorio and arzDataDoisRelatorio are swapped for the text typed
' in the date boxes and restored afterwards. Menu handlers check that the relevant view has rows
' and then pass a grid, destination folder, file name and dialog filter to the shared Excel, HTML
' and TXT export helpers.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports System
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class FRM_RelatorioTemposEntrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Stops with an information box when GridView2 has no data rows. Otherwise it builds a
    ''' document from GridControl1 and shows it in a preview window. The wait cursor is set first
    ''' and reset at the end, after both a successful run and a caught error.
    ''' </summary>
    Sub ImprimeProdutos()
        If GridView2.DataRowCount = 0 Then
            ' 64 is the MsgBoxStyle.Information value, and the caption comes from the configured
            ' application name.
            MsgBox("Não existem dados !", 64, ClassesDraveDex.Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        ' The current date strings are kept in locals so the Finally block can restore them after
        ' they are overwritten below.
        Dim DataUmFiltro As String = arzDataUmRelatorio
        Dim DataDoisFiltro As String = arzDataDoisRelatorio
        Try
            Dim printing_system As New PrintingSystem()
            Dim link As New PrintableComponentLink(printing_system)
            link.Component = GridControl1
            TituloRelatorio = "Produtos por atendente"
            ' The suffixes are added independently, so with both boxes checked the title becomes
            ' "Produtos por atendente - Somente Entregas - Somente Salão".
            If ChkEntrega.Checked Then TituloRelatorio += " - Somente Entregas"
            If ChkSalao.Checked Then TituloRelatorio += " - Somente Salão"
            ' The raw text of the date boxes replaces the shared date strings only for the time
            ' the document is built.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' CreateDocument raises CreateMarginalHeaderArea while it lays out pages.
            ' TituloRelatorio, Figura and the swapped dates are therefore all set before that
            ' call.
            AddHandler link.CreateMarginalHeaderArea, New CreateAreaEventHandler(AddressOf Link_CreateInnerPageHeaderArea)
            Dim footerArea As PageFooterArea
            footerArea = New PageFooterArea()
            ' XtraPrinting fills [Page #] with the current page number and [Pages #] with the total page
            ' count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = BrickAlignment.Near
            ' Passing Nothing as the header leaves the page header empty, so only the footer
            ' counter is added here.
            Dim pageHF As New PageHeaderFooter(Nothing, footerArea)
            ' The logo image is put in the shared Figura field before the document is generated.
            Figura = PictureBox1.Image
            link.PageHeaderFooter = pageHF
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 5
            link.Margins.Right = 5
            link.CreateDocument()

            ' ShowPreviewDialog is modal, so the printing system and link are disposed only after
            ' the user closes the preview.
            link.ShowPreviewDialog()
            printing_system.Dispose()
            link.Dispose()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        Finally
            ' The SQL-formatted dates Filtrar stored are put back for CarregaProdutos.
            arzDataUmRelatorio = DataUmFiltro
            arzDataDoisRelatorio = DataDoisFiltro
        End Try
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Follows the same steps as ImprimeProdutos, but checks GridView1 for rows, prints
    ''' GridControl2 and uses the "Comissões por período" title.
    ''' </summary>
    Sub ImprimeComissoes()
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", 64, ClassesDraveDex.Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        Dim DataUmFiltro As String = arzDataUmRelatorio
        Dim DataDoisFiltro As String = arzDataDoisRelatorio
        Try
            Dim printing_system As New PrintingSystem()
            Dim link As New PrintableComponentLink(printing_system)
            link.Component = GridControl2
            TituloRelatorio = "Comissões por período"

            If ChkEntrega.Checked Then TituloRelatorio += " - Somente Entregas"
            If ChkSalao.Checked Then TituloRelatorio += " - Somente Salão"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' This uses the same header handler as the products report, so it depends on the same
            ' shared title, image and date fields.
            AddHandler link.CreateMarginalHeaderArea, New CreateAreaEventHandler(AddressOf Link_CreateInnerPageHeaderArea)
            Dim footerArea As PageFooterArea
            footerArea = New PageFooterArea()
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = BrickAlignment.Near
            Dim pageHF As New PageHeaderFooter(Nothing, footerArea)
            Figura = PictureBox1.Image
            link.PageHeaderFooter = pageHF
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 5
            link.Margins.Right = 5
            link.CreateDocument()

            link.ShowPreviewDialog()
            printing_system.Dispose()
            link.Dispose()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        Finally
            ' The SQL-formatted dates Filtrar stored are put back for CarregaProdutos.
            arzDataUmRelatorio = DataUmFiltro
            arzDataDoisRelatorio = DataDoisFiltro
        End Try
        Cursor.Current = Cursors.Default
    End Sub

#Region "Segurança colada na área e filtro"
    ''' <summary>
    ''' A Static local keeps its value between calls for this form instance. The start date
    ''' therefore gets focus only on the first paint, and later repaints leave the focus where the
    ''' user put it. Any exception is swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioTemposEntrega_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' This runs on every repaint, but the start date takes focus only on the first one.
            Static FocoInicialDado As Boolean
            If Not FocoInicialDado Then
                FocoInicialDado = True
                Me.txtDataInicio.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub

    Sub MarcaDesmarca()
        ' DataRowCount counts only data rows, not group rows. With zero rows the loop is skipped,
        ' but the flag and caption still flip.
        For IT As Integer = 0 To GridView5.DataRowCount - 1
            GridView5.SetRowCellValue(IT, "Marcar", MarcarTodos)
        Next
        If MarcarTodos Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
        Else
            btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True
        End If
    End Sub

    Private Sub PowerButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PbMenuExportarPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PbMenuSelecionaProdutosTodosAtendentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CarregaProdutos(False)
    End Sub

    Private Sub txtDataInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PowerButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' A right click anywhere on GridView5 toggles between collapsing and expanding all groups.
    ''' ExpandirLojas records which of the two was applied last, and other buttons do nothing here.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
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
#End Region

    Private Sub ChkSalao_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSalao.CheckedChanged

    End Sub

    Private Sub ChkEntrega_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkEntrega.CheckedChanged

    End Sub

    ''' <summary>
    ''' Any exception thrown while closing the screen is swallowed.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnMenuImprimeComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeComissoes.ItemClick
        ImprimeComissoes()
    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        ImprimeProdutos()

    End Sub

    ''' <summary>
    ''' The filter string uses the Windows Forms "description|pattern" syntax for the save dialog.
    ''' The rows are checked on GridView1, but GridControl2 is the grid that gets exported.
    ''' </summary>
    Private Sub btnMenuExportarExcelComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcelComissoes.ItemClick
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", 64, ClassesDraveDex.Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        Try
            ExportaRelatoriosExcel(GridControl2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosComissoes.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            ' Errors reset the cursor without showing a message.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' This exports GridControl1 without first checking how many rows it has.
    ''' </summary>
    Private Sub btnMenuExportarExcelProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcelProdutos.ItemClick
        Try
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "RelatoriosProdutosAtendente.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenuExportarHtmlComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtmlComissoes.ItemClick
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", 64, ClassesDraveDex.Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Try
            ' Unlike the Excel export, the HTML helper receives the view itself rather than its
            ' grid control.
            ExportaRelatoriosHTML(GridView1, "C:\Ms\DraveDex\Relatorios\", "RelatoriosComissoes.html", "Arquivos html (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenuExportarHtmlProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtmlProdutos.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", 64, ClassesDraveDex.Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosProdutosAtendente.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' This passes the same view, folder, file name and filter as the other exports, plus an empty
    ''' string and True as the last two arguments to the TXT helper.
    ''' </summary>
    Private Sub btnMenuExportarTXTComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXTComissoes.ItemClick

        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", 64, ClassesDraveDex.Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosTXT(GridView1, "C:\Ms\DraveDex\Relatorios\", "RelatoriosComissoes.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Exports GridView2 to RelatoriosProdutosAtendente.txt after the same row check used by the
    ''' products print and HTML export. An error only resets the cursor.
    ''' </summary>
    Private Sub btnMenuExportarTXTProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXTProdutos.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", 64, ClassesDraveDex.Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosProdutosAtendente.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try

    End Sub
End Class
