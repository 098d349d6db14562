' Lets the user pick a store and a product, looks up that product's stock record, and offers print
' previews and file exports of several grids. The grids cover inventory, purchases, outputs,
' direct sales, composition sales, and stock and store transfers. ProcuraProdutoFRM validates the
' store selection and fills the product fields. It also sets shared form-level state that printing
' and exporting read later: the store filter, the store and date tags, the report dates and
' UsarCLS.ConfigLoja. Every print menu item funnels into PrintRelatorioFRM, which builds a
' landscape DevExpress preview, and every export item funnels into one of three helpers that build
' a file name from that state. Most handlers swallow exceptions silently, so a failing click
' simply does nothing.
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls
Imports System.Web
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid

Partial Public Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Relatorio"
    ''' <summary>
    ''' Runs each time grouping of the store grid finishes and reopens every group, so regrouping
    ''' never leaves stores hidden under collapsed rows.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

#Region "Menu Configuracao Relatorio de Cada GridControl"
    ''' <summary>
    ''' Each print item pairs a grid view with its grid control and a printed title. The view is
    ''' only used to check for rows, and the control is what gets rendered.
    ''' </summary>
    Private Sub PbMenuImprimeInventario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeInventario.Click
        Try
            PrintRelatorioFRM(Me.GridView1, Me.gcInventario, "Inventários")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuImprimeCompra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeCompra.Click
        Try
            PrintRelatorioFRM(Me.GridView7, Me.gcCompras, "Compras")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuImprimeSaida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeSaida.Click
        Try
            PrintRelatorioFRM(Me.GridView9, Me.gcSaidas, "Saídas")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuImprimeVendaDireta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeVendaDireta.Click
        Try
            PrintRelatorioFRM(Me.GridView11, Me.gcVendaDireta, "Vendas Diretas")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuImprimeVendaComposicao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeVendaComposicao.Click
        Try
            PrintRelatorioFRM(Me.GridView13, Me.gcVendaComposicao, "Vendas como Composição")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuImprimeTransferenciaEstoqueSaida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeTransferenciaEstoqueSaida.Click
        Try
            PrintRelatorioFRM(Me.GridView3, Me.gcTransferenciaEstoqueSaida, "Transferências Estoques - Saídas")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuImprimeTransferenciaEstoqueEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeTransferenciaEstoqueEntrada.Click
        Try
            PrintRelatorioFRM(Me.GridView17, Me.gcTransferenciaEstoqueEntrada, "Transferências Estoques - Entradas")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuImprimeTransferenciaLojaSaida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeTransferenciaLojaSaida.Click
        Try
            PrintRelatorioFRM(Me.GridView15, Me.gcTransferenciaLojaSaida, "Transferências Lojas - Saídas")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuImprimeTransferenciaLojaEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeTransferenciaLojaEntrada.Click
        Try
            PrintRelatorioFRM(Me.GridView19, Me.gcTransferenciaLojaEntrada, "Transferências Lojas - Entradas")
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Rotina Principal"
    ''' <summary>
    ''' Returns True only when a preview was actually shown, and False for an empty list or an
    ''' error. RotinaErro is set first so the shared error routines know which routine failed. The
    ''' parameters are typed Object, so DataRowCount is resolved late at run time.
    ''' </summary>
    Private Function PrintRelatorioFRM(ByVal GridView As Object, ByVal GridControl As Object, ByVal Titulo As String) As Boolean
        Dim Result As Boolean = False
        UsarCLS.RotinaErro = "PrintRelatorioFRM"
        Try
            ' An empty grid shows a message and returns False without building any print objects.
            If GridView.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            Else
                Me.Cursor = Cursors.WaitCursor
                'XtraGrid
                Dim link As New PrintableComponentLink(New PrintingSystem())
                ' The whole grid control is the printable component, so the preview mirrors its
                ' current grouping, sorting and filtering.
                link.Component = GridControl

                ' Single-store mode leaves the store out of the title. In multi-store mode the
                ' store tag from the last product search has its "LJ" prefix replaced, so "LJ07"
                ' becomes " Loja:07".
                If Licenca_Multilojas = False Then
                    TituloRelatorio = Titulo & " Produto: " & txtCodigo.Text & " - " & txtNomeProduto.Text
                Else
                    TituloRelatorio = Titulo & " Produto: " & txtCodigo.Text & " - " & txtNomeProduto.Text & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
                End If

                ' TituloRelatorio and Figura are form-level values assigned before CreateDocument
                ' runs, which is when the page header event fires and Link_CreatePageHeaderArea
                ' can read them.
                AddHandler link.CreatePageHeaderArea, New DevExpress.XtraPrinting.CreateAreaEventHandler(AddressOf Link_CreatePageHeaderArea)
                Dim pageFooterArea1 As New PageFooterArea()
                ' [Page #] and [Pages #] are filled by the printing system with the current page and the page
                ' count.
                pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
                ' LineAlignment is the vertical placement, so Far puts the page number at the
                ' bottom edge of the footer area.
                pageFooterArea1.LineAlignment = BrickAlignment.Far
                ' The header slot is Nothing because the page header is produced by the
                ' CreatePageHeaderArea handler rather than by fixed text.
                Dim PageHeaderFooter1 As New PageHeaderFooter(Nothing, pageFooterArea1)
                Figura = PictureBox1.Image
                link.PageHeaderFooter = PageHeaderFooter1
                ' XtraPrinting margins are in hundredths of an inch. The top margin is the largest
                ' of the four and sits above the area where the header handler draws.
                link.Margins.Bottom = 70
                link.Margins.Top = 110
                link.Margins.Left = 10
                link.Margins.Right = 10
                link.Landscape = True
                ' CreateDocument builds every page, raising the header event, before the modal
                ' preview opens. The printing system and link are disposed only after the preview
                ' dialog is closed.
                link.CreateDocument()
                link.ShowPreviewDialog()
                link.PrintingSystem.Dispose()
                link.Dispose()
                Result = True
            End If
        Catch ex As Exception
            ' The error is shown to the user and also logged, and Result stays False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every path, including the empty-list path where the cursor was never
            ' changed.
            Me.Cursor = Cursors.Default
        End Try

        Return Result
    End Function
