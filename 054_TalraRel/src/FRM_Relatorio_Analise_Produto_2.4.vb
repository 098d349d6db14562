' A product analysis report form where the user picks a product code and exactly one store, loads
' that product's stock data, and then prints or exports the result grids. ProcuraProdutoFRM checks
' the store selection in GridView5 and loads the product's stock row. It also fills shared values
' (SelecaoLoja, ArmazenaLojaExporta, ArmazenaDataExporta) that the filter, print and export
' routines later read for queries, titles and file names. Each report grid has menu handlers that
' pass its view, control and a title to the print and export helpers. Most handlers silently
' discard exceptions; the two functions report them through MontaMsgErro and MontaInsertErro.
Imports DevExpress.XtraEditors.Controls
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Escape closes the form from anywhere, because this is a form-level KeyDown handler.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the grouped grid fully expanded after each regrouping, so rows are not hidden inside
    ''' collapsed groups.
    ''' </summary>
    Private Sub GridView2_EndGrouping(sender As System.Object, e As System.EventArgs)
        Try
            Me.GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the report through CarregaRelatorioFRM, which runs after a product and store have
    ''' been loaded by ProcuraProdutoFRM. Any exception it raises is discarded here.
    ''' </summary>
    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        Try

            CarregaRelatorioFRM()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Expands every store group after grouping so that all store rows and their Marcar checkboxes
    ''' stay visible.
    ''' </summary>
    Private Sub GridView5_EndGrouping(sender As System.Object, e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            Me.GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each print menu item passes its own grid view, grid control and a printable title to
    ''' PrintRelatorioFRM; the titles here keep their accents, unlike the export titles used for
    ''' file names.
    ''' </summary>
    Private Sub btnMenuImprimeInventario_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeInventario.ItemClick
        Try

            PrintRelatorioFRM(GridView1, gcInventario, "Inventários")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeCompra_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeCompra.ItemClick
        Try

            PrintRelatorioFRM(GridView7, gcCompras, "Compras")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeSaida_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeSaida.ItemClick
        Try

            PrintRelatorioFRM(GridView9, gcSaidas, "Saídas")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeVendaDireta_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeVendaDireta.ItemClick
        Try

            PrintRelatorioFRM(GridView11, gcVendaDireta, "Vendas Diretas")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeVendaComposicao_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeVendaComposicao.ItemClick
        Try

            PrintRelatorioFRM(GridView13, gcVendaComposicao, "Vendas como Composição")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeTransferenciaEstoqueSaida_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeTransferenciaEstoqueSaida.ItemClick
        Try

            PrintRelatorioFRM(GridView3, gcTransferenciaEstoqueSaida, "Transferências Estoques - Saídas")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeTransferenciaEstoqueEntrada_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeTransferenciaEstoqueEntrada.ItemClick
        Try

            PrintRelatorioFRM(GridView17, gcTransferenciaEstoqueEntrada, "Transferências Estoques - Entradas")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeTransferenciaLojaSaida_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeTransferenciaLojaSaida.ItemClick
        Try

            PrintRelatorioFRM(GridView15, gcTransferenciaLojaSaida, "Transferências Lojas - Saídas")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeTransferenciaLojaEntrada_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeTransferenciaLojaEntrada.ItemClick
        Try

            PrintRelatorioFRM(GridView19, gcTransferenciaLojaEntrada, "Transferências Lojas - Entradas")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a landscape print preview of one grid control with a title header and a page-number
    ''' footer, and returns True once the preview has been shown. The view and control are typed
    ''' Object, so DataRowCount and the component assignment are resolved at run time.
    ''' </summary>
    Private Function PrintRelatorioFRM(ByVal GridView As Object, ByVal GridControl As Object, ByVal Titulo As String) As Boolean

        Dim RetSeleciona As Boolean = False

        Try

            ' An empty grid shows a message and leaves through Exit Function, so the result stays
            ' False; the Finally block still runs and restores the cursor.
            If GridView.DataRowCount = 0 Then MontaMsgBox("Lista sem dados !", 1, paf_nome) : Exit Function

            Me.Cursor = Cursors.WaitCursor

            ' The link gets its own new PrintingSystem, which is disposed together with the link
            ' after the preview closes.
            Dim pcl As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())

            pcl.Component = GridControl

            ' In multi-store mode the store part comes from ArmazenaLojaExporta, e.g. "LJ03"
            ' becomes " Loja:03", so the title shows the store that ProcuraProdutoFRM selected.
            If Licenca_Multilojas = False Then
                TituloRelatorio = Titulo & " Produto: " + txtCodigo.Text + " - " + txtNomeProduto.Text
            Else
                TituloRelatorio = Titulo & " Produto: " + txtCodigo.Text + " - " + txtNomeProduto.Text + Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' TituloRelatorio and Figura must be set before CreateDocument, because the marginal
            ' header area is created during document creation through this handler.
            AddHandler pcl.CreateMarginalHeaderArea, New DevExpress.XtraPrinting.CreateAreaEventHandler(AddressOf Link_CreateInnerPageHeaderArea)

            ' Only a footer is supplied; the header slot of PageHeaderFooter gets Nothing because
            ' the header comes from the marginal header handler.
            Dim footer As DevExpress.XtraPrinting.PageFooterArea = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are replaced by the current page number and the page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Far
            Dim ArmazenaHF = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)

            ' The form's picture box image is copied into the shared Figura value before the
            ' document is built.
            Figura = PictureBox1.Image

            pcl.PageHeaderFooter = ArmazenaHF

            ' Margins are in hundredths of an inch, so these are thin bottom and top margins with
            ' slightly wider sides.
            pcl.Margins.Bottom = 5
            pcl.Margins.Top = 5
            pcl.Margins.Left = 10
            pcl.Margins.Right = 10

            pcl.Landscape = True

            ' ShowPreviewDialog is modal, so disposing right after it is done only once the user
            ' has closed the preview.
            pcl.CreateDocument()
            pcl.ShowPreviewDialog()
            pcl.PrintingSystem.Dispose()
            pcl.Dispose()

            RetSeleciona = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return RetSeleciona

    End Function

    ''' <summary>
    ''' The first paint of the form moves focus to the product code.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler unhooks itself before moving focus, so later repaints (resizing,
            ' uncovering the window) leave focus where the user put it.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCMV_Paint
            LimpaeFoco(txtCodigo, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(sender As System.Object, e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarcaLoja()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes the current ArmazenaMarcado value into every row's Marcar cell, then flips the flag
    ''' and relabels the button to show what the next click will do. For example, with the flag
    ''' True, all rows become checked, the button reads "Desmarca Todas" and the next click unchecks
    ''' them.
    ''' </summary>
    Private Sub MarcaDesmarcaLoja()
        Try
            Dim i As Integer
            For i = 0 To Me.GridView5.DataRowCount - 1
                Me.GridView5.SetRowCellValue(i, "Marcar", ArmazenaMarcado)
            Next

            If ArmazenaMarcado = True Then
                Me.btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                Me.btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right click anywhere on the store grid toggles between collapsing and expanding all
    ''' groups, with the current state tracked in ArmazenaExpandeLoja.
    ''' </summary>
    Private Sub GridView5_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja = True Then
                    Me.GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    Me.GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any edit to the code while product details are shown clears those details, so a name and
    ''' stock quantity never stay on screen beside a different code.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigo.TextChanged
        Try

            If txtNomeProduto.Text <> "" Then
                LimpaTxtProduto(False)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the code box looks the typed code up directly, without opening the product search
    ''' screen.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                ProcuraProdutoFRM()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The menu item opens the product search screen (Pesquisa = True) instead of using the typed
    ''' code.
    ''' </summary>
    Private Sub btnMenuEscolheProduto_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEscolheProduto.ItemClick
        Try
            ProcuraProdutoFRM(True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks that exactly one store is chosen, optionally lets the user pick a product, then reads
    ''' the product's stock row for that store into the text boxes and locks the store grid. It
    ''' returns True on success. It also returns True when the code box is empty outside search
    ''' mode, without doing anything; every other early exit returns False.
    ''' </summary>
    Private Function ProcuraProdutoFRM(Optional ByVal Pesquisa As Boolean = False) As Boolean

        Dim RetSeleciona As Boolean = False

        Try

            Dim i As Integer = 0
            If Pesquisa = True Then
            Else
                If txtCodigo.Text = "" Then Return True
            End If

            ' Both selection strings are rebuilt from scratch on each call, so an earlier store
            ' choice never carries over.
            SelecaoLoja = "" : SelecaoLojaC = ""

            If Licenca_Multilojas = False Then

                ' Single-store licences use the configured store. For example, ConfigLoja "3"
                ' gives "(T.Loja = 3" and the export tag "LJ03", because CDbl then ToString("00")
                ' pads to two digits.
                SelecaoLojaC = "(T.Loja = " + ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ConfigLoja).ToString("00")

            Else

                For i = 0 To Me.GridView5.DataRowCount - 1
                    ' A row counts as selected only when the display text of its Marcar cell is
                    ' "Checked".
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(T.Loja = " + GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR T.Loja = " + GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ' Extra stores are joined with OR and appended to the export tag. For
                            ' example, stores 3 and 12 give "(T.Loja = 3 OR T.Loja = 12" and
                            ' "LJ03-12"; the OR check below then rejects this selection.
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If
                    End If
                Next

            End If

            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha uma loja !", 2, paf_nome)
                LimpaeFoco(Me.GridControlLojas, False)
                Exit Function
            End If

            ' The OR test is how the code enforces one store per report: any second checked store
            ' adds " OR " to the condition.
            If InStr(SelecaoLojaC, "OR") > 0 Then
                MontaMsgBox("Apenas uma loja por vez é permitido !", 2, paf_nome)
                LimpaeFoco(Me.GridControlLojas, False)
                Exit Function
            End If

            ' Closing the parenthesis here makes a complete condition, e.g. "(T.Loja = 3)", and
            ' removing "T." below gives SelecaoLoja "(Loja = 3)".
            SelecaoLojaC = SelecaoLojaC & ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' The slashes are removed from both date texts, e.g. "dd/mm/aaaa" to "dd/mm/aaaa"
            ' becomes "DTddmmaaaaaddmmaaaa", which is later used in export file names.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            SelecaoLoja = Replace(SelecaoLojaC, "T.", "")

            ' The store and dates are checked and stored before the search screen opens, so the
            ' pick is always tied to a valid single store.
            If Pesquisa = True Then

                LimpaTxtCardapio()
                TelaCardapio(1, "", True, TemWEB, "", False, "", 0, False)

                If ArmazenaCodigoCardapio <> "" Then
                    ' Setting the text fires txtCodigo_TextChanged, which clears any earlier
                    ' product details before the new ones are loaded; DoEvents lets the pending UI
                    ' messages run first.
                    txtCodigo.Text = ArmazenaCodigoCardapio
                    Application.DoEvents()
                Else
                    LimpaeFoco(txtCodigo, False)
                    Exit Function
                End If

            End If

            Dim CodigoProduto As Long
            ' A non-numeric code is reported as not found before any query runs.
            If Not Long.TryParse(Trim(txtCodigo.Text), CodigoProduto) Then
                MontaMsgBox("Produto não encontrado !", 2, paf_nome)
                LimpaeFoco(txtCodigo, False)
                Exit Function
            End If

            ' Removing "Loja = " from SelecaoLoja leaves the bare store in parentheses, e.g.
            ' "(3)", so the filter becomes "[Loja] = (3)".
            If Not ComCLS.ProcuraCampos("Nome Produto", "Quantidade Estoque", "Unidade", "Dividido por", "Unidade Compra", "Loja", "", "", "", "", ConexaoDados, "SELECT * FROM [Estoque] WHERE [Código Produto] = " & CodigoProduto.ToString() & " AND [Loja] = " & Replace(SelecaoLoja, "Loja = ", ""), Config.TemWEB) Then
                MontaMsgBox("Produto não encontrado !", 2, paf_nome)
                LimpaeFoco(txtCodigo, False)
                Exit Function
            End If

            ' The five Retorno values are read as name, stock quantity, unit, divisor and purchase
            ' unit, matching the order of the first five field names passed above.
            Me.txtNomeProduto.Text = ComCLS.Retorno1
            Me.txtQtde.Text = FormatNumber(ComCLS.Retorno2, 3)
            Me.txtUnidade.Text = ComCLS.Retorno3
            Me.txtFator.Text = ComCLS.Retorno4
            Me.txtUnidadeCompra.Text = ComCLS.Retorno5

            ' The store grid is locked once a product is loaded, so the report, the printed title
            ' and the export names all use the store the product was read for.
            Me.GridControlLojas.Enabled = False

            LimpaeFoco(txtDataInicio, False)

            ' Converts stock to purchase units by dividing by the divisor, e.g. 12 with a divisor
            ' of 6 gives 2.000. Non-numeric text makes CDbl throw, and the inner catch then leaves
            ' the purchase quantity as it was.
            Try
                Me.txtQtdeCompra.Text = FormatNumber(CDbl(txtQtde.Text) / CDbl(txtFator.Text), 3)
            Catch ex As Exception
            End Try

            RetSeleciona = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return RetSeleciona

    End Function

    ''' <summary>
    ''' Exports a non-empty grid to Excel under a name built from the title, code, product name,
    ''' date tag and store tag. For example, Titulo "Compra", code 15 and store tag LJ03 give
    ''' "RLTCompraCOD15PROD" followed by the name, the DT tag, "LJ03.xls".
    ''' </summary>
    Private Sub PbMenuExportaExcelFRM(ByVal GridView As Object, ByVal GridControl As Object, ByVal Titulo As String)
        Try

            If GridView.DataRowCount > 0 Then

                ' Excel export receives the grid control, while the HTML and TXT exports below
                ' receive the grid view.
                ExportaRelatoriosExcel(GridControl, "C:\Ms\MisterChefNet\Relatorios\", "RLT" & Titulo & "COD" & txtCodigo.Text & "PROD" & txtNomeProduto.Text & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")

            Else

                MontaMsgBox("Lista sem dados !", 1, paf_nome)

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportaHtmlFRM(ByVal GridView As Object, ByVal GridControl As Object, ByVal Titulo As String)
        Try

            If GridView.DataRowCount > 0 Then

                ' Same file-name scheme as the Excel export, with the .html extension.
                ExportaRelatoriosHTML(GridView, "C:\Ms\MisterChefNet\Relatorios\", "RLT" & Titulo & "COD" & txtCodigo.Text & "PROD" & txtNomeProduto.Text & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")

            Else

                MontaMsgBox("Lista sem dados !", 1, paf_nome)

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportaTxtFRM(ByVal GridView As Object, ByVal GridControl As Object, ByVal Titulo As String)
        Try

            If GridView.DataRowCount > 0 Then

                ' Same file-name scheme with the .txt extension; the last two arguments are passed
                ' through to ExportaRelatoriosTXT unchanged.
                ExportaRelatoriosTXT(GridView, "C:\Ms\MisterChefNet\Relatorios\", "RLT" & Titulo & "COD" & txtCodigo.Text & "PROD" & txtNomeProduto.Text & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            Else

                MontaMsgBox("Lista sem dados !", 1, paf_nome)

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Export menu items pair each grid with an unaccented title, because the title becomes part of
    ''' the exported file name.
    ''' </summary>
    Private Sub btnMenuExportaInventarioExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaInventarioExcel.ItemClick
        Try

            PbMenuExportaExcelFRM(GridView1, gcInventario, "Inventario")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaInventarioHtml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaInventarioHtml.ItemClick
        Try

            PbMenuExportaHtmlFRM(GridView1, gcInventario, "Inventario")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaInventarioTXT_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaInventarioTXT.ItemClick
        Try

            PbMenuExportaTxtFRM(GridView1, gcInventario, "Inventario")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaCompraExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaCompraExcel.ItemClick
        Try

            PbMenuExportaExcelFRM(GridView7, gcCompras, "Compra")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaCompraHtml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaCompraHtml.ItemClick
        Try

            PbMenuExportaHtmlFRM(GridView7, gcCompras, "Compra")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaCompraTXT_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaCompraTXT.ItemClick
        Try

            PbMenuExportaTxtFRM(GridView7, gcCompras, "Compra")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaSaidaExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaSaidaExcel.ItemClick
        Try

            PbMenuExportaExcelFRM(GridView9, gcSaidas, "Saida")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaSaidaHtml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaSaidaHtml.ItemClick
        Try

            PbMenuExportaHtmlFRM(GridView9, gcSaidas, "Saida")

        Catch ex As Exception

        End Try
    End Sub

End Class
