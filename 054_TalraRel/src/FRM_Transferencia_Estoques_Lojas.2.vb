' Runs the form that builds a list of products to move between stocks and saves it as a stock
' transfer. On load, PageLoad adjusts the layout to the accounts-payable setting, clears the
' screen through LimpaCampos and sets the multi-store flag. Products are added through
' AdicionaItemLista into the form-level DataSet_Transferencia, which backs the rows read and
' edited through GridView2. RemoveItem takes rows out, and ImprimeProdutos prints or previews the
' grid. Saving runs through VerificaInsertUpdate, which validates, asks for confirmation,
' generates a transfer code and then writes the transfer, in that order.
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports RenroNex.FuncoesGeraisMisterChefNet
Imports ProcPAF.Programa
Imports System.Drawing.Printing
Imports TalraRel.FncBalanca
Imports System.IO.Ports
Imports DevExpress.XtraBars.ToolTips
Imports System.ServiceModel
Imports WindowsApplication1.ProdutoServiceReference
Imports MenuPAF.FuncoesGeraisPAF
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports Integracao_Socio_Torcedor.Conversoes
Imports TalraRel.Enumeradores
Imports Fidelidade.Fidelidade

Partial Public Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Registers the skin assembly before anything else runs. PageLoad returns False only when it
    ''' hits an exception, because it sets True as its last step. In that case the form closes
    ''' straight away, with PodeFechar set to True first, the same way FechaTela closes it.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If PageLoad() = False Then
                Me.PodeFechar = True
                Me.Close()
                Exit Sub
            End If

            System.Windows.Forms.Application.DoEvents()

        Catch ex As System.Exception

        Finally

        End Try

    End Sub

