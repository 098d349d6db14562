' Drives a price-quotation screen: loading clears the fields, enables or disables menu items from
' licence flags, fills the four supplier combo boxes and resets the quotation. The store grid
' (GridView5) has a "Marcar" checkbox per store. Those marks decide which per-store columns
' ("Loja" plus the store code) and the trailing "Sugestão" column are placed on the item grid
' (GridView2). RemoveColunasProvisorias deletes those columns and AdicionaColunasLojas adds them
' again. Items reach GridView2 through AdicionaCodigo. Printing and exporting read GridControl1 or
' GridView2 and refuse to run when it has no rows.
Imports System.Data.OleDb
Imports FuncoesDados.UsarData

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting


Imports FuncoesDados.UsarCLS
Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

#Region "#Variáveis"

#End Region

#Region "Controles"

#End Region

#Region "Page Load"


    ''' <summary>
    ''' If PageLoad returns False, PodeFechar is set before Close, as FechaTela also does. Any
    ''' exception raised here is swallowed without a message.
    ''' </summary>
    Private Sub FRM_Cotacao_Preco_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If Not PageLoad() Then
                PodeFechar = True
                Me.Close()

            End If
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every step through LimpaCotacao finishes. An exception is reported
    ''' through MontaMsgErro and MontaInsertErro and leaves the result False, which makes the Load
    ''' handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        RotinaErro = "PageLoad1"
        Try

            FormularioProgramaErro = "Cotacao de Precos"
            ExeProgramaErro = "SelleRio Principal"

            Me.Cursor = Cursors.WaitCursor

            LimpaCampos()

            If TemWEB Then
                DesbloqueiaMenu(PbMenuOperacoesEnviarCotacaoSite, Shortcut.None)
            Else
                BloqueiaMenu(PbMenuOperacoesEnviarCotacaoSite)
            End If

            ' With one store, the store box is hidden and "Sugestão" is added at once as an
            ' editable column at visible index 2. With several stores, AdicionaColunasLojas adds
            ' it later as read-only, after the checked store columns.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
                DesbloqueiaMenu(PbMenuCadastroLojas, Shortcut.None)
            Else
                GBoxLojas.Visible = False
                AdicionaColunaSugestao(2, True)
                BloqueiaMenu(PbMenuMarcarTodasLojas)
                BloqueiaMenu(PbMenuCadastroLojas)
            End If

            ' The same supplier query runs once per combo, so each of the four combos gets its own
            ' list.
            PreencheComboBox(cbFornecedor1, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor")
            PreencheComboBox(cbFornecedor2, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor")
            PreencheComboBox(cbFornecedor3, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor")
            PreencheComboBox(cbFornecedor4, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor")

            cbTipoListagem.SelectedIndex = 0


            ' LimpaCotacao calls LimpaFornecedores. When this step finishes, all four supplier
            ' combos have DataSource set to Nothing and are disabled.
            LimpaCotacao()

            PageLoad = True

            ' Set only after a successful load. Until then, RemoveColunasProvisorias removes
            ' nothing and returns False.
            InicioTela = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Function

    ''' <summary>
    ''' Empties the header text boxes and unbinds GridControl1, so the item grid loses its rows.
    ''' Turning auto width off lets added columns keep their fixed width of 45. Exceptions are
    ''' swallowed.
    ''' </summary>
    Private Sub LimpaCampos()
        RotinaErro = "LimpaCampos"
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
    ''' Puts all four supplier slots into the same idle state: unbound, unchecked, disabled, with
    ''' their grid columns hidden.
    ''' </summary>
    Private Sub LimpaFornecedores()
        RotinaErro = "LimpaFornecedores"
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

            ColFornecedor1.Visible = False
            ColFornecedor2.Visible = False
            ColFornecedor3.Visible = False
            ColFornecedor4.Visible = False

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region "Botões"

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            ' The form cannot be closed while GridView2 still holds items; the user is told to
            ' close out the quotation first.
            If GridView2.DataRowCount > 0 Then
                MsgBox("Encerre a cotação antes de fechar esta tela.", MsgBoxStyle.Information, paf_nome)
            Else
                FechaTela()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FechaTela()

        Try
            LimpaCampos()
            PodeFechar = True
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Funções"

    Private Sub LimpaCotacao()
        Try

            GBoxLojas.Enabled = True
            GroupBox3.Enabled = True
            btMarcarTodos.Enabled = True

            DesbloqueiaMenu(PbMenuMarcarTodasLojas, Shortcut.None)

            chkEncerrada.Enabled = False
            chkEncerrada.Checked = False


            LimpaCampos()
            LimpaFornecedores()
            DesagrupaFornecedor()
            MarcarTodos = False

            MarcaDesmarca()

            OrdenacaoOriginal(True)

            EscondeExibeColunasImpressao(True, False, False, False, False, True, "", False, True, True, True)

            GridControlLojas.Enabled = True

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Re-expands every group after grouping changes, so grouped item rows stay visible without
    ''' opening them by hand.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' No Handles clause is attached, so this runs only if it is wired up with AddHandler.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub



    ''' <summary>
    ''' Prints GridControl1 through a PrintableComponentLink. Link_CreatePageHeaderArea draws the
    ''' page header and a footer shows page numbers. A print dialog appears only when Impresso is
    ''' True and ImpressoraEscolhida is not empty; every other case shows the preview. The only
    ''' caller here passes False, so the preview is shown.
    ''' </summary>
    Private Sub ImprimeProdutos(ByVal Impresso As Boolean, ByVal Titulo As String)

        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados na lista!", 1, paf_nome)
                Exit Sub
            End If

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            Dim printingSystem As New DevExpress.XtraPrinting.PrintingSystem
            Dim link1 As DevExpress.XtraPrinting.PrintableComponentLink
            link1 = New DevExpress.XtraPrinting.PrintableComponentLink(printingSystem)
            link1.Component = GridControl1

            ' TituloRelatorio and Figura are assigned before CreateDocument because the header
            ' handler runs while the document is being built.
            TituloRelatorio = Titulo
            AddHandler link1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim PageFooterArea As New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] and [Pages #] are filled by XtraPrinting with the current page number and the page
            ' count.
            PageFooterArea.Content.Add("Página [Page #] of [Pages #]")
            PageFooterArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim footer As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooterArea)


            Figura = PictureBox1.Image
            link1.PageHeaderFooter = footer
            ' Link margins are System.Drawing.Printing.Margins values, in hundredths of an inch.
            link1.Margins.Bottom = 70
            link1.Margins.Top = 110
            link1.Margins.Left = 10
            link1.Margins.Right = 10
            link1.Landscape = False

            ' Suppresses the XtraPrinting prompt shown when margins fall outside the printer's
            ' printable area.
            link1.PrintingSystem.ShowMarginsWarning = False
            link1.CreateDocument()

            If Impresso Then
                If ImpressoraEscolhida = "" Then
                    link1.ShowPreviewDialog()
                Else
                    link1.PrintDlg()
                End If
            Else
                link1.ShowPreviewDialog()
            End If
            ' Both objects are disposed only after the preview or print dialog has closed.
            printingSystem.Dispose()
            link1.Dispose()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    Private Sub FRM_Cotacao_Preco_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Re-aligns the listing-type combo with the product code box on every repaint.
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

    Private Sub PbMenuMarcarTodasLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMarcarTodasLojas.Click
        Try
            MarcaDesmarca()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MarcaDesmarca()
        Try


            For i As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
            Next

            If MarcarTodos Then
                MarcarTodos = False
                btMarcarTodos.Text = "Desmarcar todos"
                PbMenuMarcarTodasLojas.Text = "Desmarcar Todas as Lojas"
                If GBoxLojas.Visible Then
                    AdicionaColunasLojas()
                End If
            Else
                MarcarTodos = True
                btMarcarTodos.Text = "Marcar todos"
                PbMenuMarcarTodasLojas.Text = "Marcar Todas as Lojas"
                If GBoxLojas.Visible Then
                    AdicionaColunasLojas()
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click

        Try

            ImprimeProdutos(False, "Cotação de preços")


        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click

        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados na lista!", 1, paf_nome)
                Exit Sub
            End If

            ' Excel export reads GridControl1, while the TXT and HTML exports below read
            ' GridView2. All three use the same fixed folder and base file name.
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosVendaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click

        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados na lista!", 1, paf_nome)
                Exit Sub
            End If

            VerificaDiretorio("c:\Ms\SelleRioNet\Relatorios")
            ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosVendaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click

        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados na lista!", 1, paf_nome)
                Exit Sub
            End If

            VerificaDiretorio("c:\Ms\SelleRioNet\Relatorios")
            ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosVendaProdutos.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
        End Try
    End Sub

    Private Sub StiButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiButton1.Click
        Try
            ' Rebuilds the store columns from whichever stores are checked at the moment.
            AdicionaColunasLojas()


        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Adds a numeric "Sugestão" column at visible index Indice, with width 45 and a small font.
    ''' Editar sets AllowEdit, AllowFocus and the opposite of ReadOnly together, so the column is
    ''' either fully editable or fully locked.
    ''' </summary>
    Private Sub AdicionaColunaSugestao(ByVal Indice As Integer, ByVal Editar As Boolean)

        RotinaErro = "AdicionaColunaSugestao"
        Try

            Dim c2 As DevExpress.XtraGrid.Columns.GridColumn = GridView2.Columns.Add()

            c2.FieldName = "Sugestão"
            c2.Name = "Sugestão"
            c2.Caption = "Sugestão"

            c2.AppearanceCell.Options.UseTextOptions = True
            c2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            c2.AppearanceHeader.Options.UseTextOptions = True
            c2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            c2.AppearanceHeader.Options.UseTextOptions = True
            ' This second header alignment replaces the Far setting made just above, so the header
            ' ends up left-aligned.
            c2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            c2.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

            c2.OptionsColumn.AllowIncrementalSearch = False
            c2.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
            c2.AppearanceCell.Options.UseFont = True
            c2.AppearanceCell.Options.UseTextOptions = True

            c2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            c2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            c2.OptionsColumn.AllowMove = True

            c2.OptionsColumn.AllowEdit = Editar
            c2.OptionsColumn.AllowFocus = Editar

            If Editar Then
                c2.OptionsColumn.ReadOnly = False
            Else
                c2.OptionsColumn.ReadOnly = True
            End If

            c2.Visible = True
            c2.Width = 45

            c2.VisibleIndex = Indice

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing until InicioTela is True. After that, it tries to remove the "Loja" column of
    ''' every store row, checked or not. Each removal sits in its own Try, so a column that is not
    ''' present does not stop the loop.
    ''' </summary>
    Private Function RemoveColunasProvisorias() As Boolean
        RemoveColunasProvisorias = False

        Try

            If Not InicioTela Then
                RemoveColunasProvisorias = False
                Exit Function
            Else

                Dim i As Integer
                For i = 0 To GridView5.DataRowCount - 1
                    Try
                        GridView2.Columns.Remove(GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")))
                    Catch ex As Exception
                    End Try
                Next

                ' "Sugestão" is removed only in multi-store mode. The editable column added at
                ' load for a single store therefore survives rebuilds.
                If GBoxLojas.Visible Then
                    Try
                        GridView2.Columns.Remove(GridView2.Columns("Sugestão"))
                    Catch ex As Exception
                    End Try
                End If

                RemoveColunasProvisorias = True
            End If

        Catch ex As Exception

        End Try


    End Function


    ''' <summary>
    ''' Rebuilds the per-store columns. Old columns are removed first, then one editable calculator
    ''' column is added per checked store, from visible index 2 upward, and "Sugestão" follows the
    ''' last one. Example: with stores 3 and 7 checked out of five, Loja3 goes to index 2 and Loja7
    ''' to index 3. j ends at 3, so "Sugestão" lands at index 4.
    ''' </summary>
    Private Sub AdicionaColunasLojas()

        RotinaErro = "AdicionaColunasLojas"
        Try

            Dim c As DevExpress.XtraGrid.Columns.GridColumn
            Dim j, AuxJ As Integer

            AuxJ = 0
            RemoveColunasProvisorias()


            j = 1
            For i As Integer = 0 To GridView5.DataRowCount - 1

                ' A store counts as checked only when its "Marcar" display text equals "Checked".
                If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                    c = GridView2.Columns.Add()

                    c.FieldName = "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                    c.Name = "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                    c.Caption = GridView5.GetRowCellDisplayText(i, "Código Loja")

                    c.AppearanceCell.Options.UseTextOptions = True
                    c.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                    c.AppearanceHeader.Options.UseTextOptions = True
                    c.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

                    c.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
                    c.AppearanceCell.Options.UseFont = True
                    c.AppearanceCell.Options.UseTextOptions = True
                    c.AppearanceHeader.Options.UseTextOptions = True
                    c.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    c.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap


                    c.OptionsColumn.ReadOnly = True

                    c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric


                    c.OptionsColumn.AllowIncrementalSearch = False
                    c.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    c.OptionsColumn.AllowMove = True
                    c.OptionsColumn.AllowEdit = True
                    ' This overrides the ReadOnly = True set a few lines above, so store columns
                    ' end up editable.
                    c.OptionsColumn.ReadOnly = False

                    c.ColumnEdit = RepositoryItemCalcEdit1

                    c.Visible = True
                    c.Width = 45

                    c.VisibleIndex = 1 + j
                    j = j + 1

                End If
            Next

            AdicionaColunaSugestao(1 + j, False)

            ' Set even when no store was checked and only "Sugestão" was added.
            SelecionouLojas = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' For the first item, a new DataSet is created and filled by AdicionaItemLista. The grid is
    ''' bound to Tables(0) only afterwards, so that call must create the table. The supplier data is
    ''' refreshed only for that first item. Later items are added to the same DataSet, which is
    ''' already bound. Store selection is disabled after every addition.
    ''' </summary>
    Private Sub AdicionaCodigo()

        RotinaErro = "AdicionaCodigo"
        Try
            If GridView2.DataRowCount = 0 Then
                DataSet_Cotacao = New DataSet
                AdicionaItemLista(txtCodigoProduto.Text, txtNomeProduto.Text, _
                                                    txtGrupo.Text, txtSubgrupo.Text, _
                                                    txtPrecoCompra.Text, txtUnidadeCompra.Text)
                GridControl1.DataSource = DataSet_Cotacao.Tables(0)

                LojasDesabled()
                AtualizaDatasetFornecedores()
            Else

                AdicionaItemLista(txtCodigoProduto.Text, txtNomeProduto.Text, _
                                                   txtGrupo.Text, txtSubgrupo.Text, _
                                                   txtPrecoCompra.Text, txtUnidadeCompra.Text)

                LojasDesabled()
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub


#End Region

End Class
