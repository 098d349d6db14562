' Drives the printing, exporting and detail-refresh actions of a customer consumption report form.
' Two print functions each wrap one grid in a DevExpress PrintableComponentLink, set the
' form-level TituloRelatorio and Figura, attach the shared header handler, add a page-number
' footer and show a modal preview. Toolbar handlers send each menu item to a print function or to
' the shared Excel, HTML or text exporters, and refuse when the matching view has no rows. The
' column checkboxes all call ConfiguraColuna, and focus changes in GridView1 and GridView7 reload
' detail data through CarregaCupons and CarregaProdutos.
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports System.Drawing
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports MisterNetECF.NECF
Imports System.Windows.Forms
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.OleDb
Imports Vintasoft.Twain
Imports Util


Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPivotGrid.Customization
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Export
Imports DevExpress.XtraPrintingLinks
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Imports DevExpress.XtraEditors.Repository
Imports Fidelidade.Fidelidade


Partial Public Class FRM_Relatorio_Consumo_Clientes_Detalhado
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Prints the products-consumed grid (GridControl1). It returns False when GridView2 is empty
    ''' or an error is caught, and True only after the preview dialog closes.
    ''' </summary>
    Private Function PrintRelatorioFRM1() As Boolean
        Dim brickHeader As BrickGraphics

        ' The result starts as False, so the empty-list exit and the catch path both report
        ' failure without setting it again.
        PrintRelatorioFRM1 = False


        Try

            ' An empty list stops the function with a message before any printing objects are
            ' created. The wait cursor is not set yet, but Finally still resets it.
            If GridView2.DataRowCount = 0 Then

                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function

            End If

            Me.Cursor = Cursors.WaitCursor


            ' Each call builds its own PrintingSystem for the link. Both are disposed once the
            ' preview closes.
            Dim link As New PrintableComponentLink(New PrintingSystem)
            link.Component = GridControl1


            ' TituloRelatorio and Figura are form-level fields, not locals. They must be set
            ' before CreateDocument, because that is when the link raises CreateMarginalHeaderArea
            ' and the attached handler runs.
            TituloRelatorio = "Produtos Consumido pelo Cliente"

            AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea


            Dim footer As New PageFooterArea


            ' DevExpress replaces [Page #] and [Pages #] with the current page and the page total,
            ' e.g. "Página 2 of 5".
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = BrickAlignment.Near
            Dim phf As PageHeaderFooter

            ' Passing Nothing as the header area leaves the page header empty, so only the
            ' marginal header from the handler appears above the grid.
            phf = New PageHeaderFooter(Nothing, footer)

            Figura = PictureBox1.Image

            link.PageHeaderFooter = phf

            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 5
            link.Margins.Right = 5

            ' CreateDocument must run before ShowPreviewDialog, or the preview has no pages.
            link.CreateDocument()


            ' ShowPreviewDialog is modal, so disposal waits until the user closes the preview.
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

          
            PrintRelatorioFRM1 = True

        Catch ex As Exception
            ' Errors are shown to the user and also logged through MontaInsertErro, and the
            ' function then returns False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function


    ''' <summary>
    ''' Prints the consumption grid (GridControl2) and follows the same steps as PrintRelatorioFRM1.
    ''' The difference is a title built from the minimum-value filter and the store selection.
    ''' </summary>
    Private Function PrintRelatorioFRM2() As Boolean
        Dim brickHeader As BrickGraphics

        PrintRelatorioFRM2 = False


        Try

            ' This function checks GridView1 before printing GridControl2.
            If GridView1.DataRowCount = 0 Then

                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function

            End If

            Me.Cursor = Cursors.WaitCursor


            Dim link As New PrintableComponentLink(New PrintingSystem)
            link.Component = GridControl2

            ' Without a multi-store license the title never mentions a store. With one, the
            ' ArmazenaLojaExporta suffix is appended.
            If Licenca_Multilojas = False Then
                If Not txtValorConsumo.Text = "" Then
                    TituloRelatorio = "Consumo de Clientes Maior Que: " + FormataPreco(txtValorConsumo.Text)
                Else
                    TituloRelatorio = "Consumo de Clientes"
                End If
            Else
                If Not txtValorConsumo.Text = "" Then
                    ' Replace turns the stored store tag into a readable label. For example, "LJ3"
                    ' becomes " Loja:3", so the title ends "...Maior Que: <value> Loja:3".
                    TituloRelatorio = "Consumo de Clientes Maior Que: " + FormataPreco(txtValorConsumo.Text) + Replace(ArmazenaLojaExporta, "LJ", " Loja:")
                Else
                    TituloRelatorio = "Consumo de Clientes" + Replace(ArmazenaLojaExporta, "LJ", " Loja:")
                End If
            End If

            

            AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea


            Dim footer As New PageFooterArea


            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = BrickAlignment.Near
            Dim phf As PageHeaderFooter

            phf = New PageHeaderFooter(Nothing, footer)

            Figura = PictureBox1.Image

            link.PageHeaderFooter = phf

            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 5
            link.Margins.Right = 5

            link.CreateDocument()


            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()


            PrintRelatorioFRM2 = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function


    ''' <summary>
    ''' These toolbar handlers swallow any exception, so a failure in the called routine gives no
    ''' message at this level.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            Call CloseFRM()

        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The print result is ignored here. An empty list is already reported inside
    ''' PrintRelatorioFRM2.
    ''' </summary>
    Private Sub btnMenuImprimeValor_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeValor.ItemClick
        Try

            Call PrintRelatorioFRM2()

        Catch EX As Exception

        End Try
    End Sub

   

    Private Sub btnMenuImprimeProduto_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProduto.ItemClick
        Try

            Call PrintRelatorioFRM1()

        Catch EX As Exception

        End Try
    End Sub

  

    ''' <summary>
    ''' Excel export of the consumption list. The file name is the prefix plus the saved date and
    ''' store tags plus the extension, e.g. "RLTConsumoCliente" + ArmazenaDataExporta +
    ''' ArmazenaLojaExporta + ".xls", proposed under the fixed Relatorios folder.
    ''' </summary>
    Private Sub btnMenuExportaExcelValor_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcelValor.ItemClick
        Try

            If GridView1.DataRowCount > 0 Then

                ' Excel export is given the GridControl, while the HTML and text exports below are
                ' given the GridView.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\DraveDex\Relatorios\", "RLTConsumoCliente" + ArmazenaDataExporta + ArmazenaLojaExporta + ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else

                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)

            End If

        Catch EX As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaExcelProduto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcelProduto.ItemClick
        Try

            If GridView2.DataRowCount > 0 Then

                ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "RLTProdutoConsumidoCliente" + ArmazenaDataExporta + ArmazenaLojaExporta + ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else

                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)

            End If

        Catch EX As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaHTMLValor_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHTMLValor.ItemClick
        Try

            If GridView1.DataRowCount > 0 Then

                ' The last two arguments are the proposed file name and the save-dialog filter
                ' string, in Windows "description|pattern" form.
                ExportaRelatoriosHTML(GridView1, "C:\Ms\DraveDex\Relatorios\", "RLTConsumoCliente" + ArmazenaDataExporta + ArmazenaLojaExporta + ".html", "Arquivos html (*.html)|*.html")
            Else

                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)

            End If

        Catch EX As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaHTMLProduto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHTMLProduto.ItemClick
        Try

            If GridView2.DataRowCount > 0 Then

                ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RLTProdutoConsumidoCliente" + ArmazenaDataExporta + ArmazenaLojaExporta + ".html", "Arquivos Texto (*.html)|*.html")
            Else

                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)

            End If

        Catch EX As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTXTValor_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXTValor.ItemClick
        Try

            If GridView1.DataRowCount > 0 Then

                ' The text exporter takes two extra arguments, an empty string and True. Both
                ' product and consumption exports pass the same values.
                ExportaRelatoriosTXT(GridView1, "C:\Ms\DraveDex\Relatorios\", "RLTConsumoCliente" + ArmazenaDataExporta + ArmazenaLojaExporta + ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else

                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)

            End If

        Catch EX As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTXTProduto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXTProduto.ItemClick
        Try

            If GridView2.DataRowCount > 0 Then

                ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RLTProdutoConsumidoCliente" + ArmazenaDataExporta + ArmazenaLojaExporta + ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else

                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)

            End If

        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves six checkboxes, so toggling any of them rebuilds the column layout
    ''' through ConfiguraColuna. Errors are ignored.
    ''' </summary>
    Private Sub chkBairro_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkBairro.CheckedChanged, chkData.CheckedChanged, chkTipoVenda.CheckedChanged, chkValorLiquido.CheckedChanged, chkFrete.CheckedChanged, chkLoja.CheckedChanged
        Try
            Call ConfiguraColuna()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on FocusedRowChanged, not on selection changes. The
    ''' row-count guard skips reloading when the grid is empty.
    ''' </summary>
    Private Sub GridView1_SelectionChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        If GridView1.DataRowCount > 0 Then
            ' Coupons are reloaded before products whenever the focused customer row changes.
            Call CarregaCupons()
            Call CarregaProdutos()
        End If
    End Sub

    ''' <summary>
    ''' A focus change in GridView7 reloads only the products, not the coupons.
    ''' </summary>
    Private Sub GridView7_SelectionChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView7.FocusedRowChanged
        If GridView7.DataRowCount > 0 Then
            Call CarregaProdutos()
        End If
    End Sub

End Class