#Region "FUNCOES DE TELA E PAGELOAD"

    ''' <summary>
    ''' The return value starts False and becomes True only after every step has run, so the caller
    ''' can tell whether setup finished. Any exception is shown in a message box, and the function
    ''' then returns False.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            Me.Cursor = Cursors.WaitCursor

            ' With the accounts-payable group shown, the product group narrows from 944 to 728
            ' (216 less). The group and subgroup boxes shrink from 212 to 104, and the subgroup
            ' label and box move left from x 348 to 240. That shift of 108 equals 212 minus 104,
            ' so the subgroup box still sits right after the narrower group box.
            If Config.Config_MultiLojas_Gerar_Contas_Pagar_Transferencia_Estoque = True Then
                Me.gbContasPagar.Visible = True
                Me.gbProduto.Size = New System.Drawing.Size(728, 128)
                Me.txtGrupo.Size = New System.Drawing.Size(104, 20)
                Me.txtSubgrupo.Size = New System.Drawing.Size(104, 20)
                Me.lblSubgrupo.Location = New System.Drawing.Point(240, 72)
                Me.txtSubgrupo.Location = New System.Drawing.Point(240, 88)
            Else
                Me.gbContasPagar.Visible = False
                Me.gbProduto.Size = New System.Drawing.Size(944, 128)
                Me.txtGrupo.Size = New System.Drawing.Size(212, 20)
                Me.txtSubgrupo.Size = New System.Drawing.Size(212, 20)
                Me.lblSubgrupo.Location = New System.Drawing.Point(348, 72)
                Me.txtSubgrupo.Location = New System.Drawing.Point(348, 88)
            End If

            Call LimpaCampos()

            Me.lblBarraRodape.Text = "  F2 - Pesquisar Grupo, Subgrupo e Fornecedor  | " & " F5 - Gravar Transferência e Atualizar Estoque | " & _
                                      " F8 - Cancelar "

            ' CriterioMultiloja is False only when both TemWEB and Licenca_Office are true. Every
            ' other combination leaves it True.
            If Config.TemWEB And Licenca_Office Then
                CriterioMultiloja = False
            Else
                'MACETE - Pois somente Admin de Multilojas podem transferir produtos entre PDVs do Mesmo Cliente
                CriterioMultiloja = True
            End If

            Me.Cursor = Cursors.Default
            PageLoad = True

        Catch ex As System.Exception
            MsgBox(ex.Message)
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Resets the screen to a new, empty transfer. It fills Responsável with the logged-in user's
    ''' name and the date with today's short date, blanks the store, product, quantity and payment
    ''' fields, and unbinds the grid. It calls LiberaCampos before moving focus to the origin store
    ''' box.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            Me.chkEncerrada.Enabled = False
            Me.txtCodigoTransferencia.Text = ""
            Me.txtResponsavel.Text = Config.ConfigUsuarioNome
            Me.txtDataTransferencia.Text = Now.ToShortDateString
            Me.txtLojaOrigem.Text = ""
            Me.txtNomeOrigem.Text = ""
            Me.txtLojaDestino.Text = ""
            Me.txtNomeDestino.Text = ""
            Me.txtCodigoProduto.Text = ""
            Me.txtNomeProduto.Text = ""
            Me.txtQtdeOrigem.Text = ""
            Me.txtQtdeDestino.Text = ""
            Me.txtQtdeTransferencia.Text = ""
            Me.txtGrupo.Text = ""
            Me.txtSubgrupo.Text = ""
            Me.txtPrecoCompra.Text = ""
            Me.txtUnidadeVenda.Text = ""
            Me.txtFator.Text = ""
            Me.txtUnidadeCompra.Text = ""

            ' Setting DataSource to Nothing empties the grid, so GridView2.DataRowCount drops to
            ' 0. AdicionaItemLista checks that count and rebuilds the transfer table on the next
            ' add.
            Me.GridControl1.DataSource = Nothing
            Me.GridView2.ClearColumnsFilter()
            Me.GridView2.OptionsView.ColumnAutoWidth = True

            Call LiberaCampos()

            Me.txtLojaOrigem.Focus()

            Me.txtDataVencimento.Text = ""
            Me.txtPlano1.Text = ""
            Me.txtPlano2.Text = ""
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the product detail boxes. The product code, the stores and the grid rows are
    ''' kept, so another product can be typed without losing the list.
    ''' </summary>
    Private Sub LimpaProduto()
        Try
            Me.txtNomeProduto.Text = ""
            Me.txtQtdeOrigem.Text = ""
            Me.txtQtdeDestino.Text = ""
            Me.txtQtdeTransferencia.Text = ""
            Me.txtGrupo.Text = ""
            Me.txtSubgrupo.Text = ""
            Me.txtPrecoCompra.Text = ""
            Me.txtUnidadeVenda.Text = ""
            Me.txtFator.Text = ""
            Me.txtUnidadeCompra.Text = ""
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the screen before closing. PodeFechar is set to True just before Close, as in the
    ''' Load handler.
    ''' </summary>
    Private Sub FechaTela()
        Try
            Call LimpaCampos()
            Me.PodeFechar = True
            Me.Close()
        Catch ex As System.Exception
        End Try
    End Sub

#End Region

#Region "GridView2"


    ''' <summary>
    ''' Expands every group once grouping ends, so grouped product rows stay visible instead of
    ''' collapsed under their headers.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            Me.GridView2.ExpandAllGroups()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False and prints nothing when the grid has no rows. Otherwise it builds a DevExpress
    ''' printable link over GridControl1 with a marginal header handler, a page-number footer and
    ''' small margins. It then shows either the print dialog or a preview, and returns True once the
    ''' link is disposed.
    ''' </summary>
    Private Function ImprimeProdutos(ByVal Impresso As Boolean, ByVal Titulo As String) As Boolean
        ImprimeProdutos = False
        Try
            If Me.GridView2.DataRowCount = 0 Then
                Call MontaMsgBox("Não existem dados!", 2, Config.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim pc As New PrintableComponentLink(New PrintingSystem())
            pc.Component = Me.GridControl1

            ' TituloRelatorio and Figura are form-level fields. They are set before
            ' CreateDocument, so they already hold the title and picture when the document is
            ' built.
            TituloRelatorio = Titulo

            AddHandler pc.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea 'INFO OPERADOR

            Dim PageFooterArea1 As New PageFooterArea()
            ' [Page #] and [Pages #] are DevExpress placeholders, filled in with the current page
            ' number and the page count of each printed page.
            PageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            PageFooterArea1.LineAlignment = BrickAlignment.Far
            Dim PageHeaderFooter1 As New PageHeaderFooter(Nothing, PageFooterArea1)

            Figura = PictureBox1.Image

            pc.PageHeaderFooter = PageHeaderFooter1
            pc.Margins.Bottom = 10
            pc.Margins.Top = 5
            pc.Margins.Left = 5
            pc.Margins.Right = 5

            pc.Landscape = False
            pc.PrintingSystem.ShowMarginsWarning = False
            pc.CreateDocument()
            ' The print dialog opens only when Impresso is True and a printer name is stored in
            ' ImpressoraEscolhida. In every other case the preview dialog opens.
            If Impresso Then
                If ImpressoraEscolhida <> "" Then
                    pc.PrintDlg()
                Else
                    pc.ShowPreviewDialog()
                End If
            Else
                pc.ShowPreviewDialog()
            End If
            ' The printing system and the link are disposed after the dialog closes. A new pair is
            ' created on each call.
            pc.PrintingSystem.Dispose()
            pc.Dispose()

            ImprimeProdutos = True

        Catch ex As System.Exception
            MontaMsgErro(ex.Message, True)
            Call MontaInsertErro(ex.Message)
        Finally
            ' Runs on every path, including the early error return, so the wait cursor never stays
            ' on.
            Cursor.Current = Cursors.Default
        End Try
    End Function

#End Region

#Region "FUNCOES DOS GRIDS e Planilhas"

#Region "Datasets Tela Estoques, Tela Transferência e Produtos"

    ''' <summary>
    ''' Builds the lookup lists for the origin stock combo (cboEstoque) and the destination stock
    ''' combo (cboEstoqueDestino). Each list is a one-table DataSet with code and name columns. Its
    ''' first row is code "0", ESTOQUE CENTRAL, followed by the rows of Estoque Cadastro for the
    ''' store in ConfigLoja.
    ''' </summary>
    Private Function PreparaDatasetEstoques() As Boolean
        PreparaDatasetEstoques = False
        Try
            Dim Sql As String
            Dim DS_Estoque_Origem As DataSet
            Dim DS_Estoque_Destino As DataSet
            Dim i As Integer
            Dim j As Integer

            'Estoque Origem
            DataSet_Estoque = New DataSet
            DataTable_Estoque = New DataTable
            DataSet_Estoque.Tables.Clear()
            DataTable_Estoque.TableName = "Tabela"

            Call AdicionaColuna(DataTable_Estoque, "Código Estoque", 2)
            Call AdicionaColuna(DataTable_Estoque, "Nome Estoque", 2)

            DataSet_Estoque.Tables.Add(DataTable_Estoque)

            DS_Estoque_Origem = New DataSet
            Sql = "SELECT [Código Estoque], [Nome Estoque] FROM [Estoque Cadastro] WHERE Loja = " & ConfigLoja

            DS_Estoque_Origem = ComCLS.RetornaDataSet(ConexaoFuncoesDados, Sql, Config.TemWEB, True)

            ' The central stock is added before the rows from the query, so it is always item 0.
            ' Item 0 is what both combos select at the end.
            Call AdicionaItemListaEstoque(DataSet_Estoque, "0", "ESTOQUE CENTRAL")

            If DS_Estoque_Origem.Tables(0).Rows.Count > 0 Then
                For i = 0 To DS_Estoque_Origem.Tables(0).Rows.Count - 1
                    Call AdicionaItemListaEstoque(DataSet_Estoque, DS_Estoque_Origem.Tables(0).Rows(i).Item("Código Estoque"), DS_Estoque_Origem.Tables(0).Rows(i).Item("Nome Estoque"))
                Next
            End If

            Me.cboEstoque.Properties.DataSource = DataSet_Estoque.Tables(0)
            Me.cboEstoque.Properties.DisplayMember = "Nome Estoque"
            Me.cboEstoque.Properties.ValueMember = "Código Estoque"

            'Estoque Destino
            DataSet_Estoque_Destino = New DataSet
            DataTable_Estoque_Destino = New DataTable
            DataSet_Estoque_Destino.Tables.Clear()
            DataTable_Estoque_Destino.TableName = "Tabela"

            Call AdicionaColuna(DataTable_Estoque_Destino, "Código Estoque", 2)
            Call AdicionaColuna(DataTable_Estoque_Destino, "Nome Estoque", 2)

            DataSet_Estoque_Destino.Tables.Add(DataTable_Estoque_Destino)

            DS_Estoque_Destino = New DataSet
            Sql = "SELECT [Código Estoque], [Nome Estoque] FROM [Estoque Cadastro] WHERE Loja = " & ConfigLoja

            DS_Estoque_Destino = ComCLS.RetornaDataSet(ConexaoFuncoesDados, Sql, Config.TemWEB, True)

            Call AdicionaItemListaEstoque(DataSet_Estoque_Destino, "0", "ESTOQUE CENTRAL")

            If DS_Estoque_Origem.Tables(0).Rows.Count > 0 Then
                For j = 0 To DS_Estoque_Origem.Tables(0).Rows.Count - 1
                    Call AdicionaItemListaEstoque(DataSet_Estoque_Destino, DS_Estoque_Origem.Tables(0).Rows(j).Item("Código Estoque"), DS_Estoque_Origem.Tables(0).Rows(j).Item("Nome Estoque"))
                Next
            End If

            Me.cboEstoqueDestino.Properties.DataSource = DataSet_Estoque_Destino.Tables(0)
            Me.cboEstoqueDestino.Properties.DisplayMember = "Nome Estoque"
            Me.cboEstoqueDestino.Properties.ValueMember = "Código Estoque"

            ' Both combos start on ESTOQUE CENTRAL, the row added first to each list.
            Me.cboEstoque.ItemIndex = 0
            Me.cboEstoqueDestino.ItemIndex = 0
            PreparaDatasetEstoques = True

        Catch ex As System.Exception
            MontaMsgErro(ex.Message, True)
            Call MontaInsertErro(ex.Message)
        End Try
    End Function

    'ADICIONA COLUNA TABELA
    Private Function AdicionaColuna(ByVal DTable As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AdicionaColuna = False
        Try
            Dim DColuna As New DataColumn
            DColuna.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    DColuna.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    DColuna.DataType = System.Type.GetType("System.String")
                Case 3
                    DColuna.DataType = System.Type.GetType("System.DateTime")
            End Select
            DTable.Columns.Add(DColuna)
            AdicionaColuna = True
        Catch ex As System.Exception
            MontaMsgErro(ex.Message, True)
            Call MontaInsertErro(ex.Message)
        End Try
    End Function

    'ADICIONA ITEM NA LISTA DE ESTOQUES
    Private Function AdicionaItemListaEstoque(ByVal DS As DataSet, ByVal CodigoEstoque As String, ByVal NomeEstoque As String) As Boolean
        AdicionaItemListaEstoque = False
        Try
            ItemDataRow = DS.Tables(0).NewRow()
            ItemDataRow("Código Estoque") = CodigoEstoque
            ItemDataRow("Nome Estoque") = NomeEstoque
            DS.Tables(0).Rows.Add(ItemDataRow)
            AdicionaItemListaEstoque = True
        Catch ex As System.Exception
            MontaMsgErro(ex.Message, True)
            Call MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one product row to the transfer list. When the grid is empty, it first recreates
    ''' DataSet_Transferencia with eight columns. It rejects a product whose code matches a code
    ''' already shown in the grid, then stores the per-unit cost and line value and locks both stock
    ''' combos.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal GrupoProduto As String, _
                                       ByVal SubgrupoProduto As String, ByVal PrecoCompra As String, ByVal UnidadeCompra As String, _
                                       ByVal UnidadeVenda As String, ByVal QuantidadeTransferencia As String, ByVal Fator As String) As Boolean
        AdicionaItemLista = False
        Try

            If Me.GridView2.DataRowCount = 0 Then
                DataSet_Transferencia = New DataSet
                DataTable_Transferencia = New DataTable
                DataSet_Transferencia.Tables.Clear()
                DataTable_Transferencia.TableName = "Tabela"

                Call AdicionaColuna(DataTable_Transferencia, "Código Produto", 2)
                Call AdicionaColuna(DataTable_Transferencia, "Nome Produto", 2)
                Call AdicionaColuna(DataTable_Transferencia, "Unidade Venda", 2)
                Call AdicionaColuna(DataTable_Transferencia, "Preço Compra", 1)
                Call AdicionaColuna(DataTable_Transferencia, "Quantidade Transferência", 1)
                Call AdicionaColuna(DataTable_Transferencia, "Grupo", 2)
                Call AdicionaColuna(DataTable_Transferencia, "Subgrupo", 2)
                Call AdicionaColuna(DataTable_Transferencia, "Valor", 1)

                DataSet_Transferencia.Tables.Add(DataTable_Transferencia)
            End If

            'Procura Produto Repetido
            If Me.GridView2.DataRowCount > 0 Then
                For i As Integer = 0 To GridView2.DataRowCount - 1
                    ' The row's display text is compared with the typed code after it is converted
                    ' by CDblMister.
                    If Me.GridView2.GetRowCellDisplayText(i, "Código Produto") = Util.Conversoes.Converters.CDblMister(CodigoProduto) Then
                        Call MontaMsgBox("Este produto já está na lista!", 2, Config.paf_nome)
                        Call LimpaeFoco(txtCodigoProduto, True)
                        Exit Function
                    End If
                Next i
            End If

            ItemDataRow = DataSet_Transferencia.Tables(0).NewRow()
            ItemDataRow("Código Produto") = CodigoProduto
            ItemDataRow("Nome Produto") = NomeProduto
            ItemDataRow("Unidade Venda") = UnidadeVenda
            ItemDataRow("Quantidade Transferência") = QuantidadeTransferencia
            ' The purchase price is given per purchase unit, so dividing by Fator gives the price
            ' per sale unit. For example, price 12.00 with factor 6 stores 2.00.
            ItemDataRow("Preço Compra") = FormataPreco(CDblMister(PrecoCompra) / CDblMister(Fator))
            ' Valor is price × quantity ÷ factor. For example, price 12.00, quantity 3 and factor
            ' 6 give 12 × 3 ÷ 6 = 6.00, which matches the stored unit price of 2.00 times 3.
            ItemDataRow("Valor") = FormataPreco(Util.Conversoes.Converters.CDblMister(PrecoCompra) * Util.Conversoes.Converters.CDblMister(QuantidadeTransferencia) / CDblMister(Fator))
            ItemDataRow("Grupo") = GrupoProduto
            ItemDataRow("Subgrupo") = SubgrupoProduto

            DataSet_Transferencia.Tables(0).Rows.Add(ItemDataRow)

            ' Once at least one product is listed, the origin and destination stocks can no longer
            ' be changed. RemoveItem calls LiberaCampos when the list becomes empty again.
            Me.cboEstoque.Enabled = False
            Me.cboEstoqueDestino.Enabled = False

            Call LimpaeFoco(Me.txtCodigoProduto, True)

            AdicionaItemLista = True

        Catch ex As System.Exception
            MontaMsgErro(ex.Message, True)
            Call MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Passes an empty row argument, which makes RemoveItem ask for confirmation and delete the
    ''' focused row.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call RemoveItem("")
        Catch ex As System.Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' An empty Linha means "the focused row, after the user confirms". Any other value is parsed
    ''' with CInt and deleted without asking. Returns False when the grid is empty or the user
    ''' answers No.
    ''' </summary>
    Private Function RemoveItem(ByVal Linha As String) As Boolean
        RemoveItem = False
        Try
            If Me.GridView2.DataRowCount = 0 Then
                RemoveItem = False
                Exit Function
            End If

            If Linha = "" Then
                ' 7 is the Visual Basic value of MsgBoxResult.No.
                If MontaMsgBox("Deseja remover o item selecionado?", 5, Config.paf_nome) = 7 Then
                    RemoveItem = False
                    Exit Function
                End If
                Me.GridView2.DeleteRow(Me.GridView2.FocusedRowHandle)
            Else
                Me.GridView2.DeleteRow(CInt(Linha))
            End If

            ' When the last row is removed, LiberaCampos runs, the same call LimpaCampos makes for
            ' a fresh screen.
            If Me.GridView2.DataRowCount = 0 Then
                Call LiberaCampos()
            End If

            RemoveItem = True

        Catch ex As System.Exception
            MontaMsgErro(ex.Message, True)
            Call MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Tela de Transferência"

    ''' <summary>
    ''' Recomputes one row's Valor as quantity × purchase price, read from the cells' display text.
    ''' For example, 3 × 2.00 = 6.00. Errors are ignored.
    ''' </summary>
    Private Sub CalculaLinha(ByVal Linha As Integer)
        Try
            Me.GridView2.SetRowCellValue(Linha, "Valor", Util.Conversoes.Converters.CDblMister(Me.GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência")) * Util.Conversoes.Converters.CDblMister(Me.GridView2.GetRowCellDisplayText(Linha, "Preço Compra")))
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' For each grid row, it first stores Diferença as Quantidade Atual minus Quantidade Contada.
    ''' It then computes Valor from that new Diferença, so the two steps must stay in this order.
    ''' For example, 10 − 7 = 3, and at a price of 2.00 the value is 6.00. Returns False when the
    ''' grid is empty.
    ''' </summary>
    Private Function RecalculaLinhasLojas(ByVal LojaEscolhida As String, ByVal ColunaFornecedor As String) As Boolean
        RecalculaLinhasLojas = False
        Try
            If Me.GridView2.DataRowCount = 0 Then
                RecalculaLinhasLojas = False
                Exit Function
            End If

            Dim ValorTotal As Decimal = 0
            Dim Linha As Integer

            For Linha = 0 To Me.GridView2.DataRowCount - 1
                Me.GridView2.SetRowCellValue(Linha, "Diferença", Util.Conversoes.Converters.CDblMister(Me.GridView2.GetRowCellDisplayText(Linha, "Quantidade Atual")) - _
                                             Util.Conversoes.Converters.CDblMister(Me.GridView2.GetRowCellDisplayText(Linha, "Quantidade Contada")))
                Me.GridView2.SetRowCellValue(Linha, "Valor", Util.Conversoes.Converters.CDblMister(Me.GridView2.GetRowCellDisplayText(Linha, "Diferença")) * _
                                             Util.Conversoes.Converters.CDblMister(Me.GridView2.GetRowCellDisplayText(Linha, "Preço Compra")))
            Next Linha

            RecalculaLinhasLojas = True
        Catch ex As System.Exception
            MontaMsgErro(ex.Message, True)
            Call MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Forces the grid's row, group and total summaries to recalculate after cell values change in
    ''' code.
    ''' </summary>
    Private Sub AtualizaTotaisGrade()
        Try
            Me.GridView2.UpdateSummary()
            Me.GridView2.UpdateGroupSummary()
            Me.GridView2.UpdateTotalSummary()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.LostFocus
        Try
            If Me.GridView2.DataRowCount = 0 Then
                Exit Sub
            End If
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves Enter unhandled, so the key passes on to the grid and form as usual.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = False
                Exit Sub
            End If

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub GridView2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridView2.KeyPress
        Try
        Catch ex As System.Exception
        End Try
    End Sub

#End Region

#End Region

#Region "FUNCOES COMUNS"

    ''' <summary>
    ''' Runs the given SQL through InserirAtualizaRegistro on ConexaoFuncoesDados, using the TemWEB
    ''' setting. Returns True only when that call reports success and no exception occurs.
    ''' </summary>
    Private Function InserirRegistro(ByVal Sqlinsert As String) As Boolean
        InserirRegistro = False
        Try
            'Fazendo Insert do Registro no Banco de Dados
            If Not InserirAtualizaRegistro(ConexaoFuncoesDados, Sqlinsert, Config.TemWEB) Then
                InserirRegistro = False
                Exit Function
            End If

            InserirRegistro = True
        Catch ex As System.Exception
            MontaMsgErro(ex.Message, True)
            Call MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves the transfer in a fixed order: list has items, required fields, accounts-payable
    ''' fields, user confirmation, SPED inventory check, new transfer code, then GravaTransferencia.
    ''' Any failed step returns False, and the steps after it do not run.
    ''' </summary>
    Private Function VerificaInsertUpdate(ByVal Exibir As Boolean) As Boolean
        VerificaInsertUpdate = False
        Try
            'Antes de Inserir ou atualizar testar os campos - Verificar se existe algo inserido no Grid
            If Not VerificaTemDados() Then
                VerificaInsertUpdate = False
                Exit Function
            End If

            If Not VerificaCamposObrigatorio() Then
                VerificaInsertUpdate = False
                Exit Function
            End If

            ' The accounts-payable fields are checked only when their group is visible. PageLoad
            ' makes that group visible when the multi-store accounts-payable option is on.
            If gbContasPagar.Visible = True Then
                If Not VerificaCamposObrigatorio_2() Then
                    VerificaInsertUpdate = False
                    Exit Function
                End If
            End If

            If MsgBox("Confirma a gravação desta transferência?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                VerificaInsertUpdate = False
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            ' The transfer code is generated only after every check and the user's confirmation
            ' have passed. Cancelling the confirmation therefore never requests a code.
            Call VerificaInventarioSPED()

            'Gerar Codigo Transferencia
            If Not GeraCodigoTransferencia() Then
                VerificaInsertUpdate = False
                Exit Function
            End If

            If Not GravaTransferencia(Exibir) Then
                VerificaInsertUpdate = False
                Exit Function
            End If

            VerificaInsertUpdate = True

        Catch ex As System.Exception
        Finally
            ' Restores the normal cursor on every exit, including the early returns that follow
            ' the wait cursor.
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

End Class
