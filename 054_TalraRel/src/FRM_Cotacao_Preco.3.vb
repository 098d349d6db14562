' Sets up and resets a price-quotation form whose product grid (GridView2) gets one numeric column
' for each store ticked in the store grid (GridView5), followed by a "Sugestão" column, and prints
' that product grid. Load runs PageLoad, which sets up menus from the web and multi-store settings
' and fills the supplier combos. When blnCotacaoSimples is set, PageLoad switches to a
' single-supplier "simple" layout, and it ends by calling LimpaCotacao. Store columns are rebuilt
' by removing the previous per-store columns and then adding one column for each ticked row. That
' removal is skipped until InicioTela is set at the end of a successful PageLoad. MarcarTodos is
' shared state holding the value that the next mark-all toggle writes into every store row.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Columns
Imports ClassesMisterChefNet.Cotacao
Imports ClassesMisterChefNet.Dados
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports GalreVia
Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Registers the skin assembly before PageLoad runs. If PageLoad returns False, the form sets
    ''' PodeFechar and closes at once. Any exception raised here is swallowed.
    ''' </summary>
    Private Sub FRM_Cotacao_Preco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try
            If PageLoad() = False Then
                PodeFechar = True
                Me.Close()
            End If
            ' DoEvents lets pending paint and input messages run before Load returns.
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every step reaches the end without an exception. PageLoad is preset
    ''' to False, so an error logged in the Catch leaves it False and the Load handler closes the
    ''' form. The wait cursor is restored in Finally on both paths.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        Try

            ' These values are stored in shared fields of ClasseFuncoesGerais before any later
            ' step runs, so they are already in place if that step fails.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Cotacao de Precos"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            LimpaCampos()

            ' Sending the quotation to the site is offered only when the configuration has TemWEB
            ' set.
            If ClassesMisterChefNet.Configuracoes.Config.TemWEB Then
                FuncoesDados.DesbloqueiaMenu(btnMenuOperacoesEnviarCotacaoSite, Shortcut.None)
            Else
                FuncoesDados.BloqueiaMenu(btnMenuOperacoesEnviarCotacaoSite)
            End If


            ' With the multi-store licence, the store grid is loaded and the store columns come
            ' later from the ticked rows. Without it, the store box is hidden and one editable
            ' Sugestão column is placed at visible index 2. Because GBoxLojas stays hidden,
            ' RemoveColunasProvisorias and MarcaDesmarca leave that column in place.
            If FuncoesDados.Licenca_Multilojas Then
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
                FuncoesDados.DesbloqueiaMenu(btnMenuCadastroLojas, Shortcut.None)
            Else
                GBoxLojas.Visible = False
                AdicionaColunaSugestao(2, True)
                FuncoesDados.BloqueiaMenu(btnMenuMarcarTodasLojas)
                FuncoesDados.BloqueiaMenu(btnMenuCadastroLojas)
            End If


            ' cbFornecedor1 is filled in both modes. The other three supplier combos are filled
            ' only in the full quotation mode below.
            FuncoesDados.PreencheComboBox(cbFornecedor1, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor")

            If blnCotacaoSimples Then
                MontaTelaSimples()
            Else
                FuncoesDados.PreencheComboBox(cbFornecedor2, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor")
                FuncoesDados.PreencheComboBox(cbFornecedor3, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor")
                FuncoesDados.PreencheComboBox(cbFornecedor4, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor")

                ' In the full mode, the per-product supplier price and purchase quantity boxes are
                ' hidden.
                txtPrecoForn.Visible = False
                lblPrecoForn.Visible = False

                txtQtdeCompra.Visible = False
                lblQtdeCompra.Visible = False
            End If

            cbTipoListagem.SelectedIndex = 0

            ' InicioTela is set only after LimpaCotacao. Any column removal requested while
            ' columns are built during load, here and in MontaTelaSimples, is therefore skipped.
            LimpaCotacao()
            PageLoad = True
            InicioTela = True

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Turns the form into a single-supplier purchase order screen. It hides the mark-all controls
    ''' and the supplier panel, adds the Qtde, Loja and Sugestão columns, and makes the supplier and
    ''' supplier-price columns read-only. It also renames the form caption and the menu items. It
    ''' runs only from PageLoad, when blnCotacaoSimples is set.
    ''' </summary>
    Private Sub MontaTelaSimples()
        Try
            btMarcarTodos.Visible = False
            btnMenuMarcarTodasLojas.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            pnlForn.Visible = False

            AdicionaColunasLojasSimples()

            cbFornecedor1.Enabled = True
            ColFornecedor.Caption = "Fornecedor"
            ' With no editor and no format type, ColFornecedor shows plain read-only text.
            ColFornecedor.ColumnEdit = Nothing
            ColFornecedor.DisplayFormat.FormatType = FormatType.None
            ColFornecedor.OptionsColumn.AllowEdit = False
            ColFornecedor.OptionsColumn.ReadOnly = True

            ColFornecedor1.Caption = "Preço Forn."
            ColFornecedor1.OptionsColumn.ReadOnly = True
            ColFornecedor1.OptionsColumn.AllowEdit = False

            txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim

            GridControlLojas.Enabled = True

            ColPagamento.OptionsColumn.AllowEdit = False
            ColEntrega.OptionsColumn.AllowEdit = False

            cboMenuSelecionaProdutos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            pnlSimples.Visible = True

            ColValor.Caption = "Valor Total"

            btnMenuOperacoesGravar.Caption = "Gravar Pedido"
            btnMenuOperacoesPesquisar.Caption = "Pesquisar Pedido"
            btnMenuOperacoesEncomendar.Caption = "Finalizar Pedido"

            Me.Text = "Pedido de Compra Simples"
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the product grid's column filters, the header text boxes and the grid's data source.
    ''' ColumnAutoWidth is set to False so the grid keeps the fixed widths given to added columns
    ''' (45 or 110) rather than fitting them to the grid.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            chkEncerrada.Enabled = False

            GridView2.ClearColumnsFilter()
            GridView2.OptionsView.ColumnAutoWidth = False

            txtCodigoCotacao.Text = ""
            txtCodigoProduto.Text = ""
            txtNomeProduto.Text = ""
            txtGrupo.Text = ""
            txtSubgrupo.Text = ""
            txtFornecedor.Text = ""
            txtPrecoCompra.Text = ""
            txtUnidadeCompra.Text = ""
            txtFator.Text = ""
            txtDataCotacao.Text = ""
            txtResponsavel.Text = ""

            GridControl1.DataSource = Nothing

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Detaches, unticks and disables all four supplier combos. ColFornecedor1 is hidden only in
    ''' the full mode, because in simple mode MontaTelaSimples uses it as the "Preço Forn." column.
    ''' Columns 2 to 4 are hidden in both modes. Errors are passed to both MontaMsgErro and
    ''' MontaInsertErro.
    ''' </summary>
    Private Sub LimpaFornecedores()
        Try

            cbFornecedor1.DataSource = Nothing
            cbFornecedor2.DataSource = Nothing
            cbFornecedor3.DataSource = Nothing
            cbFornecedor4.DataSource = Nothing

            chkFornecedor1.Checked = False
            chkFornecedor2.Checked = False
            chkFornecedor3.Checked = False
            chkFornecedor4.Checked = False

            cbFornecedor1.Enabled = False
            cbFornecedor2.Enabled = False
            cbFornecedor3.Enabled = False
            cbFornecedor4.Enabled = False


            If blnCotacaoSimples = False Then

                ColFornecedor1.Visible = False


            End If

            ColFornecedor2.Visible = False
            ColFornecedor3.Visible = False
            ColFornecedor4.Visible = False


        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same closing sequence as a failed load: clear the fields, set PodeFechar, then
    ''' Close.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            PodeFechar = True
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the form to an empty quotation. Fields and suppliers are cleared and the supplier
    ''' grouping is undone first. MarcaDesmarca then runs with MarcarTodos False: it unticks every
    ''' store row, flips the flag to True, and rebuilds the store columns in the full multi-store
    ''' mode. Any exception is swallowed.
    ''' </summary>
    Private Sub LimpaCotacao()
        Try
            GBoxLojas.Enabled = True
            GroupBox3.Enabled = True

            btMarcarTodos.Enabled = True

            If blnCotacaoSimples = False Then

                ' The F3 shortcut for marking all stores is enabled only in the full mode, since
                ' MontaTelaSimples hides that menu item.
                FuncoesDados.DesbloqueiaMenu(btnMenuMarcarTodasLojas, Shortcut.F3)

            End If

            chkEncerrada.Enabled = False
            chkEncerrada.Checked = False

            LimpaCampos()
            LimpaFornecedores()
            DesagrupaFornecedor()

            MarcarTodos = False
            MarcaDesmarca()

            If blnCotacaoSimples = False Then

                OrdenacaoOriginal(True)

            End If

            EscondeExibeColunasImpressao(True, False, False, False, False,
                                         True, "", False, True, True, True)

            GridControlLojas.Enabled = True
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Expands all groups as soon as grouping ends, so grouped product rows stay visible without
    ''' manual expansion.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Expands the store grid's groups after grouping, in the same way as the product grid.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Prints or previews GridControl1 with a shared title, a header from
    ''' FuncoesDados.Link_CreateInnerPageHeaderArea, a page-number footer and PictureBox1's image.
    ''' With Impresso True and no ImpressoraEscolhida, it still only previews. With a printer
    ''' chosen, it opens the print dialog, and with Impresso False it previews. An empty grid only
    ''' shows a message.
    ''' </summary>
    Private Sub ImprimeProdutos(ByVal Impresso As Boolean, ByVal Titulo As String)
        Dim objGraphics As BrickGraphics = Nothing
        Dim objPageFooterArea As PageFooterArea
        Dim objLink As PrintableComponentLink

        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Não existem dados na lista!", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Else
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                objLink = New PrintableComponentLink(New PrintingSystem())
                objLink.Component = GridControl1

                ' TituloRelatorio and Figura are set on FuncoesDados before CreateDocument, so
                ' they are in place when the header area is built.
                FuncoesDados.TituloRelatorio = Titulo

                AddHandler objLink.CreateInnerPageHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

                objPageFooterArea = New PageFooterArea()
                ' [Page #] and [Pages #] are filled in by the printing system with the page number and page
                ' count.
                objPageFooterArea.Content.Add("Página [Page #] of [Pages #]")
                objPageFooterArea.LineAlignment = BrickAlignment.Near
                ' The header part is Nothing, so only the footer area carries content.
                Dim pageHeader As PageHeaderFooter = New PageHeaderFooter(Nothing, objPageFooterArea)


                FuncoesDados.Figura = PictureBox1.Image
                objLink.PageHeaderFooter = pageHeader
                objLink.Margins.Bottom = 70
                objLink.Margins.Top = 110
                objLink.Margins.Left = 10
                objLink.Margins.Right = 10


                objLink.Landscape = False
                objLink.PrintingSystem.ShowMarginsWarning = False
                ' The document is built once, and whichever dialog opens below shows this built
                ' document.
                objLink.CreateDocument()

                If Impresso Then
                    If FuncoesDados.ImpressoraEscolhida = "" Then
                        objLink.ShowPreviewDialog()
                    Else
                        objLink.PrintDlg()
                    End If

                Else
                    objLink.ShowPreviewDialog()
                End If
                ' The printing system and the link are disposed after the dialog closes. An
                ' exception skips these lines, and Finally only restores the cursor.
                objLink.PrintingSystem.Dispose()
                objLink.Dispose()



            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the list-type combo aligned with the product code box on every repaint.
    ''' </summary>
    Private Sub FRM_Cotacao_Preco_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            cbTipoListagem.Top = txtCodigoProduto.Top
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarca()
        Catch ex As Exception


        End Try
    End Sub
    Private Sub MarcaDesmarca()
        Try

            For x = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(x, "Marcar", MarcarTodos)
            Next

            If MarcarTodos = True Then
                MarcarTodos = False

                btMarcarTodos.Text = "Desmarcar todos"
                btnMenuMarcarTodasLojas.Caption = "Desmarcar Todas as Lojas"
                If GBoxLojas.Visible = True Then

                    If blnCotacaoSimples = False Then

                        AdicionaColunasLojas()

                    End If
                End If
            Else
                MarcarTodos = True

                btMarcarTodos.Text = "Marcar todos"
                btnMenuMarcarTodasLojas.Caption = "Marcar Todas as Lojas"
                If GBoxLojas.Visible = True Then

                    If blnCotacaoSimples = False Then

                        AdicionaColunasLojas()

                    End If
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the store columns from the current ticks without changing them.
    ''' </summary>
    Private Sub StiButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StiButton1.Click
        Try
            AdicionaColunasLojas()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds a numeric Sugestão column to GridView2 at visible position Indice. Editar sets
    ''' AllowEdit, AllowFocus and ReadOnly together.
    ''' </summary>
    Private Sub AdicionaColunaSugestao(ByVal Indice As Integer, ByVal Editar As Boolean)
        Try

            Dim col As GridColumn

            col = GridView2.Columns.Add()

            col.FieldName = "Sugestão"
            col.Name = "Sugestão"
            col.Caption = "Sugestão"

            col.AppearanceCell.Options.UseTextOptions = True
            col.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            col.AppearanceHeader.Options.UseTextOptions = True
            col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far

            ' This Near alignment overrides the Far header alignment set just above, so the header
            ' reads left-aligned while the cells stay right-aligned.
            col.AppearanceHeader.Options.UseTextOptions = True
            col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near

            col.AppearanceHeader.TextOptions.WordWrap = WordWrap.Wrap
            col.OptionsColumn.AllowIncrementalSearch = False


            col.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
            col.AppearanceCell.Options.UseFont = True
            col.AppearanceCell.Options.UseTextOptions = True
            col.DisplayFormat.FormatType = FormatType.Numeric
            col.OptionsColumn.AllowSort = DefaultBoolean.True
            col.OptionsColumn.AllowMove = True
            col.OptionsColumn.AllowEdit = Editar
            col.OptionsColumn.AllowFocus = Editar

            If Editar = True Then
                col.OptionsColumn.ReadOnly = False
            Else
                col.OptionsColumn.ReadOnly = True
            End If

            col.Visible = True
            col.Width = 45
            col.VisibleIndex = Indice

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Removes the per-store columns named "Loja" plus each store code, for every store row whether
    ''' ticked or not. It also removes Sugestão when the store box is visible. Each removal has its
    ''' own Try, so a column that is absent does not stop the rest. It returns False and removes
    ''' nothing until InicioTela is set.
    ''' </summary>
    Private Function RemoveColunasProvisorias() As Boolean
        RemoveColunasProvisorias = False
        Dim x As Integer
        Try
            If Not InicioTela Then
                RemoveColunasProvisorias = False
                Exit Function
            End If

            For x = 0 To GridView5.DataRowCount - 1
                Try
                    GridView2.Columns.Remove(GridView2.Columns.Item("Loja" + GridView5.GetRowCellDisplayText(x, "Código Loja")))

                Catch ex As Exception
                End Try
            Next


            If GBoxLojas.Visible Then
                Try
                    GridView2.Columns.Remove(GridView2.Columns.Item("Sugestão"))

                Catch ex As Exception
                End Try
            End If

            RemoveColunasProvisorias = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Rebuilds the editable per-store columns, then appends a read-only Sugestão column after them
    ''' and sets SelecionouLojas. For example, with stores 3 and 7 ticked, Loja3 goes to visible
    ''' index 2 and Loja7 to 3. contador then ends at 3, so Sugestão goes to index 4.
    ''' </summary>
    Private Sub AdicionaColunasLojas()
        Try
            Dim col As DevExpress.XtraGrid.Columns.GridColumn
            Dim ColunaWidth As Integer = 0
            Dim contador As Integer

            ColunaWidth = 0

            RemoveColunasProvisorias()

            contador = 1

            For x = 0 To GridView5.DataRowCount - 1
                ' Tick state is read through the cell's display text, and only the text "Checked"
                ' counts as ticked.
                If GridView5.GetRowCellDisplayText(x, "Marcar") = "Checked" Then

                    col = GridView2.Columns.Add()

                    col.FieldName = "Loja" + GridView5.GetRowCellDisplayText(x, "Código Loja")
                    col.Name = "Loja" + GridView5.GetRowCellDisplayText(x, "Código Loja")

                    col.Caption = GridView5.GetRowCellDisplayText(x, "Código Loja")


                    col.AppearanceCell.Options.UseTextOptions = True
                    col.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                    col.AppearanceHeader.Options.UseTextOptions = True
                    col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far


                    col.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
                    col.AppearanceCell.Options.UseFont = True
                    col.AppearanceCell.Options.UseTextOptions = True


                    col.AppearanceHeader.Options.UseTextOptions = True
                    col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near

                    col.AppearanceHeader.TextOptions.WordWrap = WordWrap.Wrap


                    ' ReadOnly is set True here and then False further down, so the column ends up
                    ' editable through RepositoryItemCalcEdit1.
                    col.OptionsColumn.ReadOnly = True

                    col.DisplayFormat.FormatType = FormatType.Numeric

                    col.OptionsColumn.AllowIncrementalSearch = False
                    col.OptionsColumn.AllowSort = DefaultBoolean.True
                    col.OptionsColumn.AllowMove = True
                    col.OptionsColumn.AllowEdit = True
                    col.OptionsColumn.ReadOnly = False
                    col.ColumnEdit = RepositoryItemCalcEdit1


                    col.Visible = True
                    col.Width = 45
                    col.VisibleIndex = 1 + contador

                    contador = contador + 1

                End If
            Next

            AdicionaColunaSugestao(1 + contador, False)

            SelecionouLojas = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the fixed simple-mode columns: Qtde (width 110), Loja (width 45) and a read-only
    ''' Sugestão. None of them is editable, because AllowEdit is False. contador is never
    ''' incremented, so all three columns are given visible index 1 + 1 = 2.
    ''' </summary>
    Private Sub AdicionaColunasLojasSimples()
        Try

            Dim col As DevExpress.XtraGrid.Columns.GridColumn
            Dim ColunaWidth As Integer = 0
            Dim contador As Integer

            ColunaWidth = 0

            RemoveColunasProvisorias()

            contador = 1

            col = GridView2.Columns.Add()

            col.FieldName = "Qtde"
            col.Name = "Qtde"

            col.Caption = "Qtde Compra"


            col.AppearanceCell.Options.UseTextOptions = True
            col.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            col.AppearanceHeader.Options.UseTextOptions = True
            col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far

            col.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
            col.AppearanceCell.Options.UseFont = True
            col.AppearanceCell.Options.UseTextOptions = True


            col.AppearanceHeader.Options.UseTextOptions = True
            col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near

            col.AppearanceHeader.TextOptions.WordWrap = WordWrap.Wrap


            col.OptionsColumn.ReadOnly = True


            col.DisplayFormat.FormatType = FormatType.Numeric
            col.OptionsColumn.AllowIncrementalSearch = False
            col.OptionsColumn.AllowSort = DefaultBoolean.True
            col.OptionsColumn.AllowMove = True
            col.OptionsColumn.AllowEdit = False
            ' The later ReadOnly = False does not make the column editable, because AllowEdit
            ' stays False.
            col.OptionsColumn.ReadOnly = False

            col.ColumnEdit = RepositoryItemCalcEdit1


            col.Visible = True
            col.Width = 110
            col.VisibleIndex = 1 + contador

            col = GridView2.Columns.Add()

            col.FieldName = "Loja"
            col.Name = "Loja"

            col.Caption = "Loja"

            col.AppearanceCell.Options.UseTextOptions = True
            col.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            col.AppearanceHeader.Options.UseTextOptions = True
            col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far


            col.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
            col.AppearanceCell.Options.UseFont = True
            col.AppearanceCell.Options.UseTextOptions = True


            col.AppearanceHeader.Options.UseTextOptions = True
            col.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near

            col.AppearanceHeader.TextOptions.WordWrap = WordWrap.Wrap


            col.OptionsColumn.ReadOnly = True


            col.DisplayFormat.FormatType = FormatType.Numeric
            col.OptionsColumn.AllowIncrementalSearch = False
            col.OptionsColumn.AllowSort = DefaultBoolean.True
            col.OptionsColumn.AllowMove = True
            col.OptionsColumn.AllowEdit = False
            col.OptionsColumn.ReadOnly = False
            col.ColumnEdit = RepositoryItemCalcEdit1

            col.Visible = True
            col.Width = 45
            col.VisibleIndex = 1 + contador

            AdicionaColunaSugestao(1 + contador, False)

            SelecionouLojas = True


        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
End Class
