' Builds the product list for a purchase quotation and binds it to GridControl1 through the shared
' DataSet_Cotacao. Filtrar either adds one typed product code or queries Estoque, for the
' configured store alone or for the stores marked in GridView5. In multi-store mode it adds one
' "Loja"+code deficit column per marked store and a Sugestão total. AdicionaItemLista builds
' DataTable_Cotacao column by column through AdicionaColuna when the grid is empty, then appends
' one product row with the same column names. The supplier section fills a combo and shows its
' grid column, then calls AtualizaDatasetFornecedores, as Filtrar does after loading.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports System.Data.SqlClient
Imports TalraRel.FuncoesDados

Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

#Region "PESQUISA DOS ITENS DA COTACAO"

    ''' <summary>
    ''' Runs the guards in order: a closed quotation stops first, then the store check, then the
    ''' typed-code path. Only after these does the bulk query run, so a closed quotation is never
    ''' reloaded.
    ''' </summary>
    Private Sub Filtrar()
        ' AdicionaItemLista later appends its own suffix to this same routine name.
        UsarCLS.RotinaErro = "Filtrar"
        Dim SSQL1, SSQL3 As String
        Dim i, z, xId As Integer
        Try
            If chkEncerrada.Checked = True Then
                MontaMsgBox("Esta cotação já foi encerrada e não pode ser atualizada!", 1, UsarCLS.paf_nome)
                Exit Sub
            End If
            If VerificaLojaSelecionada() = False Then
                Exit Sub
            End If

            ' A typed product code takes its own path. It is looked up in every marked store, then
            ' added alone through AdicionaCodigo, and the bulk query below is never built.
            If txtCodigoProduto.Text <> "" Then
                'PROCURA O PRODUTO SOMENTE NAS LOJAS SELECIONADAS
                For i = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        ' If the lookup fails for any marked store, the entry fields are cleared
                        ' and nothing is added.
                        If ProcuraProdutoLojas(txtCodigoProduto.Text, GridView5.GetRowCellDisplayText(i, "Código Loja"), False) = False Then
                            LimpaTextos()
                            Exit Sub
                        End If
                    End If
                Next
                AdicionaCodigo()
                Exit Sub
            End If

            ' When the grid already holds rows, the user must confirm the replacement; a reply of
            ' 7 keeps the current list untouched.
            If GridView2.DataRowCount > 0 Then
                If CDbl(MontaMsgBox("Existe uma cotação aberta, deseja cancelar e carregar esta nova?", 5, UsarCLS.paf_nome)) = 7 Then
                    Exit Sub
                End If
            End If

            ' A hidden store box means single-store mode: every row comes from UsarCLS.ConfigLoja
            ' and no per-store columns are produced.
            If GBoxLojas.Visible = False Then
                SSQL1 += "SELECT [Código Produto], [Nome Produto], Grupo, Subgrupo, [Quantidade Estoque] / [Dividido por] AS Quantidade, COALESCE (Encomendado, 0) "
                ' Sugestão = minimum − (stock / divisor + on order). For example, minimum 20,
                ' stock 30 with Dividido por 3 gives 10, and with 4 on order the result is 20 − 14
                ' = 6.
                SSQL1 += " AS Encomendado, COALESCE ([Quantidade Mínima] - (([Quantidade Estoque] / [Dividido por]) + COALESCE (Encomendado, 0)), 0) AS Sugestão, [Unidade Compra], "
                SSQL1 += " [Preço Compra], COALESCE ([Fornecedor 1],0) 'Fornecedor1', COALESCE ([Fornecedor 2],0) 'Fornecedor2', COALESCE ([Fornecedor 3],0) 'Fornecedor3', COALESCE ([Fornecedor 4],0) 'Fornecedor4', [Fornecedor 4] 'Fornecedor', COALESCE ([Valor Compra],0) 'Valor', [Prazo Entrega] 'Entrega', [Condição Pagamento] 'Pagamento'"
                SSQL1 += " FROM Estoque"
                ' Index 0 lists only products whose suggestion is positive; any other index lists
                ' every product.
                If cbTipoListagem.SelectedIndex = 0 Then
                    SSQL1 += " WHERE ([Quantidade Mínima] - (([Quantidade Estoque] / [Dividido por]) + COALESCE (Encomendado, 0)) > 0)"
                Else
                    SSQL1 += " WHERE ([Código Produto] IS NOT NULL)"
                End If
                If txtGrupo.Text <> "" Then
                    ' No leading space is needed here because the text follows the closing
                    ' parenthesis of the WHERE clause.
                    SSQL1 += "AND Grupo= " + Formata_Texto_Dados(txtGrupo.Text)
                End If

                If txtSubgrupo.Text <> "" Then
                    SSQL1 += " AND Subgrupo= " + Formata_Texto_Dados(txtSubgrupo.Text)
                End If

                If txtFornecedor.Text <> "" Then
                    SSQL1 += " AND Fornecedor= " + Formata_Texto_Dados(txtFornecedor.Text)
                End If

                SSQL1 += " AND Loja = " + Formata_Numerico_Dados(UsarCLS.ConfigLoja)

            Else
                ' Multi-store mode: both selection strings are rebuilt from scratch from the
                ' marked rows of GridView5 on every run.
                SelecaoLojasC = ""
                SelecaoLojas = ""
                'VERIFICA QUAIS LOJAS FORAM SELECIONADAS
                For z = 0 To GridView5.DataRowCount - 1
                    ' For each marked store, SSQL3 gets a column named "Loja"+code holding that
                    ' store's summed minimum minus its summed stock in purchase units. The
                    ' trailing comma lets the column sit between 'Estoque' and 'Sugestão'.
                    If GridView5.GetRowCellDisplayText(z, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            ' With stores 1 and 3 marked, SelecaoLojasC ends as "(E.Loja =1 or
                            ' E.Loja =3)" once the closing parenthesis is added below.
                            SelecaoLojasC = "(E.Loja =" + GridView5.GetRowCellDisplayText(z, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC + " or E.Loja =" + GridView5.GetRowCellDisplayText(z, "Código Loja")
                        End If
                        'CRIA COLUNAS DO ESTOQUE DAS LOJAS SELECIONADAS
                        SSQL3 += "(Select Sum([Quantidade Mínima]) From estoque Where [Código Produto]=E.[Código Produto] and Loja=" + GridView5.GetRowCellDisplayText(z, "Código Loja") + " ) - (Select Sum([Quantidade Estoque]/[Dividido por]) From estoque Where [Código Produto]=E.[Código Produto] and Loja=" + GridView5.GetRowCellDisplayText(z, "Código Loja") + " ) 'Loja" + GridView5.GetRowCellDisplayText(z, "Código Loja") + "',"
                    End If
                Next

                ' With no store marked there is nothing to filter on, so the focus moves to the
                ' store grid and the routine stops.
                If SelecaoLojasC = "" Then
                    MontaMsgBox("Escolha alguma loja!", 2, UsarCLS.paf_nome)
                    Me.GridControlLojas.Focus()
                    Exit Sub
                End If

                SelecaoLojasC = SelecaoLojasC + ")"
                ' SelecaoLojas is the same condition without the alias. The correlated subqueries
                ' read Estoque unaliased, so they need this form.
                SelecaoLojas = Replace(SelecaoLojasC, "E.", "")
                SSQL1 += ""

                SSQL1 += "SELECT E.[Código Produto], E.[Nome Produto],"
                ' Purchase price is always taken from the configured store's row, whichever stores
                ' are selected.
                SSQL1 += "E.Grupo, E.Subgrupo, E.[Unidade Compra], (SELECT [Preço Compra] FROM [Estoque] WHERE [Código Produto] = E.[Código Produto] AND (Loja = " + crtNumero(UsarCLS.ConfigLoja) + ")) 'Preço Compra',"
                SSQL1 += "COALESCE(E.[Fornecedor 1],0) 'Fornecedor1',COALESCE (E.[Fornecedor 2],0) 'Fornecedor2',COALESCE (E.[Fornecedor 3],0) 'Fornecedor3',COALESCE (E.[Fornecedor 4],0) 'Fornecedor4',E.[Fornecedor 4] 'Fornecedor',COALESCE (E.[Valor Compra],0) 'Valor',E.[Prazo Entrega] 'Entrega',E.[Condição Pagamento] 'Pagamento',"
                ' Estoque is the stock, divided by its divisor, summed over all selected stores
                ' for the product.
                SSQL1 += "(Select Sum([Quantidade Estoque]/[Dividido por]) From estoque Where [Código Produto]=E.[Código Produto] and " + SelecaoLojas + ") 'Estoque', "
                SSQL1 += SSQL3
                ' The total suggestion is summed minimum minus summed stock over the selected
                ' stores; unlike the single-store branch, Encomendado is not included. For
                ' example, store 1 has min 10 and stock 4, store 3 has min 5 and stock 8: 15 − 12
                ' = 3.
                SSQL1 += "(Select Sum([Quantidade Mínima]) From estoque Where [Código Produto]=E.[Código Produto] and " + SelecaoLojas + " ) - (Select Sum([Quantidade Estoque]/[Dividido por]) From estoque Where [Código Produto]=E.[Código Produto] and " + SelecaoLojas + " ) 'Sugestão'"
                SSQL1 += " FROM Estoque E "

                If cbTipoListagem.SelectedIndex = 0 Then
                    ' With index 0, each store row must itself be below its minimum to be
                    ' included.
                    SSQL1 += " WHERE E.[Quantidade Mínima] - (E.[Quantidade Estoque]/E.[Dividido por])>0 "
                Else
                    SSQL1 += " WHERE (E.[Código Produto] IS NOT NULL) "
                End If

                ' Limits rows to the selected stores and leaves out composite products.
                SSQL1 += "AND " + SelecaoLojasC + " AND E.[Produto Composto] = 0 "

                If txtGrupo.Text <> "" Then
                    SSQL1 += " AND E.Grupo= " + Formata_Texto_Dados(txtGrupo.Text)
                End If

                If txtSubgrupo.Text <> "" Then
                    SSQL1 += " AND E.Subgrupo= " + Formata_Texto_Dados(txtSubgrupo.Text)
                End If

                If txtFornecedor.Text <> "" Then
                    SSQL1 += " AND E.Fornecedor= " + Formata_Texto_Dados(txtFornecedor.Text)
                End If


                ' Grouping folds the per-store rows of one product into a single line. Products
                ' whose supplier, value or term columns differ between stores still produce one
                ' line per distinct combination.
                SSQL1 += " GROUP BY"
                SSQL1 += " E.[Código Produto], E.[Nome Produto], E.Grupo, E.Subgrupo,E.[Unidade Compra],"
                SSQL1 += " E.[Fornecedor 1],E.[Fornecedor 2],E.[Fornecedor 3],E.[Fornecedor 4],E.[Fornecedor 4],E.[Valor Compra],E.[Prazo Entrega],E.[Condição Pagamento]"
            End If


            ' The grid is unbound before the dataset is replaced.
            Me.GridControl1.DataSource = Nothing
            'ITENS DA LISTA
            Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", SSQL1)
            DataSet_Cotacao = New DataSet
            ' The DataSet created on the line above is discarded; RetornaDataSet's result becomes
            ' the shared DataSet_Cotacao.
            DataSet_Cotacao = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SSQL1, UsarCLS.TemWEB)

            'MARCA NA BASE DO DATASET, PARA onde irá para que loja o produto
            For xId = 0 To DataSet_Cotacao.Tables(0).Rows.Count - 1
                ' Each result row is checked against each marked store. Any failure clears the
                ' fields and leaves before the grid is rebound, so GridControl1 stays empty.
                For z = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(z, "Marcar") = "Checked" Then
                        If ProcuraProdutoLojas(DataSet_Cotacao.Tables(0).Rows(xId)("Código Produto"), GridView5.GetRowCellDisplayText(z, "Código Loja"), True) = False Then
                            LimpaTextos()
                            Exit Sub
                        End If
                    End If
                Next
            Next
            'VERIFICA QUAIS LOJAS FORAM SELECIONADAS
            For z = 0 To GridView5.DataRowCount - 1
                ' Runs only in multi-store mode, the only mode where "Loja" columns exist. A
                ' negative store value means stock above the minimum; it is added back to Sugestão
                ' and the column is zeroed. With store 1 at 6 and store 3 at −3, Sugestão goes
                ' from 3 to 6. One store's surplus therefore no longer offsets another's deficit.
                If GBoxLojas.Visible AndAlso GridView5.GetRowCellDisplayText(z, "Marcar") = "Checked" Then
                    For i = 0 To DataSet_Cotacao.Tables(0).Rows.Count - 1
                        If DataSet_Cotacao.Tables(0).Rows(i).Item("Loja" + GridView5.GetRowCellDisplayText(z, "Código Loja")) < 0 Then
                            DataSet_Cotacao.Tables(0).Rows(i)("Sugestão") += (-DataSet_Cotacao.Tables(0).Rows(i).Item("Loja" + GridView5.GetRowCellDisplayText(z, "Código Loja")))
                            DataSet_Cotacao.Tables(0).Rows(i)("Loja" + GridView5.GetRowCellDisplayText(z, "Código Loja")) = 0
                        End If
                    Next
                End If
            Next

            ' Binding happens after the store columns are corrected, so the grid shows the
            ' adjusted values.
            Me.GridControl1.DataSource = DataSet_Cotacao.Tables(0)

            AtualizaDatasetFornecedores()

            ' An empty result only shows a message. Otherwise the store selection is locked and
            ' the entry fields are cleared for the next search.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro foi encontrado!", 1, UsarCLS.paf_nome)
                Exit Sub
            Else
                LojasDesabled()
                LimpaTextos()
            End If

        Catch ex As Exception
            ' Errors are shown and also recorded through UsarCLS; the grid may be left unbound.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Filtrar handles its own errors; this handler only starts it.
    ''' </summary>
    Private Sub StiButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiButton2.Click
        Try
            Filtrar()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "FUNCOES DA LISTA DE PRODUTOS"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Applies a value filter on the Fornecedor column equal to the selected supplier code,
            ' with the combo text as the filter's display text. DataRowCount then reports only the
            ' rows left by that filter.
            Me.GridView2.Columns("Fornecedor").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.Value, Nothing, "[Fornecedor]=" & cbFornecedor1.SelectedValue, "[Fornecedor]='" + cbFornecedor1.Text + "'")
            MsgBox("Itens: " + CStr(GridView2.DataRowCount))

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Adds a column to DataTable_Cotacao: type 1 is Decimal, 2 is String and 3 is DateTime. Any
    ''' other code keeps the DataColumn default type. It returns True only when the add succeeds; a
    ''' duplicate name throws inside the Try and yields False.
    ''' </summary>
    Private Function AdicionaColuna(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AdicionaColuna = False
        Try
            Dim MyDataColumn As New DataColumn
            MyDataColumn.ColumnName = Coluna

            Select Case Tipo
                Case 1
                    MyDataColumn.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    MyDataColumn.DataType = System.Type.GetType("System.String")
                Case 3
                    MyDataColumn.DataType = System.Type.GetType("System.DateTime")
            End Select

            'Adiciona Coluna Data
            DataTable_Cotacao.Columns.Add(MyDataColumn)

            AdicionaColuna = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Appends one product to the quotation table. The table is created first when the grid is
    ''' empty. Per-store deficits come from one query per marked store, and their positive parts are
    ''' summed into Sugestão. It returns True only when the row is added.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal GrupoProduto As String, ByVal SubgrupoProduto As String, ByVal PrecoCompra As String, UnidadeCompra As String) As Boolean
        AdicionaItemLista = False
        Dim Estoque As String
        Dim SSQL As String
        Dim i, z, x As Integer
        Dim Sug As Double

        UsarCLS.RotinaErro += "_AdicionaItemLista"
        Try
            'CRIA UM DATASET PARA SER JOGADO NA LISTA OU SERÁ ATUALIZADO COM OS NOVOS ITENS
            'Cria coluna caso ainda não foram criadas
            If Me.GridView2.DataRowCount = 0 Then
                DataSet_Cotacao = New DataSet
                DataTable_Cotacao = New DataTable

                'Limpa Dataset caso esteja preenchido
                DataSet_Cotacao.Tables.Clear()

                'Cria Tabela
                DataTable_Cotacao.TableName = "Tabela"

                'Adiciona Coluna Produto
                AdicionaColuna("Código Produto", 2)
                AdicionaColuna("Nome Produto", 2)
                AdicionaColuna("Unidade Compra", 2)
                AdicionaColuna("Preço Compra", 1)

                ' Store columns exist only in multi-store mode, and only for stores marked when
                ' the table is created.
                If GBoxLojas.Visible = True Then
                    'COLOCA A COLUNA DAS LOJAS SELECIONADAS
                    For i = 0 To GridView5.DataRowCount - 1
                        If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                            Estoque = "Loja" + GridView5.GetRowCellDisplayText(i, "Código Loja")
                            AdicionaColuna(Estoque, 1)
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


                'Adiciona o Data Table ao Data Set
                DataSet_Cotacao.Tables.Add(DataTable_Cotacao)
            End If


            'VERIFICA SE JÁ FOI INSERIDO O PRODUTO NO DATASET, SE SIM, NÃO INSERE
            If Me.GridView2.DataRowCount > 0 Then
                For x = 0 To Me.GridView2.DataRowCount - 1
                    ' Codes are compared as numbers, so "007" and "7" count as the same product. A
                    ' duplicate shows a message, clears the fields and returns False.
                    If CDbl(Me.GridView2.GetRowCellDisplayText(x, "Código Produto")) = UsarCLS.CDblMister(CodigoProduto) Then
                        MontaMsgBox("Este produto já está na lista!", 2, UsarCLS.paf_nome)
                        LimpaTextos()
                        Exit Function
                    End If
                Next
            End If

            ' ItemDataRow is a form-level field that holds the row being built until it is added
            ' below.
            ItemDataRow = DataSet_Cotacao.Tables(0).NewRow()

            ItemDataRow.Item("Código Produto") = CodigoProduto
            ItemDataRow.Item("Nome Produto") = NomeProduto
            ItemDataRow.Item("Unidade Compra") = UnidadeCompra
            ItemDataRow.Item("Preço Compra") = PrecoCompra

            'Calcula Sug
            Sug = 0


            ' Each marked store is queried for minimum − stock / divisor, aliased to its column
            ' name, and ProcuraCampos1 leaves the value in Retorno1. Positive deficits go into the
            ' column and into Sug; others store 0. For example, deficits 4 and −2 give columns 4
            ' and 0 and Sug 4.
            If GBoxLojas.Visible = True Then
                For z = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(z, "Marcar") = "Checked" Then
                        'Faz select no estoque para a loja selecionada e verifica se tem estoque
                        Estoque = "Loja" + GridView5.GetRowCellDisplayText(z, "Código Loja")
                        SSQL = "Select [Código Produto], [Quantidade Mínima] - ([Quantidade Estoque]/[Dividido por]) '" + Estoque + "' From Estoque Where [Código Produto] = " + Formata_Numerico_Dados(CodigoProduto) + " AND Loja = " + GridView5.GetRowCellDisplayText(z, "Código Loja")
                        ' A failed lookup returns False before the row is added, so a partly
                        ' filled row is never inserted.
                        If UsarCLS.ProcuraCampos1(Estoque, UsarCLS.ConexaoDados, SSQL, UsarCLS.TemWEB) = False Then
                            Return False
                        End If
                        If CDbl(UsarCLS.Retorno1) > 0 Then
                            Sug += (CDblMister(UsarCLS.Retorno1))
                            ItemDataRow.Item(Estoque) = CDblMister(UsarCLS.Retorno1)
                        Else
                            ItemDataRow.Item(Estoque) = 0
                        End If
                    End If
                Next
            Else
                'Faz select no estoque para a loja selecionada e verifica se tem estoque
                Estoque = "Loja" + UsarCLS.ConfigLoja
                ' In single-store mode only Sug is computed; no store column is written because
                ' none was created.
                SSQL = "Select [Código Produto], [Quantidade Mínima] - ([Quantidade Estoque]/[Dividido por]) '" + Estoque + "' From Estoque Where [Código Produto] = " + Formata_Numerico_Dados(CodigoProduto) + " AND Loja = " + UsarCLS.ConfigLoja
                If UsarCLS.ProcuraCampos1(Estoque, UsarCLS.ConexaoDados, SSQL, UsarCLS.TemWEB) = False Then
                    Return False
                End If
                If CDbl(UsarCLS.Retorno1) > 0 Then
                    Sug += (CDblMister(UsarCLS.Retorno1))
                End If
            End If

            ' The Estoque variable is reused as a column name.
            Estoque = "Sugestão"

            ItemDataRow.Item(Estoque) = CDblMister(Sug)
            ' Supplier quantities and value start at zero. Entrega is set to null because its
            ' column is DateTime and an empty string would not convert.
            ItemDataRow.Item("Fornecedor") = 0
            ItemDataRow.Item("Fornecedor1") = 0
            ItemDataRow.Item("Fornecedor2") = 0
            ItemDataRow.Item("Fornecedor3") = 0
            ItemDataRow.Item("Fornecedor4") = 0
            ItemDataRow.Item("Valor") = 0
            ItemDataRow.Item("Pagamento") = ""
            ItemDataRow.Item("Entrega") = DBNull.Value
            ItemDataRow.Item("Grupo") = GrupoProduto
            ItemDataRow.Item("Subgrupo") = SubgrupoProduto

            ' The row becomes part of the table only here; the entry fields are cleared after it
            ' is added.
            DataSet_Cotacao.Tables(0).Rows.Add(ItemDataRow)

            AdicionaItemLista = True

            LimpaTextos()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears every entry field, including the product code, and returns focus to the code box for
    ''' the next entry.
    ''' </summary>
    Private Sub LimpaTextos()
        Try
            Me.txtCodigoProduto.Text = ""
            Me.txtNomeProduto.Text = ""
            Me.txtGrupo.Text = ""
            Me.txtSubgrupo.Text = ""
            Me.txtFornecedor.Text = ""
            Me.txtPrecoCompra.Text = ""
            Me.txtFator.Text = ""
            Me.txtUnidadeCompra.Text = ""
            Me.txtCodigoProduto.Focus()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the same fields as LimpaTextos except the product code, and leaves focus where it is.
    ''' </summary>
    Private Sub LimpaProduto()
        Try
            Me.txtNomeProduto.Text = ""
            Me.txtGrupo.Text = ""
            Me.txtSubgrupo.Text = ""
            Me.txtFornecedor.Text = ""
            Me.txtPrecoCompra.Text = ""
            Me.txtFator.Text = ""
            Me.txtUnidadeCompra.Text = ""

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            RemoveItem("")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' An empty Linha deletes the focused row after confirmation. Any other value is converted to a
    ''' row handle and deleted without asking. It returns True only when a deletion was attempted;
    ''' an empty grid, a closed quotation or a refusal give False.
    ''' </summary>
    Private Function RemoveItem(ByVal Linha As String) As Boolean
        RemoveItem = False
        Try
            If GridView2.DataRowCount = 0 Then
                RemoveItem = False
                Exit Function
            End If
            If chkEncerrada.Checked = True Then
                MontaMsgBox("Esta cotação já foi encerrada e não pode ser atualizada!", 1, UsarCLS.paf_nome)
                Exit Function
            End If
            If Linha = "" Then
                If CDbl(MontaMsgBox("Deseja remover o item selecionado?", 5, UsarCLS.paf_nome)) = 7 Then
                    Return False
                End If
                Me.GridView2.DeleteRow(GridView2.FocusedRowHandle)
            Else
                Me.GridView2.DeleteRow(Linha)
            End If

            RemoveItem = True

        Catch ex As Exception
        End Try
    End Function

#End Region

#Region "FORNECEDORES"

    Private Sub chkFornecedor1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFornecedor1.CheckedChanged
        Try
            HabilitaFornecedor1()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checking the box loads every supplier into cbFornecedor1, then shows and enables the
    ''' Fornecedor1 grid column. If loading fails or finds no supplier, the box is unchecked, which
    ''' raises CheckedChanged again and runs the disabling branch. Both branches end by refreshing
    ''' the supplier data.
    ''' </summary>
    Private Sub HabilitaFornecedor1()
        Try
            If chkFornecedor1.Checked Then
                'VERIFICA SE EXISTE FORNECEDORES CADASTRADOS
                If Not PreencheComboBox(Me.cbFornecedor1, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores  order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor") Then
                    Me.chkFornecedor1.Checked = False
                    Exit Sub
                End If
                If cbFornecedor1.Items.Count = 0 Then
                    MontaMsgBox("Nenhum fornecedor cadastrado!", 1, UsarCLS.paf_nome)
                    Me.chkFornecedor1.Checked = False
                    Exit Sub
                End If
                Me.cbFornecedor1.Enabled = True
                Me.ColFornecedor1.Visible = True
                ' An index past the current visible count places the column last.
                Me.ColFornecedor1.VisibleIndex = Me.GridView2.VisibleColumns.Count + 1
                ' The caption is taken from the combo text before the first item is selected
                ' explicitly below.
                Me.ColFornecedor1.Caption = Me.cbFornecedor1.Text
                Me.ColFornecedor1.OptionsColumn.ReadOnly = False
                Me.ColFornecedor1.OptionsColumn.AllowEdit = True

                Me.cbFornecedor1.SelectedIndex = 0
            Else
                ' Unchecking clears the combo's source, hides the column and restores its default
                ' caption.
                Me.cbFornecedor1.DataSource = Nothing
                Me.cbFornecedor1.Enabled = False
                Me.ColFornecedor1.Visible = False
                Me.ColFornecedor1.Caption = "Forn 1"
            End If

            'ATUALIZA OS DADOS D0 GRID
            AtualizaDatasetFornecedores()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Calls HabilitaFornecedor2 whenever the second supplier box changes state; any error is
    ''' swallowed.
    ''' </summary>
    Private Sub chkFornecedor2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFornecedor2.CheckedChanged
        Try
            HabilitaFornecedor2()
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
