' Builds the rows of a price quotation grid, either one product at a time or from a query that
' loads many products at once, and lets the user filter the grid by supplier. AdicionaCodigo hands
' a single product to AdicionaItemLista, which creates the table schema when the grid is empty,
' rejects duplicates and works out how much to buy per store. Filtrar either validates and adds
' the typed product, or replaces the whole quotation with query results and adjusts each row's
' per-store shortages. These steps share DataSet_Cotacao, DataTable_Cotacao, ItemDataRow and the
' store selection strings, and GridView2 reads the same table once GridControl1 is bound to it.
Imports Util.Conversoes
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Adds the typed product to the quotation. With an empty grid, the item call builds a new
    ''' table and it is bound to GridControl1 afterwards. With rows already present, the row goes
    ''' into the table the grid is already bound to, so the grid is not rebound.
    ''' </summary>
    Private Sub AdicionaCodigo()
        Try
            If GridView2.DataRowCount = 0 Then
                ' A fresh DataSet is created here so that the table made by the add call is
                ' Tables(0), the table bound below.
                DataSet_Cotacao = New DataSet
                If blnCotacaoSimples = False Then
                    AdicionaItemLista(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, txtUnidadeCompra.Text)
                Else
                    AdicionaItemListaSimples(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, txtUnidadeCompra.Text)
                End If
                ' Binding happens only for the first item; later items show up through this same
                ' bound table.
                GridControl1.DataSource = DataSet_Cotacao.Tables(0)
                ' The store selection is disabled only in the store-aware mode, once the table has
                ' "Loja" columns for the checked stores.
                If blnCotacaoSimples = False Then LojasDesabled()
                AtualizaDatasetFornecedores()
            Else
                If blnCotacaoSimples = False Then
                    AdicionaItemLista(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, txtUnidadeCompra.Text)
                    LojasDesabled()
                Else
                    AdicionaItemListaSimples(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, txtUnidadeCompra.Text)
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' With a product code typed, this checks the product in every checked store and adds it as one
    ''' row. With no code, it replaces the whole quotation with the result of a stock query.
    ''' </summary>
    Private Sub Filtrar()
        Try
            ' A closed quotation is rejected before any other check runs.
            If chkEncerrada.Checked = True Then
                MontaMsgBox("Esta cotação já foi encerrada e não pode ser atualizada!", 1, Config.paf_nome)
                Exit Sub
            End If
            If Not VerificaLojaSelecionada() Then Exit Sub
            If blnCotacaoSimples = True Then
                ' A value that converts to zero counts as not filled in, so a blank or non-numeric
                ' quantity is caught here.
                If CDbl2(txtQtdeCompra.Text) = 0 Then
                    MsgBox("Informe a quantidade de compra!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    txtQtdeCompra.Focus()
                    Exit Sub
                End If
                If CDbl2(txtPrecoForn.Text) = 0 Then
                    MsgBox("Informe o preço do produto!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    txtPrecoForn.Focus()
                    Exit Sub
                End If
                If Not IsDate(txtDataPrazo.Text) Then
                    MsgBox("Informe a data de entrega!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    txtDataPrazo.Focus()
                    Exit Sub
                End If
            End If
            If txtCodigoProduto.Text <> "" Then
                If txtNomeProduto.Text <> "" Then
                    ' Each checked store must pass ProcuraProdutoLojas. The first failure clears
                    ' the inputs and stops, so no row is added.
                    For i As Integer = 0 To GridView5.DataRowCount - 1 Step 1
                        If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                            If ProcuraProdutoLojas(txtCodigoProduto.Text, GridView5.GetRowCellDisplayText(i, "Código Loja"), False) = False Then
                                LimpaTextos()
                                Exit Sub
                            End If
                        End If
                    Next
                    AdicionaCodigo()
                Else
                    MsgBox("Selecione o produto primeiro...", MsgBoxStyle.Information, Config.paf_nome)
                    Exit Sub
                End If
            Else
                If GridView2.DataRowCount > 0 Then
                    ' Loading a new list discards the rows already in the grid, so the user is
                    ' asked first.
                    If MontaMsgBox("Existe uma cotação aberta, deseja cancelar e carregar esta nova?", 5, Config.paf_nome) = vbNo Then Exit Sub
                End If
                Dim SQl As String
                Dim strSelecao As String
                ' With the store box hidden, the query covers only the configured store. Otherwise
                ' it adds up the checked stores.
                If GBoxLojas.Visible = False Then
                    ' Sugestão is minimum minus (stock / divisor + Encomendado). Example: minimum
                    ' 10, stock 24, divisor 6 and Encomendado 2 give 10 - (4 + 2) = 4. A NULL
                    ' Encomendado counts as 0.
                    SQl &= "SELECT [Código Produto], [Nome Produto], Grupo, Subgrupo, [Quantidade Estoque] / [Dividido por] AS Quantidade, COALESCE (Encomendado, 0) "
                    SQl &= " AS Encomendado, COALESCE ([Quantidade Mínima] - (([Quantidade Estoque] / [Dividido por]) + COALESCE (Encomendado, 0)), 0) AS Sugestão, [Unidade Compra], "
                    SQl &= " [Preço Compra], COALESCE ([Fornecedor 1],0) 'Fornecedor1', COALESCE ([Fornecedor 2],0) 'Fornecedor2', COALESCE ([Fornecedor 3],0) 'Fornecedor3', COALESCE ([Fornecedor 4],0) 'Fornecedor4', [Fornecedor 4] 'Fornecedor', COALESCE ([Valor Compra],0) 'Valor', [Prazo Entrega] 'Entrega', [Condição Pagamento] 'Pagamento'"
                    SQl &= " FROM Estoque"
                    If txtFornecedor.Text <> "" Then SQl &= " INNER JOIN [EstoqueFornecedores] ON [EstoqueFornecedores].[CodigoProduto_FK] = Estoque.[Código Produto] "
                    ' Index 0 lists only products below their minimum. Any other index lists every
                    ' product.
                    If cbTipoListagem.SelectedIndex = 0 Then
                        ' A NULL Encomendado counts as 0 in the "below minimum" listing.
                        SQl &= " WHERE ([Quantidade Mínima] - (([Quantidade Estoque] / [Dividido por]) + COALESCE (Encomendado, 0)) > 0)"
                    Else
                        SQl &= " WHERE ([Código Produto] IS NOT NULL)"
                    End If
                    If txtGrupo.Text <> "" Then SQl &= "AND Grupo= " & Formata_Texto_Dados(txtGrupo.Text)
                    If txtSubgrupo.Text <> "" Then SQl &= " AND Subgrupo= " & Formata_Texto_Dados(txtSubgrupo.Text)
                    If txtFornecedor.Text <> "" Then SQl &= " AND [EstoqueFornecedores].[CodigoFornecedor_FK] = (SELECT [Código Fornecedor] FROM [Fornecedores] WHERE [Nome Fornecedor] = " & Formata_Texto_Dados(txtFornecedor.Text) & ")"
                    ' Only rows of the configured store are read, and composite products are left
                    ' out.
                    SQl &= " AND Loja = " & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
                    SQl &= " AND [Produto Composto] = 0 "
                Else
                    ' Builds an OR list of the checked store codes. For example, stores 1 and 3
                    ' give "(E.Loja =1 or E.Loja =3)".
                    SelecaoLojasC = ""
                    SelecaoLojas = ""
                    For i As Integer = 0 To GridView5.DataRowCount - 1 Step 1
                        If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                            If SelecaoLojasC = "" Then
                                SelecaoLojasC = "(E.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            Else
                                SelecaoLojasC &= " or E.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            End If
                            ' For each checked store, this adds a column named "Loja" plus the
                            ' store code, holding that store's summed minimum minus its summed
                            ' stock. The trailing comma lets the Sugestão expression follow in the
                            ' select list.
                            strSelecao &= "(Select Sum([Quantidade Mínima]) From estoque Where [Código Produto]=E.[Código Produto] and Loja=" & GridView5.GetRowCellDisplayText(i, "Código Loja") _
                                & " ) - (Select Sum([Quantidade Estoque]/[Dividido por]) From estoque Where [Código Produto]=E.[Código Produto] and Loja=" & GridView5.GetRowCellDisplayText(i, "Código Loja") & " ) 'Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja") & "',"
                        End If
                    Next
                    ' No checked store leaves the OR list empty and the query could not be built,
                    ' so it stops here.
                    If SelecaoLojasC = "" Then
                        MontaMsgBox("Escolha alguma loja!", 2, Config.paf_nome)
                        GridControlLojas.Focus()
                        Exit Sub
                    End If
                    SelecaoLojasC &= ")"
                    ' Replace drops every "E." so the list fits subqueries on estoque that have no
                    ' alias. The example above becomes "(Loja =1 or Loja =3)".
                    SelecaoLojas = Replace(SelecaoLojasC, "E.", "", 1)
                    SQl &= ""
                    SQl &= "SELECT E.[Código Produto], E.[Nome Produto],"
                    ' The purchase price always comes from the configured store's row, whichever
                    ' stores are checked.
                    SQl &= "E.Grupo, E.Subgrupo, E.[Unidade Compra], (SELECT [Preço Compra] FROM [Estoque] WHERE [Código Produto] = E.[Código Produto] AND (Loja = " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & ")) 'Preço Compra',"
                    SQl &= "COALESCE(E.[Fornecedor 1],0) 'Fornecedor1',COALESCE (E.[Fornecedor 2],0) 'Fornecedor2',COALESCE (E.[Fornecedor 3],0) 'Fornecedor3',COALESCE (E.[Fornecedor 4],0) 'Fornecedor4',E.[Fornecedor 4] 'Fornecedor',COALESCE (E.[Valor Compra],0) 'Valor',E.[Prazo Entrega] 'Entrega',E.[Condição Pagamento] 'Pagamento',"
                    SQl &= "(Select Sum([Quantidade Estoque]/[Dividido por]) From estoque Where [Código Produto]=E.[Código Produto] and " & SelecaoLojas & ") 'Estoque', "
                    ' Sugestão is the total minimum minus the total stock over the checked stores.
                    ' Example: store 1 has min 10 and stock 4 (Loja1 = 6), store 3 has min 2 and
                    ' stock 5 (Loja3 = -3), so Sugestão is 12 - 9 = 3.
                    SQl &= strSelecao & "(Select Sum([Quantidade Mínima]) From estoque Where [Código Produto]=E.[Código Produto] and " & SelecaoLojas & " ) - (Select Sum([Quantidade Estoque]/[Dividido por]) From estoque Where [Código Produto]=E.[Código Produto] and " & SelecaoLojas & " ) 'Sugestão'"
                    SQl &= " FROM Estoque E "
                    If txtFornecedor.Text <> "" Then SQl &= " INNER JOIN [EstoqueFornecedores] ON [EstoqueFornecedores].[CodigoProduto_FK] = E.[Código Produto] "
                    If cbTipoListagem.SelectedIndex = 0 Then
                        ' This filter tests each store row's own minimum against its stock before
                        ' grouping.
                        SQl &= " WHERE E.[Quantidade Mínima] - (E.[Quantidade Estoque]/E.[Dividido por])>0 "
                    Else
                        SQl &= " WHERE (E.[Código Produto] IS NOT NULL) "
                    End If
                    SQl &= "AND " & SelecaoLojasC & " AND E.[Produto Composto] = 0 "
                    If txtGrupo.Text <> "" Then SQl &= " AND E.Grupo= " & Formata_Texto_Dados(txtGrupo.Text)
                    If txtSubgrupo.Text <> "" Then SQl &= " AND E.Subgrupo= " & Formata_Texto_Dados(txtSubgrupo.Text)
                    If txtFornecedor.Text <> "" Then SQl &= " AND [EstoqueFornecedores].[CodigoFornecedor_FK] = (SELECT [Código Fornecedor] FROM [Fornecedores] WHERE [Nome Fornecedor] = " & Formata_Texto_Dados(txtFornecedor.Text) & ")"
                    ' Grouping folds the per-store rows into one per product. Rows whose supplier,
                    ' value, delivery or payment columns differ end up as separate groups.
                    SQl &= " GROUP BY"
                    SQl &= " E.[Código Produto], E.[Nome Produto], E.Grupo, E.Subgrupo,E.[Unidade Compra],"
                    SQl &= " E.[Fornecedor 1],E.[Fornecedor 2],E.[Fornecedor 3],E.[Fornecedor 4],E.[Fornecedor 4],E.[Valor Compra],E.[Prazo Entrega],E.[Condição Pagamento]"
                End If
                ' The grid is unbound before its data is replaced. If a check below fails, it
                ' stays unbound.
                GridControl1.DataSource = Nothing
                DataSet_Cotacao = New DataSet
                DataSet_Cotacao = ComCLS.RetornaDataSet(Config.ConexaoDados, SQl, Config.TemWEB, True)
                ' Every returned product is checked against every checked store, with True as the
                ' flag. The first failure clears the inputs and stops.
                For i As Integer = 0 To DataSet_Cotacao.Tables(0).Rows.Count - 1 Step 1
                    For a As Integer = 0 To GridView5.DataRowCount - 1 Step 1
                        If GridView5.GetRowCellDisplayText(a, "Marcar") = "Checked" Then
                            If ProcuraProdutoLojas(CStr(DataSet_Cotacao.Tables(0).Rows(i)("Código Produto")), GridView5.GetRowCellDisplayText(a, "Código Loja"), True) = False Then
                                LimpaTextos()
                                Exit Sub
                            End If
                        End If
                    Next
                Next
                ' A negative store value is a surplus. It is added back into Sugestão and the
                ' store value is set to zero, so a surplus store no longer reduces the total.
                ' Continuing the example, Loja3 = -3 makes Sugestão 3 + 3 = 6 and Loja3 = 0.
                For ll As Integer = 0 To GridView5.DataRowCount - 1 Step 1
                    If GBoxLojas.Visible = True AndAlso GridView5.GetRowCellDisplayText(ll, "Marcar") = "Checked" Then
                        For i As Integer = 0 To DataSet_Cotacao.Tables(0).Rows.Count - 1 Step 1
                            ' These "Loja" columns exist only in the multi-store query, which is
                            ' why the GBoxLojas check above guards this loop.
                            If DataSet_Cotacao.Tables(0).Rows(i)("Loja" & GridView5.GetRowCellDisplayText(ll, "Código Loja")) < 0 Then
                                DataSet_Cotacao.Tables(0).Rows(i)("Sugestão") += -DataSet_Cotacao.Tables(0).Rows(i)("Loja" & GridView5.GetRowCellDisplayText(ll, "Código Loja"))
                                DataSet_Cotacao.Tables(0).Rows(i)("Loja" & GridView5.GetRowCellDisplayText(ll, "Código Loja")) = 0
                            End If
                        Next
                    End If
                Next
                GridControl1.DataSource = DataSet_Cotacao.Tables(0)
                AtualizaDatasetFornecedores()
                ' An empty result only shows a message. Otherwise the store selection is locked
                ' and the inputs are cleared.
                If GridView2.DataRowCount = 0 Then
                    MontaMsgBox("Nenhum registro foi encontrado!", 1, Config.paf_nome)
                Else
                    LojasDesabled()
                    LimpaTextos()
                End If
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Filtrar handles its own errors. The empty Catch ignores anything else.
    ''' </summary>
    Private Sub StiButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiButton2.Click
        Try
            Filtrar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Filters the Fornecedor column by the value selected in cbFornecedor1, with the combo
            ' text shown as the filter caption. DataRowCount then counts only the rows that pass
            ' the filter.
            GridView2.Columns("Fornecedor").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.Value, Nothing, String.Format("[Fornecedor]={0}", cbFornecedor1.SelectedValue), String.Format("[Fornecedor]='{0}'", cbFornecedor1.Text))
            MsgBox("Itens: " & GridView2.DataRowCount)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a column to DataTable_Cotacao: type 1 is Decimal, 2 is String, 3 is DateTime, and any
    ''' other code keeps the DataColumn default type. An error such as a duplicate name returns
    ''' False with no message, and the callers here ignore the result.
    ''' </summary>
    Private Function AdicionaColuna(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AdicionaColuna = False
        Try
            Dim ColunasPre As New Data.DataColumn
            ColunasPre.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    ColunasPre.DataType = Type.GetType("System.Decimal")
                Case 2
                    ColunasPre.DataType = Type.GetType("System.String")
                Case 3
                    ColunasPre.DataType = Type.GetType("System.DateTime")
            End Select
            DataTable_Cotacao.Columns.Add(ColunasPre)
            AdicionaColuna = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Adds one product row. It builds the schema on the first item, rejects a product already
    ''' listed, and queries each store's shortage. Positive shortages are added up into Sugestão. It
    ''' returns False when a lookup fails or the product is a duplicate.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal GrupoProduto As String, ByVal SubgrupoProduto As String, ByVal PrecoCompra As String, ByVal UnidadeCompra As String) As Boolean
        AdicionaItemLista = False
        Try
            Dim NLoja As String
            Dim SQL As String
            Dim Sugestao As Double
            ' The schema is created only while the grid is empty. The "Loja" columns match the
            ' checked stores and use the same naming as Filtrar.
            If GridView2.DataRowCount = 0 Then
                Me.DataSet_Cotacao = New DataSet()
                Me.DataTable_Cotacao = New DataTable()
                DataSet_Cotacao.Tables.Clear()
                DataTable_Cotacao.TableName = "Tabela"
                AdicionaColuna("Código Produto", 2)
                AdicionaColuna("Nome Produto", 2)
                AdicionaColuna("Unidade Compra", 2)
                AdicionaColuna("Preço Compra", 1)
                If GBoxLojas.Visible = True Then
                    For i As Integer = 0 To GridView5.DataRowCount - 1 Step 1
                        If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                            NLoja = "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            AdicionaColuna(NLoja, 1)
                        End If
                    Next
                End If
                AdicionaColuna("Sugestão", 1)
                AdicionaColuna("Fornecedor", 1)
                AdicionaColuna("Fornecedor1", 1)
                AdicionaColuna("Fornecedor2", 1)
                AdicionaColuna("Fornecedor3", 1)
                AdicionaColuna("Fornecedor4", 1)
                AdicionaColuna("Pagamento", 2)
                AdicionaColuna("Entrega", 3)
                AdicionaColuna("Grupo", 2)
                AdicionaColuna("Subgrupo", 2)
                AdicionaColuna("Valor", 1)
                DataSet_Cotacao.Tables.Add(DataTable_Cotacao)
            End If
            If GridView2.DataRowCount > 0 Then
                For i As Integer = 0 To GridView2.DataRowCount - 1 Step 1
                    ' Codes are compared as numbers, so "007" and "7" count as the same product.
                    If CDbl(GridView2.GetRowCellDisplayText(i, "Código Produto")) = Converters.CDblMister(CodigoProduto) Then
                        MontaMsgBox("Este produto já está na lista!", 2, Config.paf_nome)
                        LimpaTextos()
                        Exit Function
                    End If
                Next
            End If
            'pegar a loja selecionada para fazer as verificações
            ItemDataRow = DataSet_Cotacao.Tables(0).NewRow()
            ItemDataRow("Código Produto") = CodigoProduto
            ItemDataRow("Nome Produto") = NomeProduto
            ItemDataRow("Unidade Compra") = UnidadeCompra
            ItemDataRow("Preço Compra") = PrecoCompra
            ' Sugestao is a Double, so fractional needs are summed without rounding.
            Sugestao = 0
            If GBoxLojas.Visible = True Then
                For i As Integer = 0 To GridView5.DataRowCount - 1 Step 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        NLoja = "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        ' This query returns one store's minimum minus stock, and ProcuraCampos1
                        ' places it in ComCLS.Retorno1. A failed lookup returns False before the
                        ' row is added.
                        SQL = "Select [Código Produto], [Quantidade Mínima] - ([Quantidade Estoque]/[Dividido por]) '" & NLoja & "' From Estoque Where [Código Produto] = " & Formata_Numerico_Dados(CodigoProduto) & " AND Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        If ComCLS.ProcuraCampos1(NLoja, Config.ConexaoDados, SQL, Config.TemWEB) = False Then Return False
                        ' Only a positive shortage is stored and added up, and anything else is
                        ' shown as 0. Example: shortages 5 and -2 give columns 5 and 0, and
                        ' Sugestão 5.
                        If CDbl(ComCLS.Retorno1) > 0 Then
                            Sugestao += CDblMister(ComCLS.Retorno1)
                            ItemDataRow(NLoja) = CDblMister(ComCLS.Retorno1)
                        Else
                            ItemDataRow(NLoja) = 0
                        End If
                    End If
                Next
            Else
                ' Without store columns, only the configured store's shortage feeds Sugestão, and
                ' no "Loja" column is written.
                NLoja = "Loja" & ConfigLoja
                SQL = "Select [Código Produto], [Quantidade Mínima] - ([Quantidade Estoque]/[Dividido por]) '" & NLoja & "' From Estoque Where [Código Produto] = " & Formata_Numerico_Dados(CodigoProduto) & " AND Loja = " & ConfigLoja
                If ComCLS.ProcuraCampos1(NLoja, Config.ConexaoDados, SQL, Config.TemWEB) = False Then Return False
                If CDbl(ComCLS.Retorno1) > 0 Then
                    Sugestao += CDblMister(ComCLS.Retorno1)
                End If
            End If
            NLoja = "Sugestão"
            ItemDataRow(NLoja) = CDblMister(Sugestao)
            ' Supplier and value start at zero. Entrega gets DBNull because it is a DateTime
            ' column with no date yet.
            ItemDataRow("Fornecedor") = 0
            ItemDataRow("Fornecedor1") = 0
            ItemDataRow("Fornecedor2") = 0
            ItemDataRow("Fornecedor3") = 0
            ItemDataRow("Fornecedor4") = 0
            ItemDataRow("Valor") = 0
            ItemDataRow("Pagamento") = ""
            ItemDataRow("Entrega") = System.DBNull.Value
            ItemDataRow("Grupo") = GrupoProduto
            ItemDataRow("Subgrupo") = SubgrupoProduto
            ' The row goes into the table that GridControl1 shows once it is bound, and the inputs
            ' are cleared only after the add succeeds.
            DataSet_Cotacao.Tables(0).Rows.Add(ItemDataRow)
            AdicionaItemLista = True
            LimpaTextos()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
End Class
