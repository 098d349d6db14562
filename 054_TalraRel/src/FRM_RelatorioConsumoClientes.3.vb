' Builds the customer consumption report screen and sends its output. One routine regroups and
' reorders the consumption grid, two routines open a print preview of one grid or the other, and
' toolbar handlers pass the menu items to those routines or to Excel, HTML and text exporters. The
' print routines share form-level values such as the report title and logo image. Export file
' names are built from the stored date and store suffixes. Every print and export path first
' checks that its grid view has rows and shows "Lista sem dados !" otherwise.
Imports Controles
Imports ClassesDraveDex
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraPrinting
Imports ClassesDraveDex.Configuracoes
Imports System.Data.Sql
Imports System.Drawing.Printing
Imports DevExpress.XtraPrintingLinks

Partial Public Class FRM_RelatorioConsumoClientes
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Rebuilds the grouping and column order of GridView1. While CarregandoTela is True nothing is
    ''' rebuilt, but the Finally block still hides the wait label and resets the cursor.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Try

            If CarregandoTela = False Then
                lblAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                ' DoEvents lets the wait label and cursor repaint before the regrouping blocks the
                ' UI thread.
                Application.DoEvents()
                ' Grouping and group summaries are cleared first so that repeated calls do not
                ' stack a second Sum summary or keep old group levels.
                GridView1.ClearGrouping()
                GridView1.GroupSummary.Clear()

                Dim quantLojaSelecionados As Integer = 0
                If Licenca_Multilojas = True Then
                    Dim j As Integer
                    For j = 0 To GridView5.DataRowCount - 1
                        If GridView5.GetRowCellDisplayText(j, "Marcar") = "Checked" Then
                            quantLojaSelecionados = quantLojaSelecionados + 1
                        End If
                    Next

                End If

                ' intAgrupador holds the next free group level, so ColTipo is always level 0 and
                ' ColBairro, when chosen, is level 1.
                Dim intAgrupador As Integer = 0

                'agrupa os gradeControl

                Dim ExibeVendaLiquida As Integer
                ' coluna is a running visible index. Each shown column takes it and advances it,
                ' so a hidden column leaves no gap in the order.
                Dim coluna As Integer = 0
                'verifica a coluna que estava agrupada e que esta sendo desmarcada
                ColTipo.Visible = True
                ColTipo.GroupIndex = intAgrupador
                ColTipo.Group()
                ColTipo.Visible = False
                intAgrupador = intAgrupador + 1
                If chkBairro.Checked = True Then
                    ColBairro.Visible = True
                    ColBairro.GroupIndex = intAgrupador
                    ColBairro.Group()
                    ColBairro.Visible = False
                    intAgrupador = intAgrupador + 1
                    ' The Sum of Valor per group, with two decimals, is added only when grouping
                    ' by neighbourhood, so a grouping by type alone shows no group totals.
                    GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor", GridView1.Columns("Valor"), "{0:n2}")
                Else
                    ColBairro.Visible = False
                End If

                ColCod.VisibleIndex = coluna
                coluna = coluna + 1
                ColCliente.VisibleIndex = coluna
                coluna = coluna + 1
                ColTelefone.VisibleIndex = coluna
                coluna = coluna + 1
                ColValorConsumo.VisibleIndex = coluna
                coluna = coluna + 1


                ' The INI flag is read on every call, and any value other than 0 shows the net
                ' value column. A non-numeric value makes CInt throw, which goes to the Catch and
                ' is reported and logged.
                ExibeVendaLiquida = CInt(ComCLS.CampoRetornoINI("RELATORIO", "ExibirVendaLiquida", "0", "C:\Ms\Dravedex\Dravedex.ini"))
                If ExibeVendaLiquida = 0 Then
                    ColValorLiquidoConsumo.Visible = False
                Else
                    ColValorLiquidoConsumo.Visible = True
                    ColValorLiquidoConsumo.VisibleIndex = coluna
                    coluna = coluna + 1
                End If

                ' With the flag at 0, Visitas gets index 4 and Pontos gets 5. With the flag set,
                ' the net value takes 4 and they move to 5 and 6.
                ColLoja.Visible = False
                ColVisitas.VisibleIndex = coluna
                coluna = coluna + 1
                ColPontos.VisibleIndex = coluna
                coluna = coluna + 1
                GridView1.OptionsView.ShowGroupedColumns = False
                GridView1.RefreshData()
                ' BestFitColumns runs after RefreshData so the widths match the regrouped content.
                GridView1.BestFitColumns()
                Application.DoEvents()
            End If
        Catch ex As Exception
            ' Errors are shown to the user and also passed to MontaInsertErro.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Previews GridControl1 under a fixed title. Returns False when GridView2 has no rows or any
    ''' step throws, and True once the preview dialog has closed.
    ''' </summary>
    Private Function PrintRelatorioFRM1() As Boolean
        Dim status As Boolean = False
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Return status
            End If
            Me.Cursor = Cursors.WaitCursor

            Dim printTool As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())
            printTool.Component = GridControl1
            ' TituloRelatorio and Figura are form-level values. They are set before
            ' CreateDocument, which raises CreateMarginalHeaderArea for
            ' Link_CreateInnerPageHeaderArea.
            TituloRelatorio = "Produtos Consumido pelo Cliente"
            AddHandler printTool.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            ' Show the Preview or Exports to spreadsheet 
            Dim pageFooterArea2 As DevExpress.XtraPrinting.PageFooterArea = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are placeholders that the printing system fills in for each
            ' page.
            pageFooterArea2.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea2.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Passing Nothing for the header area leaves only the footer in the page header and
            ' footer.
            Dim headerFooter As DevExpress.XtraPrinting.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea2)
            Figura = PictureBox1.Image

            printTool.PageHeaderFooter = headerFooter

            printTool.Margins.Bottom = 5
            printTool.Margins.Top = 5
            printTool.Margins.Left = 5
            printTool.Margins.Right = 5

            printTool.CreateDocument()
            ' ShowPreviewDialog is modal, so the printing system and the link are disposed only
            ' after the user closes the preview.
            printTool.ShowPreviewDialog()
            printTool.PrintingSystem.Dispose()
            printTool.Dispose()
            status = True
            Return status


        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return status
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function
    ''' <summary>
    ''' Follows the same flow as PrintRelatorioFRM1 for GridControl2, gated on GridView1. Its title
    ''' depends on the consumption filter and the multi-store licence.
    ''' </summary>
    Private Function PrintRelatorioFRM2() As Boolean
        Dim status As Boolean = False
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Return status
            End If
            Me.Cursor = Cursors.WaitCursor

            Dim printTool As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())
            printTool.Component = GridControl2
            If Licenca_Multilojas = False Then
                If txtValorConsumo.Text <> "" Then
                    ' FormataPreco formats the typed minimum consumption for the title, and an
                    ' empty box gives the plain title.
                    TituloRelatorio = "Consumo de Clientes Maior Que: " & FormataPreco(txtValorConsumo.Text)
                Else
                    TituloRelatorio = "Consumo de Clientes"
                End If
            Else
                If txtValorConsumo.Text <> "" Then
                    ' Replace turns each "LJ" in the stored store suffix into " Loja:". For
                    ' example, a suffix "LJ3" would end the title with " Loja:3".
                    TituloRelatorio = "Consumo de Clientes Maior Que: " & FormataPreco(txtValorConsumo.Text) & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
                Else
                    TituloRelatorio = "Consumo de Clientes" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
                End If
            End If

            AddHandler printTool.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            ' Show the Preview or Exports to spreadsheet 
            Dim pageFooterArea2 As DevExpress.XtraPrinting.PageFooterArea = New DevExpress.XtraPrinting.PageFooterArea()
            pageFooterArea2.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea2.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim headerFooter As DevExpress.XtraPrinting.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea2)
            Figura = PictureBox1.Image

            printTool.PageHeaderFooter = headerFooter

            printTool.Margins.Bottom = 5
            printTool.Margins.Top = 5
            printTool.Margins.Left = 5
            printTool.Margins.Right = 5

            printTool.CreateDocument()
            printTool.ShowPreviewDialog()
            printTool.PrintingSystem.Dispose()
            printTool.Dispose()

            status = True
            Return status


        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return status
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function


#Region " BARRA DE FERRAMENTAS "

    ''' <summary>
    ''' Closes the form, and any exception is swallowed.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            CloseFRM()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The return value of the print function is ignored. Errors it catches are already reported,
    ''' and anything else is swallowed here.
    ''' </summary>
    Private Sub btnMenuImprimeValor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeValor.ItemClick
        Try
            PrintRelatorioFRM2()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prints the product grid. As with the other toolbar items, any exception that escapes is
    ''' swallowed without a message.
    ''' </summary>
    Private Sub btnMenuImprimeProduto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProduto.ItemClick
        Try
            PrintRelatorioFRM1()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' "Valor" items export the consumption grid and "Produto" items export the product grid. Each
    ''' file name is a prefix plus ArmazenaDataExporta and ArmazenaLojaExporta, and the Relatorios
    ''' folder and file filter are passed along with it.
    ''' </summary>
    Private Sub btnMenuExportaExcelValor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcelValor.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\DraveDex\Relatorios\", "RLTConsumoCliente" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This export is gated on the row count of GridView2 but passes GridControl1 to the Excel
    ''' exporter, the same pairing used by PrintRelatorioFRM1.
    ''' </summary>
    Private Sub btnMenuExportaExcelProduto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcelProduto.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "RLTProdutoConsumidoCliente" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The HTML and text exports receive the grid view, while the Excel exports receive the grid
    ''' control.
    ''' </summary>
    Private Sub btnMenuExportaHTMLValor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHTMLValor.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView1, "C:\Ms\DraveDex\Relatorios\", "RLTConsumoCliente" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos html (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This export uses the same RLTProdutoConsumidoCliente prefix and suffixes as the product
    ''' Excel export, with an .html extension.
    ''' </summary>
    Private Sub btnMenuExportaHTMLProduto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHTMLProduto.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RLTProdutoConsumidoCliente" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The text export passes an empty string and True as extra arguments to ExportaRelatoriosTXT,
    ''' alongside the path, name and filter.
    ''' </summary>
    Private Sub btnMenuExportaTXTValor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXTValor.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView1, "C:\Ms\DraveDex\Relatorios\", "RLTConsumoCliente" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same checks and arguments as the consumption text export, applied to GridView2
    ''' under the RLTProdutoConsumidoCliente prefix.
    ''' </summary>
    Private Sub btnMenuExportaTXTProduto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXTProduto.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RLTProdutoConsumidoCliente" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region


End Class
