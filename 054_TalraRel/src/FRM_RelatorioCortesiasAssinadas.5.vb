' Prints and exports a report form's grids, and switches its filter checkboxes and date fields.
' The menu handlers share one pattern: each checks that a grid view has rows, then calls a shared
' print or export routine with a file name built from TipoRelatorio. Changing chkDetalhado runs
' AtualizaColunas and then AjustaFiltros. AjustaFiltros clears both grids' data sources and sets a
' filter on "Valor Total" from the checkbox states, so the grids must be loaded again afterwards.
' Most handlers here catch exceptions and do nothing with them.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Windows.Forms
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Public Class FRM_RelatorioCortesiasAssinadas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds a print preview of GridControl1 and returns True once the preview dialog closes. It
    ''' returns False for an empty list, and also after an exception, because the function's return
    ''' value is never assigned on that path.
    ''' </summary>
    Private Function PrintProdutos() As Boolean

        Dim pcpLink As PrintableComponentLink
        Dim PageFooter As PageFooterArea
        Dim PageHeaderFooter As PageHeaderFooter

        Try

            ' The early Return still runs the Finally block, so the cursor is reset even though
            ' the wait cursor was never set.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Return False
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' Each call creates its own PrintingSystem, which is disposed after the preview
            ' closes.
            pcpLink = New PrintableComponentLink(New PrintingSystem)

            pcpLink.Component = GridControl1

            ' Any TipoRelatorio value other than "CORTESIAS" gets the "Assinadas" title.
            If TipoRelatorio = "CORTESIAS" Then
                TituloRelatorio = "Listagem Produtos de Cortesias"
            Else
                TituloRelatorio = "Listagem Produtos de Assinadas"
            End If

            ' These fields, and Figura below, are set before CreateDocument, so code that runs
            ' while the document is built sees the current dates and image.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' CreateDocument raises CreateMarginalHeaderArea, so the handler has to be attached
            ' before that call to draw the page header.
            AddHandler pcpLink.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            PageFooter = New PageFooterArea
            ' "[Page #]" and "[Pages #]" are placeholders that the printing system replaces with
            ' the current page number and the total page count.
            PageFooter.Content.Add("Página [Page #] of [Pages #]")
            PageFooter.LineAlignment = BrickAlignment.Near

            ' Nothing is passed for the header area, because the top of each page comes from the
            ' CreateMarginalHeaderArea handler instead.
            PageHeaderFooter = New PageHeaderFooter(Nothing, PageFooter)

            Figura = PictureBox1.Image

            pcpLink.PageHeaderFooter = PageHeaderFooter
            pcpLink.Margins.Bottom = 5
            pcpLink.Margins.Top = 5
            pcpLink.Margins.Left = 5
            pcpLink.Margins.Right = 5
            ' CreateDocument builds the pages, and ShowPreviewDialog then blocks until the user
            ' closes the preview. Only after that are the link and its printing system disposed.
            pcpLink.CreateDocument()
            pcpLink.ShowPreviewDialog()
            pcpLink.PrintingSystem.Dispose()
            pcpLink.Dispose()
            PrintProdutos = True

        Catch ex As Exception
            ' Errors are both shown to the user and recorded through the shared helpers.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Function
    ''' <summary>
    ''' Only the Up and Down arrow keys reload the product list, so other keys that change the
    ''' focused row do not.
    ''' </summary>
    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        Try
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
                CarregaProdutos(True)
            End If
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Detailed mode cannot be combined with the other three options. Checking it sets them to
    ''' False, since 0 converts to False. Unchecking it leaves them as they are.
    ''' </summary>
    Private Sub chkDetalhado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDetalhado.CheckedChanged
        Try
            If chkDetalhado.Checked Then
                ChkTotalizado.Checked = 0
                chkCreditos.Checked = 0
                ChkEmAberto.Checked = 0

                AtualizaColunas()
            Else
                AtualizaColunas()
            End If
            ' Runs after AtualizaColunas on both paths, so the filter and date-field visibility
            ' always follow the current checkbox states. Exceptions here are ignored.
            AjustaFiltros()
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Reads the checkboxes once into locals, then sets the "Valor Total" filter and which date
    ''' fields are shown.
    ''' </summary>
    Private Function AjustaFiltros() As Boolean

        Dim totalizado As Boolean
        Dim emAberto As Boolean
        Dim creditos As Boolean
        Dim detalhado As Boolean


        Try

            totalizado = ChkTotalizado.Checked
            emAberto = ChkEmAberto.Checked
            creditos = chkCreditos.Checked
            detalhado = chkDetalhado.Checked

            ' Both data sources are cleared on every call, so the caller must load the grids again
            ' to see data with the new filter.
            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing
            GridView1.ClearColumnsFilter()

            If detalhado = True Then

                ' In detailed mode, "Valor Total" has no filter. Credits or em aberto show only
                ' the start date, and otherwise both dates are shown.
                GridView1.Columns("Valor Total").FilterInfo = New ColumnFilterInfo(ColumnFilterType.Value, Nothing, Nothing, Nothing)
                If creditos = True Or emAberto = True Then
                    lblInicio.Visible = True
                    txtDataInicio.Visible = True
                    lblFim.Visible = False
                    txtDataFim.Visible = False
                Else
                    lblInicio.Visible = True
                    txtDataInicio.Visible = True
                    lblFim.Visible = True
                    txtDataFim.Visible = True
                End If

            Else
                ' Credits takes priority over em aberto. For example, with both checked and
                ' detailed off, the next branch runs and keeps rows where [Valor Total]>0 with
                ' both dates visible. Em aberto alone keeps negative totals and hides all date
                ' fields.
                If creditos = False And emAberto = True Then
                    GridView1.Columns("Valor Total").FilterInfo = New ColumnFilterInfo(ColumnFilterType.Value, Nothing, "[Valor Total]<0", Nothing)
                    lblInicio.Visible = False
                    txtDataInicio.Visible = False
                    lblFim.Visible = False
                    txtDataFim.Visible = False
                ElseIf creditos = True Then
                    GridView1.Columns("Valor Total").FilterInfo = New ColumnFilterInfo(ColumnFilterType.Value, Nothing, "[Valor Total]>0", Nothing)
                    lblInicio.Visible = True
                    txtDataInicio.Visible = True
                    lblFim.Visible = True
                    txtDataFim.Visible = True
                Else
                    ' With neither option checked, the filter is cleared and both date fields are
                    ' shown.
                    GridView1.Columns("Valor Total").FilterInfo = New ColumnFilterInfo(ColumnFilterType.Value, Nothing, Nothing, Nothing)
                    lblInicio.Visible = True
                    txtDataInicio.Visible = True
                    lblFim.Visible = True
                    txtDataFim.Visible = True
                End If

            End If


        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Closes the form through CloseFRM. Any exception is ignored.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Print and select-all menu items call their routines and ignore any exceptions.
    ''' </summary>
    Private Sub btnMenuImprimeCortesiaAssinada_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeCortesiaAssinada.ItemClick

        Try
            PrintCortesiaAssinada80Col()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick

        Try
            PrintProdutos()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuSelecionaTodosProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSelecionaTodosProdutos.ItemClick
        Try
            CarregaTodosProdutos()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks GridView1 for rows but exports GridControl2. The file name joins the type, so
    ''' TipoRelatorio "CORTESIAS" gives "RelatorioCORTESIAS.xls" in the fixed reports folder.
    ''' </summary>
    Private Sub btnMenuExcelValores_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcelValores.ItemClick
        Try

            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl2, "C:\Ms\DraveDex\Relatorios\", "Relatorio" & TipoRelatorio & ".xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks GridView2 but exports GridControl1, under a "RelatorioProdutos" prefix that keeps its
    ''' file apart from the values export.
    ''' </summary>
    Private Sub btnMenuExcelProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcelProdutos.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "RelatorioProdutos" & TipoRelatorio & ".xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The HTML exports pass a grid view rather than a grid control, with the same empty-list guard
    ''' and naming scheme as the Excel exports.
    ''' </summary>
    Private Sub btnMenuHtmlValores_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuHtmlValores.ItemClick
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView1, "C:\Ms\DraveDex\Relatorios\", "Relatorio" & TipoRelatorio & ".html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuHtmlProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuHtmlProdutos.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatorioProdutos" & TipoRelatorio & ".html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The TXT exports also pass an empty string and True to ExportaRelatoriosTXT, and the values
    ''' and products versions differ only in the view and the file-name prefix.
    ''' </summary>
    Private Sub btnMenuTxtValores_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTxtValores.ItemClick
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView1, "C:\Ms\DraveDex\Relatorios\", "Relatorio" & TipoRelatorio & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuTxtProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTxtProdutos.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatorioProdutos" & TipoRelatorio & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try
    End Sub

End Class
