' Builds a list of products to move from one stock location to another in the current store, then
' shows it in a grid that can be printed. On load, the form resets its controls and fills the
' origin and destination lookups. Each validated entry goes through Filtrar, then AdicionaCodigo,
' then AdicionaItemLista, which appends a row to DataSet_Transferencia, the table bound to
' GridControl1. Grid events recalculate a row's value, and PrintTransferenciaEstoque renders the
' grid through DevExpress printing. Adding the first item locks both stock lookups, and only
' LimpaTransferencia unlocks them, so every row in one list shares the same origin and
' destination.
Imports ClassesDraveDex
Imports Util.Conversoes
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors

Partial Public Class FRM_Transferencia_Estoques
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Registers the skin assembly before anything is drawn, then delegates setup to PageLoad; any
    ''' exception here is swallowed silently.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)
            ' A False result closes the form before it is shown; PageLoad returns False only when
            ' one of its own steps throws.
            If Me.PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            Application.DoEvents()
        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Returns False through the initial assignment unless the title is set; on an exception it
    ''' shows the message box and the cursor is restored in Finally.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            Cursor = Cursors.WaitCursor
            ' The reset runs before the lookups are filled, so the EditValue of 0 set there is
            ' matched by the ItemIndex of 0 chosen afterwards, both pointing at the central stock
            ' row. Failures inside PreparaDatasetEstoques are reported by its own handler and do
            ' not stop the load, because its result is not checked.
            LimpaTransferencia()

            PreparaDatasetEstoques()

            lblBarraRodape.Text = "  F2 - Pesquisar Grupo, Subgrupo e Fornecedor " & " |  F5 - Gravar Transferência e Atualizar Estoque |  F8 - Cancelar "


            ' Only a multi-store licence adds the store name to the title; both branches succeed.
            If Licenca_Multilojas = False Then
                Me.Text = "Transferência entre Estoques"
                Return True
            Else
                Me.Text = "Transferência entre Estoques" & " - Loja: " & ComCLS.ConfigLojaPadraoTexto
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Clears the product detail fields and unbinds the grid, but leaves txtCodigoProduto and
    ''' txtUnidadeVenda as they are. The origin and destination quantity boxes stay disabled because
    ''' they only display figures.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            chkEncerrada.Enabled = False
            ' With no data source, DataRowCount becomes 0, and AdicionaItemLista reads that as the
            ' signal to build a new transfer table on the next add.
            GridControl1.DataSource = Nothing
            GridView2.ClearColumnsFilter()

            GridView2.OptionsView.ColumnAutoWidth = True
            txtCodigoInventario.Text = ""
            txtQtdeTransferencia.Text = ""
            txtQtdeOrigem.Text = ""
            txtQtdeDestino.Text = ""
            txtQtdeOrigem.Enabled = False
            txtQtdeDestino.Enabled = False
            txtNomeProduto.Text = ""
            txtGrupo.Text = ""
            txtSubgrupo.Text = ""
            txtPrecoCompra.Text = ""
            txtUnidadeCompra.Text = ""
            txtFator.Text = ""

            txtDataCotacao.Text = ""
            txtResponsavel.Text = ""
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the fields before closing; any error is ignored, so the close is attempted silently.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets the whole transfer: it re-enables the two stock lookups that AdicionaItemLista
    ''' disables and points both back to code 0.
    ''' </summary>
    Private Sub LimpaTransferencia()
        Try
            LimpaCampos()
            GridControl1.Enabled = True
            chkEncerrada.Enabled = False
            chkEncerrada.Checked = False
            txtCodigoProduto.Text = ""
            cboEstoque.Enabled = True
            cboEstoqueDestino.Enabled = True
            cboEstoque.EditValue = 0
            cboEstoqueDestino.EditValue = 0
            cboEstoque.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps every group open after the user groups the grid by a column.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns early when the grid is empty. Otherwise it links the grid to a new PrintingSystem,
    ''' sets the title, header handler, footer and margins, then generates the document and shows a
    ''' dialog.
    ''' </summary>
    Private Function PrintTransferenciaEstoque(ByVal Impresso As Boolean) As Boolean
        PrintTransferenciaEstoque = False
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim printingSystem1 As New DevExpress.XtraPrinting.PrintingSystem

            Dim printableComponentLink1 As New DevExpress.XtraPrinting.PrintableComponentLink(printingSystem1)
            printableComponentLink1.Component = GridControl1


            ' TituloRelatorio and Figura are assigned before CreateDocument because that call
            ' raises CreateMarginalHeaderArea, which runs Link_CreateInnerPageHeaderArea.
            TituloRelatorio = "Transferência entre Estoques: " & cboEstoque.Text & " para " & cboEstoqueDestino.Text
            AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Dim pageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea()
            ' DevExpress replaces the "[Page #]" and "[Pages #]" placeholders with the current
            ' page number and the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Nothing is passed for the page header area, so this object supplies only the footer.
            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)


            Figura = PictureBox1.Image
            printableComponentLink1.PageHeaderFooter = phf
            printableComponentLink1.Margins.Bottom = 5
            printableComponentLink1.Margins.Top = 5
            printableComponentLink1.Margins.Left = 5
            printableComponentLink1.Margins.Right = 5
            printableComponentLink1.Landscape = False
            printingSystem1.ShowMarginsWarning = False

            ' The document must be created after the handler, footer and margins are in place, or
            ' they would not apply to it.
            printableComponentLink1.CreateDocument()

            ' A print dialog opens only when printing is requested and ImpressoraEscolhida is not
            ' empty; in every other case the preview is shown.
            If Impresso = True Then
                If ImpressoraEscolhida <> "" Then
                    printableComponentLink1.PrintDlg()

                Else
                    printableComponentLink1.ShowPreviewDialog()

                End If
            Else
                printableComponentLink1.ShowPreviewDialog()

            End If
            ' Both dialogs are modal, so the objects are disposed only after the user closes them.
            printingSystem1.Dispose()
            printableComponentLink1.Dispose()



        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try


    End Function

    Private Sub FRM_Transferencia_Estoques_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' When the grid is empty, it starts a new DataSet, lets AdicionaItemLista build and fill the
    ''' table, and only then binds the grid. When the grid has rows, the new row goes into the table
    ''' already bound, and the grid refreshes through the binding.
    ''' </summary>
    Private Sub AdicionaCodigo()
        Try
            If GridView2.DataRowCount = 0 Then
                DataSet_Transferencia = New DataSet
                AdicionaItemLista(txtCodigoProduto.Text, _
                                  txtNomeProduto.Text, txtGrupo.Text, _
                                  txtSubgrupo.Text, txtPrecoCompra.Text, _
                                  txtUnidadeCompra.Text, _
                                  txtUnidadeVenda.Text, _
                                  txtQtdeTransferencia.Text, _
                                  txtFator.Text)
                ' Binding happens after the add, so DataRowCount is still 0 during the
                ' AdicionaItemLista call, and that makes it create the table schema.
                GridControl1.DataSource = DataSet_Transferencia.Tables(0)

            Else
                AdicionaItemLista(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, txtUnidadeCompra.Text, txtUnidadeVenda.Text, txtQtdeTransferencia.Text, txtFator.Text)
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds two separate tables with the same shape, one for each lookup, so each combo has its
    ''' own data source. Each table starts with code "0" for the central stock, followed by the
    ''' stock locations queried for ConfigLoja.
    ''' </summary>
    Private Function PreparaDatasetEstoques() As Boolean
        PreparaDatasetEstoques = False
        Try

            '--------------Estoque Origem-------------
            DataSet_Estoque = New DataSet
            DataTable_Estoque = New DataTable
            DataSet_Estoque.Tables.Clear()
            DataTable_Estoque.TableName = "Tabela"
            AdicionaColuna(DataTable_Estoque, "Código Estoque", 2)
            AdicionaColuna(DataTable_Estoque, "Nome Estoque", 2)
            DataSet_Estoque.Tables.Add(DataTable_Estoque)

            Dim dsEstoque As Data.DataSet = New DataSet
            dsEstoque = ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Select [Código Estoque],[Nome Estoque] from [Estoque Cadastro] where loja=" & ConfigLoja, Config.TemWEB, True)

            ' This fixed first row is what ItemIndex 0 and EditValue 0 select, so both lookups
            ' default to the central stock.
            AdicionaItemListaEstoque(DataSet_Estoque, "0", "ESTOQUE CENTRAL")

            If dsEstoque.Tables(0).Rows.Count > 0 Then
                For i = 0 To dsEstoque.Tables(0).Rows.Count - 1
                    AdicionaItemListaEstoque(DataSet_Estoque, _
                                             dsEstoque.Tables(0).Rows(i)("Código Estoque"), _
                                             dsEstoque.Tables(0).Rows(i)("Nome Estoque"))
                Next
            End If

            cboEstoque.Properties.DataSource = DataSet_Estoque.Tables(0)
            cboEstoque.Properties.DisplayMember = "Nome Estoque"
            cboEstoque.Properties.ValueMember = "Código Estoque"
            ' Selects the first row, which is the central stock added above.
            cboEstoque.ItemIndex = 0


            '--------------Estoque Destino------------
            DataSet_Estoque_Destino = New DataSet
            DataTable_Estoque_Destino = New DataTable
            DataSet_Estoque_Destino.Tables.Clear()
            DataTable_Estoque_Destino.TableName = "Tabela"
            AdicionaColuna(DataTable_Estoque_Destino, "Código Estoque", 2)
            AdicionaColuna(DataTable_Estoque_Destino, "Nome Estoque", 2)
            DataSet_Estoque_Destino.Tables.Add(DataTable_Estoque_Destino)

            Dim dsEstoqueDestino As Data.DataSet = New DataSet
            dsEstoqueDestino = ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Select [Código Estoque],[Nome Estoque] from [Estoque Cadastro] where loja=" & ConfigLoja, Config.TemWEB, True)

            AdicionaItemListaEstoque(DataSet_Estoque_Destino, "0", "ESTOQUE CENTRAL")

            ' Appends the queried stock locations after the central entry, in the same order as
            ' the query returned them.
            If dsEstoque.Tables(0).Rows.Count > 0 Then
                For i = 0 To dsEstoque.Tables(0).Rows.Count - 1
                    AdicionaItemListaEstoque(DataSet_Estoque_Destino, _
                                             dsEstoque.Tables(0).Rows(i)("Código Estoque"), _
                                             dsEstoque.Tables(0).Rows(i)("Nome Estoque"))
                Next
            End If

            cboEstoqueDestino.Properties.DataSource = DataSet_Estoque_Destino.Tables(0)
            cboEstoqueDestino.Properties.DisplayMember = "Nome Estoque"
            cboEstoqueDestino.Properties.ValueMember = "Código Estoque"
            cboEstoqueDestino.ItemIndex = 0


            PreparaDatasetEstoques = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub StiButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Filtrar()
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' The checks run in a fixed order: positive quantity, then no more than the origin's available
    ''' amount, then a chosen product. Any failure shows a message and stops before the item is
    ''' added.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Try
            ' A zero or negative quantity is rejected before the availability and product checks.
            If CDblMister(txtQtdeTransferencia.Text) <= 0 Then
                MontaMsgBox("Digite a quantidade para transferência !", 2, Config.paf_nome)
                LimpaeFoco(txtQtdeTransferencia, False)
                Exit Function

            End If

            ' For example, with 10 in txtQtdeOrigem, typing 12 is rejected here and the field is
            ' cleared and focused, while typing 10 passes.
            If CDblMister(txtQtdeTransferencia.Text) > CDblMister(txtQtdeOrigem.Text) Then
                MontaMsgBox("Quantidade superior ao disponível !", 2, Config.paf_nome)
                LimpaeFoco(txtQtdeTransferencia, False)
                Exit Function
            End If

            ' This check comes last, so a valid quantity with no product code still reaches this
            ' message.
            If txtCodigoProduto.Text = "" Then
                MontaMsgBox("Escolha um produto para transferência !", 2, Config.paf_nome)
                Exit Function
            End If

            AdicionaCodigo()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Tipo 1 gives Decimal, 2 gives String and 3 gives DateTime; any other value leaves the column
    ''' at the ADO.NET default type of String.
    ''' </summary>
    Private Function AdicionaColuna(ByVal DTable As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AdicionaColuna = False
        Try
            Dim c As New DataColumn()
            c.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    c.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    c.DataType = System.Type.GetType("System.String")
                Case 3
                    c.DataType = System.Type.GetType("System.DateTime")
            End Select
            DTable.Columns.Add(c)
            AdicionaColuna = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes into table 0 of the given DataSet through the shared ItemDataRow field, so that table
    ''' must already have both columns.
    ''' </summary>
    Private Function AdicionaItemListaEstoque(ByVal DS As DataSet, _
                                              ByVal CodigoEstoque As String, _
                                              ByVal NomeEstoque As String) As Boolean
        AdicionaItemListaEstoque = False
        Try

            ItemDataRow = DS.Tables(0).NewRow
            ItemDataRow("Código Estoque") = CodigoEstoque
            ItemDataRow("Nome Estoque") = NomeEstoque
            DS.Tables(0).Rows.Add(ItemDataRow)

            AdicionaItemListaEstoque = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the schema when the grid is empty and refuses a code already listed. Otherwise it
    ''' adds one row with prices converted to the sale unit, then locks both stock lookups so later
    ''' rows keep the same origin and destination. It returns True only when a row is added.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal CodigoProduto As String, _
                                       ByVal NomeProduto As String, _
                                       ByVal GrupoProduto As String, _
                                       ByVal SubgrupoProduto As String, _
                                       ByVal PrecoCompra As String, _
                                       ByVal UnidadeCompra As String, _
                                       ByVal UnidadeVenda As String, _
                                       ByVal QuantidadeTransferencia As String, _
                                       ByVal Fator As String) As Boolean

        AdicionaItemLista = False
        Dim i As Integer

        Try
            If GridView2.DataRowCount = 0 Then
                DataSet_Transferencia = New DataSet
                DataTable_Transferencia = New DataTable
                DataSet_Transferencia.Tables.Clear()
                DataTable_Transferencia.TableName = "Tabela"
                AdicionaColuna(DataTable_Transferencia, "Código Produto", 2)
                AdicionaColuna(DataTable_Transferencia, "Nome Produto", 2)
                AdicionaColuna(DataTable_Transferencia, "Unidade Venda", 2)
                AdicionaColuna(DataTable_Transferencia, "Preço Compra", 1)
                AdicionaColuna(DataTable_Transferencia, "Quantidade Transferência", 1)
                AdicionaColuna(DataTable_Transferencia, "Grupo", 2)
                AdicionaColuna(DataTable_Transferencia, "Subgrupo", 2)
                AdicionaColuna(DataTable_Transferencia, "Valor", 1)
                DataSet_Transferencia.Tables.Add(DataTable_Transferencia)
            End If

            If GridView2.DataRowCount > 0 Then
                For i = 0 To GridView2.DataRowCount - 1
                    ' Codes are compared as numbers, so "007" and "7" count as the same product; a
                    ' match clears the code field and exits without adding.
                    If CDbl(GridView2.GetRowCellDisplayText(i, "Código Produto")) = Converters.CDblMister(CodigoProduto) Then
                        MontaMsgBox("Este produto já está na lista !", 2, Config.paf_nome)
                        LimpaeFoco(txtCodigoProduto, True)
                        Exit Function
                    End If
                Next

            End If

            ItemDataRow = DataSet_Transferencia.Tables(0).NewRow
            ItemDataRow("Código Produto") = CodigoProduto
            ItemDataRow("Nome Produto") = NomeProduto
            ItemDataRow("Unidade Venda") = UnidadeVenda
            ItemDataRow("Quantidade Transferência") = QuantidadeTransferencia
            ' The purchase price is divided by the conversion factor to give a price per sale
            ' unit. For example, a price of 12 with a factor of 6 gives 2, and a quantity of 3
            ' gives a Valor of 12 × 3 / 6 = 6.
            ItemDataRow("Preço Compra") = FormataPreco(CDblMister(PrecoCompra) / CDblMister(Fator))
            ItemDataRow("Valor") = FormataPreco(CDblMister(CDblMister(PrecoCompra) * CDblMister(QuantidadeTransferencia)) / CDblMister(Fator))
            ItemDataRow("Grupo") = GrupoProduto
            ItemDataRow("Subgrupo") = SubgrupoProduto
            DataSet_Transferencia.Tables(0).Rows.Add(ItemDataRow)
            ' After the first item, the origin and destination can no longer change until
            ' LimpaTransferencia runs.
            cboEstoque.Enabled = False
            cboEstoqueDestino.Enabled = False
            LimpaeFoco(txtCodigoProduto, True)
            AdicionaItemLista = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears only the product entry fields, including the sale unit, and leaves the list and the
    ''' stock lookups untouched.
    ''' </summary>
    Private Sub LimpaTextos()
        Try
            chkEncerrada.Checked = False
            txtNomeProduto.Text = ""
            txtGrupo.Text = ""
            txtSubgrupo.Text = ""
            txtPrecoCompra.Text = ""
            txtFator.Text = ""
            txtUnidadeCompra.Text = ""
            txtQtdeTransferencia.Text = ""
            txtQtdeOrigem.Text = ""
            txtQtdeDestino.Text = ""
            txtUnidadeVenda.Text = ""
            txtCodigoProduto.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            RemoveRowGrid("")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' An empty Linha deletes the focused row after a Yes/No confirmation; any other value is taken
    ''' as a row handle and deleted without asking. Returns False when the grid is empty or the user
    ''' answers No.
    ''' </summary>
    Private Function RemoveRowGrid(ByVal Linha As String) As Boolean
        RemoveRowGrid = False
        Try
            If GridView2.DataRowCount = 0 Then
                RemoveRowGrid = False
                Exit Function
            Else
                If Linha = "" Then
                    If MontaMsgBox("Deseja remover o item selecionado ?", 5, Config.paf_nome) = vbNo Then
                        RemoveRowGrid = False
                        Exit Function
                    End If
                    ' Deleting through the view also removes the row from the bound DataTable.
                    GridView2.DeleteRow(GridView2.FocusedRowHandle)
                Else
                    GridView2.DeleteRow(Linha)
                End If

            End If
            RemoveRowGrid = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Recomputes Valor as quantity times price from the displayed text. Because Preço Compra is
    ''' already per sale unit, a quantity of 3 at 2 gives 6, the same value AdicionaItemLista
    ''' stored.
    ''' </summary>
    Private Sub CalculaLinha(ByVal Linha As Integer)
        Try
            GridView2.SetRowCellValue(Linha, "Valor", Converters.CDblMister(GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência")) * Converters.CDblMister(GridView2.GetRowCellDisplayText(Linha, "Preço Compra")))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the grid's summaries so the totals reflect recalculated values.
    ''' </summary>
    Private Sub AtualizaTotaisGrade()
        Try
            GridView2.UpdateSummary()
            GridView2.UpdateGroupSummary()
            GridView2.UpdateTotalSummary()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates the focused row when the grid loses focus, but only if it has rows.
    ''' </summary>
    Private Sub GridView2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.LostFocus
        Try
            If GridView2.DataRowCount > 0 Then
                CalculaLinha(GridView2.FocusedRowHandle)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter recalculates the focused row, so an edited quantity updates Valor.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                CalculaLinha(GridView2.FocusedRowHandle)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every key press also recalculates the focused row; an error, such as no focused row, is
    ''' ignored.
    ''' </summary>
    Private Sub GridView2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridView2.KeyPress
        Try
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the result of InserirAtualizaRegistro for the given SQL; on an exception, it reports
    ''' the error and returns the default False.
    ''' </summary>
    Private Function InserirRegistro(ByVal Sqlinsert As String) As Boolean
        Try

            If ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, Sqlinsert, Config.TemWEB) = False Then
                InserirRegistro = False
                Exit Function
            Else
                InserirRegistro = True

            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try
    End Function

End Class