#End Region

#Region "Rotinas Diversas"
    ''' <summary>
    ''' Unhooks itself on its first run, so the focus moves to the product code only once, on the
    ''' first paint, and not on every repaint.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCMV_Paint
            LimpaeFoco(txtCodigo, False)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Toggles the check state of every store row in one click.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try

            MarcaDesmarcaLoja()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' ArmazenaMarcado holds the value the next click will apply. It is written into every row's
    ''' "Marcar" cell, then flipped, and the button is relabelled with the opposite action. For
    ''' example, when it is True all rows become checked, the button reads "Desmarca Todas" and the
    ''' flag becomes False.
    ''' </summary>
    Private Sub MarcaDesmarcaLoja()
        Try
            Dim x As Integer
            For x = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(x, "Marcar", ArmazenaMarcado)
            Next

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
    ''' <summary>
    ''' A right click collapses or expands all store groups, and ArmazenaExpandeLoja remembers which
    ''' of the two was done last. Other buttons are ignored here.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja = True Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Any edit to the code clears the loaded product fields, so a displayed name never belongs to
    ''' a different code.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Try
            If Not txtNomeProduto.Text = "" Then LimpaTxtProduto(False)
            Exit Sub

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Key code 13 is Enter, which runs the product search with the typed code. Handled stays False
    ''' so the key still goes on to normal processing.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try
            If e.KeyCode = 13 Then
                ProcuraProdutoFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the product lookup screen instead of using the typed code.
    ''' </summary>
    Private Sub PbMenuEscolheProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuEscolheProduto.Click
        Try
            ProcuraProdutoFRM(True)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the code is empty outside search mode, with nothing done, or after a
    ''' product loads. It returns False when the store check fails, the lookup is cancelled, the
    ''' product is missing or an error occurs. The store check runs before any lookup, so its tags
    ''' are set even if the search then fails.
    ''' </summary>
    Private Function ProcuraProdutoFRM(Optional ByVal Pesquisa As Boolean = False) As Boolean
        ProcuraProdutoFRM = False
        Try
            If Pesquisa = False Then
                If txtCodigo.Text = "" Then
                    GoTo NaoProcura
                End If
            End If

            'antes de tudo vou validar a loja
            SelecaoLoja = ""
            ' Both filters are reset first. SelecaoLojaC is built as "(T.Loja = n", and
            ' SelecaoLoja is the same text without the "T." prefix.
            SelecaoLojaC = ""
            ' Without the multi-store license the configured store is used. A value of 5 gives the
            ' tag "LJ05" through the "00" format.
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(T.Loja = " & UsarCLS.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                ' Multi-store mode scans every row whose "Marcar" display text is "Checked". Each
                ' further store is appended with " OR " and "-", so stores 2 and 7 give "(T.Loja =
                ' 2 OR T.Loja = 7" and "LJ02-07".
                Dim ContLoja As Integer = 0
                For ContLoja = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(ContLoja, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(T.Loja = " & GridView5.GetRowCellDisplayText(ContLoja, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(ContLoja, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR T.Loja = " & GridView5.GetRowCellDisplayText(ContLoja, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(ContLoja, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' No checked store shows a message, focuses the store grid and returns False.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha uma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            Else
                ' An "OR" in the filter means more than one store was checked, so exactly one
                ' store is the only selection that gets past here.
                If InStr(SelecaoLojaC, "OR") > 0 Then
                    MontaMsgBox("Apenas uma loja por vez é permitido !", 2, UsarCLS.paf_nome)
                    LimpaeFoco(GridControlLojas, False)
                    Exit Function
                Else
                    ' For store 7 this gives "(T.Loja = 7)", then SelecaoLoja "(Loja = 7)", then
                    ' ConfigLoja "7". UsarCLS.ConfigLoja is overwritten with the chosen store for
                    ' any later code that reads it.
                    SelecaoLojaC = SelecaoLojaC & ")"
                    arzDataUmRelatorio = txtDataInicio.Text
                    arzDataDoisRelatorio = txtDataFim.Text
                    ' The export date tag is "DT", then the start date without slashes, then "a",
                    ' then the end date without slashes.
                    ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
                    SelecaoLoja = Replace(SelecaoLojaC, "T.", "")
                    UsarCLS.ConfigLoja = Replace(Replace(Replace(SelecaoLoja, "Loja = ", ""), "(", ""), ")", "")
                End If
            End If

            ' In search mode the lookup screen returns its choice through ArmazenaCodigoCardapio.
            ' Setting txtCodigo fires TextChanged, which clears the old product fields, and
            ' DoEvents lets the screen refresh. An empty choice counts as cancelled and returns
            ' False.
            If Pesquisa = True Then
                LimpaTxtCardapio()
                TelaCardapio(1, "", True, UsarCLS.TemWEB, "")
                If Not ArmazenaCodigoCardapio = "" Then
                    txtCodigo.Text = ArmazenaCodigoCardapio
                    Application.DoEvents()
                Else
                    LimpaeFoco(txtCodigo, False)
                    Exit Function
                End If
            End If

            ' IsNumeric is tested first and OrElse short-circuits, so a non-numeric code never
            ' reaches the SQL text. The store part keeps its parentheses, as in "[Loja] = (7)". A
            ' False result means no row was found, and on success the five named fields arrive in
            ' Retorno1 to Retorno5 in that order.
            If Not IsNumeric(txtCodigo.Text) OrElse UsarCLS.ProcuraCampos("Nome Produto", "Quantidade Estoque", "Unidade", "Dividido por", "Unidade Compra", "Loja", "", "", "", "", UsarCLS.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Código Produto] = " & txtCodigo.Text & " AND [Loja] = " & Replace(SelecaoLoja, "Loja = ", ""), UsarCLS.TemWEB) = False Then
                MontaMsgBox("Produto não encontrado !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigo, False)
                Exit Function
            End If

            txtNomeProduto.Text = UsarCLS.Retorno1
            ' The stock quantity is shown with three decimals.
            txtQtde.Text = FormatNumber(UsarCLS.Retorno2, 3)
            txtUnidade.Text = UsarCLS.Retorno3
            txtFator.Text = UsarCLS.Retorno4
            txtUnidadeCompra.Text = UsarCLS.Retorno5

            ' The store grid is locked once a product is loaded, so the chosen store cannot change
            ' under the loaded data.
            GridControlLojas.Enabled = False

            LimpaeFoco(txtDataInicio, False)

            ' Converts the stock into purchase units, so 12 units with a factor of 6 show 2 with
            ' three decimals. A non-numeric quantity or factor raises an error here, which leaves
            ' the field unchanged without a message.
            Try
                txtQtdeCompra.Text = FormatNumber(CDbl(txtQtde.Text) / CDbl(txtFator.Text), 3)
            Catch ex As Exception
            End Try

' Reached directly when the code is empty outside search mode, or by falling through after a
' successful load, and both paths return True.
NaoProcura:
            ProcuraProdutoFRM = True
            Exit Function

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "Rotinas Diversas"
    ''' <summary>
    ''' Builds the file name as "RLT" + title + "COD" + code + "PROD" + product name + date tag +
    ''' store tag + ".xls", and passes a default folder to the shared exporter. The Excel export
    ''' receives the grid control, while the HTML and text exports receive the view.
    ''' </summary>
    Private Sub PbMenuExportaExcelFRM(ByVal GridView As Object, ByVal GridControl As Object, ByVal Titulo As String)
        Try
            If GridView.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl, "C:\Ms\MisterChefNet\Relatorios\", "RLT" & Titulo & "COD" & txtCodigo.Text & "PROD" & txtNomeProduto.Text & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same file-name pattern as the Excel export but passes the grid view and an .html
    ''' name.
    ''' </summary>
    Private Sub PbMenuExportaHtmlFRM(ByVal GridView As Object, ByVal GridControl As Object, ByVal Titulo As String)
        Try
            If GridView.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView, "C:\Ms\MisterChefNet\Relatorios\", "RLT" & Titulo & "COD" & txtCodigo.Text & "PROD" & txtNomeProduto.Text & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same file-name pattern and passes the view. The last two arguments are options
    ''' interpreted by ExportaRelatoriosTXT.
    ''' </summary>
    Private Sub PbMenuExportaTxtFRM(ByVal GridView As Object, ByVal GridControl As Object, ByVal Titulo As String)
        Try
            If GridView.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView, "C:\Ms\MisterChefNet\Relatorios\", "RLT" & Titulo & "COD" & txtCodigo.Text & "PROD" & txtNomeProduto.Text & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Export titles are written without spaces or accents because they go into the file name,
    ''' unlike the printed titles.
    ''' </summary>
    Private Sub PbMenuExportaInventarioExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaInventarioExcel.Click
        Try
            PbMenuExportaExcelFRM(Me.GridView1, Me.gcInventario, "Inventario")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaInventarioHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaInventarioHtml.Click
        Try
            PbMenuExportaHtmlFRM(Me.GridView1, Me.gcInventario, "Inventario")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaInventarioTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaInventarioTxt.Click
        Try
            PbMenuExportaTxtFRM(Me.GridView1, Me.gcInventario, "Inventario")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaCompraExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaCompraExcel.Click
        Try
            PbMenuExportaExcelFRM(Me.GridView7, Me.gcCompras, "Compra")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaCompraHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaCompraHtml.Click
        Try
            PbMenuExportaHtmlFRM(Me.GridView7, Me.gcCompras, "Compra")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaCompraTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaCompraTxt.Click
        Try
            PbMenuExportaTxtFRM(Me.GridView7, Me.gcCompras, "Compra")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaSaidaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaSaidaExcel.Click
        Try
            PbMenuExportaExcelFRM(Me.GridView9, Me.gcSaidas, "Saida")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaSaidaHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaSaidaHtml.Click
        Try
            PbMenuExportaHtmlFRM(Me.GridView9, Me.gcSaidas, "Saida")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaSaidaTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaSaidaTxt.Click
        Try
            PbMenuExportaTxtFRM(Me.GridView9, Me.gcSaidas, "Saida")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaVendaDiretaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaVendaDiretaExcel.Click
        Try
            PbMenuExportaExcelFRM(Me.GridView11, Me.gcVendaDireta, "VendaDireta")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaVendaDiretaHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaVendaDiretaHtml.Click
        Try
            PbMenuExportaHtmlFRM(Me.GridView11, Me.gcVendaDireta, "VendaDireta")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaVendaDiretaTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaVendaDiretaTxt.Click
        Try
            PbMenuExportaTxtFRM(Me.GridView11, Me.gcVendaDireta, "VendaDireta")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The composition-sales grid reuses the shared Excel and HTML helpers with its own file-name
    ''' title.
    ''' </summary>
    Private Sub PbMenuExportaVendaComposicaoExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaVendaComposicaoExcel.Click
        Try
            PbMenuExportaExcelFRM(Me.GridView13, Me.gcVendaComposicao, "VendaComposicao")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaVendaComposicaoHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaVendaComposicaoHtml.Click
        Try
            PbMenuExportaHtmlFRM(Me.GridView13, Me.gcVendaComposicao, "VendaComposicao")
        Catch ex As Exception

        End Try
    End Sub
#End Region

#End Region

End Class
