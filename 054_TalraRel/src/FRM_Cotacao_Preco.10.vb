' Form logic that closes a price quotation and places purchase orders with the chosen suppliers,
' either one printout per marked store or, in the simple mode, one order per winning supplier and
' store pair. Before each supplier step, GridView2's columns are shown, hidden, captioned and
' sorted, so that step's view has only the columns it needs. GridView5 holds the store list and
' its "Marcar" check, the four chkFornecedor/cbFornecedor pairs pick the suppliers, and
' blnCotacaoSimples switches the simple mode. Grid edits are committed on key press so that line
' totals are recalculated.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex
Imports ClassesDraveDex.ClasseFuncoesGerais

Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs the simple closing in a fixed order: check the quotation is not closed, confirm with
    ''' the user, save, validate delivery dates, total the grid, place orders, then mark it closed
    ''' and clear the form. Every Exit Try leaves through Finally, so the cursor is always restored
    ''' and the function returns its default False.
    ''' </summary>
    Private Function MenuEncomendarSimples() As Boolean
        Try
            Dim i As Integer
            Dim visualizando As Boolean

            ' A closed quotation is refused before any question is asked or any data is saved.
            If chkEncerrada.Checked Then
                MontaMsgBox("Esta cotação já foi encerrada e não pode ser atualizada!", 1, Config.paf_nome)
                Exit Try
            End If

            visualizando = False
            If MontaMsgBox("Confirma fechamento de cotação e encomenda para os fornecedores?", 4, Config.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            Cursor = Cursors.WaitCursor

            ' The quotation is saved before the delivery dates are checked, so a blank date below
            ' stops the ordering but does not undo this save.
            Dim S As Boolean = GravarCotacao(False)

            If Not S Then
                Return False
            End If

            For i = 0 To GridView2.DataRowCount - 1
                ' A row needs a delivery date only when it has a supplier; rows without one pass
                ' even with a blank date.
                If GridView2.GetRowCellDisplayText(i, "Entrega") = "" And GridView2.GetRowCellDisplayText(i, "Fornecedor") <> "" Then
                    ' Focusing the row moves the grid to the line that needs a delivery date
                    ' before the message is shown.
                    GridView2.FocusedRowHandle = i
                    MontaMsgBox("Prazo de entrega não pode ficar em branco!", 2, Config.paf_nome)
                    Exit Try
                End If
            Next

            AtualizaTotaisGrade()

            Dim Enc As Boolean = EncomendarLojasSimples()
            ' If any supplier and store order fails, the purchase orders already made are
            ' cancelled and the quotation stays open.
            If Not Enc Then
                CancelaPedidosCompraSimples()
                Exit Try
            End If

            ' Marked closed only after every order succeeded, so a failure anywhere above leaves
            ' it open for another try.
            InserirRegistro("Update [Cotação de Preços] set Encerrado=1 Where [Código Cotação]=" & Formata_Numerico_Dados(txtCodigoCotacao.Text))

            AtualizaDatasetFornecedores()

            LimpaCotacao()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' For each store checked in GridView5 and each checked supplier box, shows only that store's
    ''' quantity column and hands the grid to SelecionarProdutosFornecedor. The first failure
    ''' returns False at once, so later stores and suppliers are not processed.
    ''' </summary>
    Private Function EncomendarLojas() As Boolean
        EncomendarLojas = False
        Try

            ' Without the "ENCOMENDAR PRODUTOS" right the method returns False before any grid
            ' column is changed.
            If ComCLS.ChecaDireitoAcesso("ENCOMENDAR PRODUTOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1) = False Then
                Return False
            End If

            Dim i As Integer
            ' First pass hides every checked store's column and renames it "Qtde". The second pass
            ' then shows one store column at a time, so each supplier step sees a single quantity
            ' column.
            For i = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                    GridView2.Columns.Item("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Visible = False
                    GridView2.Columns.Item("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Caption = "Qtde"
                End If
            Next

            GridView2.Columns.Item("Fornecedor").Caption = "Fornecedor"
            AgrupaFornecedor()

            For i = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                    If chkFornecedor1.Checked Then
                        EscondeExibeColunasImpressao(False, True, False, False, False, False, "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja"), True, False, False, False)
                        ' The store column is shown only for this step and hidden again once the
                        ' step succeeds; after a failure it stays visible.
                        GridView2.Columns.Item("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Visible = True

                        ' Sorts on this store's quantity column against supplier 1 before its
                        ' products are selected.
                        OrdenaImpresso("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja"), "Fornecedor1")
                        If SelecionarProdutosFornecedor("Fornecedor1", cbFornecedor1, cbFornecedor1.SelectedValue, "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja"), GridView5.GetRowCellDisplayText(i, "Código Loja"), GridView5.GetRowCellDisplayText(i, "Nome Loja")) = False Then
                            Return False
                        Else
                            GridView2.Columns.Item("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Visible = False
                        End If
                    End If
                    If chkFornecedor2.Checked Then
                        EscondeExibeColunasImpressao(False, False, True, False, False, False, "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja"), True, False, False, False)
                        GridView2.Columns.Item("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Visible = True

                        OrdenaImpresso("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja"), "Fornecedor2")
                        If SelecionarProdutosFornecedor("Fornecedor2", cbFornecedor2, cbFornecedor2.SelectedValue, "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja"), GridView5.GetRowCellDisplayText(i, "Código Loja"), GridView5.GetRowCellDisplayText(i, "Nome Loja")) = False Then
                            Return False
                        Else
                            GridView2.Columns.Item("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Visible = False
                        End If
                    End If
                    If chkFornecedor3.Checked Then
                        GridView2.Columns.Item("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Visible = True
                        EscondeExibeColunasImpressao(False, False, False, False, False, False, "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja"), True, False, False, False)

                        OrdenaImpresso("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja"), "Fornecedor3")
                        If SelecionarProdutosFornecedor("Fornecedor3", cbFornecedor3, cbFornecedor3.SelectedValue, "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja"), GridView5.GetRowCellDisplayText(i, "Código Loja"), GridView5.GetRowCellDisplayText(i, "Nome Loja")) = False Then
                            Return False
                        Else
                            GridView2.Columns.Item("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Visible = False
                        End If
                    End If
                    If chkFornecedor4.Checked Then
                        GridView2.Columns.Item("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Visible = True
                        EscondeExibeColunasImpressao(False, False, False, False, True, False, "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja"), True, False, False, False)

                        OrdenaImpresso("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja"), "Fornecedor4")
                        If SelecionarProdutosFornecedor("Fornecedor4", cbFornecedor4, cbFornecedor4.SelectedValue, "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja"), GridView5.GetRowCellDisplayText(i, "Código Loja"), GridView5.GetRowCellDisplayText(i, "Nome Loja")) = False Then
                            Return False
                        Else
                            GridView2.Columns.Item("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Visible = False
                        End If
                    End If
                End If
            Next
            ' Reached only when every checked store and supplier step succeeded; an exception is
            ' reported and logged and leaves the default False.
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Single-store ordering: for each checked supplier, shows the "Sugestão" column, hides
    ''' delivery and price and selects that supplier's products for ConfigLoja. Suppliers are
    ''' handled in the order 1, 2, 4, 3, and the first failure ends the run with False.
    ''' </summary>
    Private Function Encomendar() As Boolean
        Encomendar = False
        Try
            GridView2.Columns.Item("Fornecedor").Caption = "Fornecedor"
            AgrupaFornecedor()
            If chkFornecedor1.Checked Then
                ' Arguments after the empty store column set payment shown and delivery and price
                ' hidden for this printout.
                EscondeExibeColunasImpressao(False, True, False, False, False, False, "", False, True, False, False)
                OrdenaImpresso("Sugestão", "Fornecedor1")
                If SelecionarProdutosFornecedor("Fornecedor1", cbFornecedor1, cbFornecedor1.SelectedValue, "Sugestão", ConfigLoja, "") = False Then
                    Return False
                End If
            End If
            If chkFornecedor2.Checked Then
                EscondeExibeColunasImpressao(False, False, False, True, False, False, "", False, True, False, False)
                OrdenaImpresso("Sugestão", "Fornecedor2")
                If SelecionarProdutosFornecedor("Fornecedor2", cbFornecedor2, cbFornecedor2.SelectedValue, "Sugestão", ConfigLoja, "") = False Then
                    Return False
                End If
            End If
            If chkFornecedor4.Checked Then
                EscondeExibeColunasImpressao(False, False, False, False, True, False, "", False, True, False, False)
                OrdenaImpresso("Sugestão", "Fornecedor4")
                If SelecionarProdutosFornecedor("Fornecedor4", cbFornecedor4, cbFornecedor4.SelectedValue, "Sugestão", ConfigLoja, "") = False Then
                    Return False
                End If
            End If
            If chkFornecedor3.Checked Then
                EscondeExibeColunasImpressao(False, False, True, False, False, False, "", False, True, False, False)
                OrdenaImpresso("Sugestão", "Fornecedor3")
                If SelecionarProdutosFornecedor("Fornecedor3", cbFornecedor3, cbFornecedor3.SelectedValue, "Sugestão", ConfigLoja, "") = False Then
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Places one order for every supplier and store pair of this quotation. For example, 2 winning
    ''' suppliers and 3 stores give 6 calls to SelecionarProdutosFornecedorSimples, supplier by
    ''' supplier.
    ''' </summary>
    Private Function EncomendarLojasSimples() As Boolean
        Dim Fornecedores, Lojas As DataSet
        Dim i, j As Integer
        Try

            If ComCLS.ChecaDireitoAcesso("ENCOMENDAR PRODUTOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1) = False Then
                Return False
            End If

            ' The "Loja" column is hidden but kept sorted ascending, so rows for each supplier
            ' group come out in store order.
            GridView2.Columns.Item("Loja").Visible = False
            GridView2.Columns.Item("Fornecedor").Caption = "Fornecedor"
            AgrupaFornecedorSimples()
            GridView2.Columns.Item("Loja").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

            ' Fornecedores and Lojas are read right after these calls, so the calls must fill them
            ' with the suppliers and stores of this quotation.
            FornecedoresPedido(Fornecedores, Int(txtCodigoCotacao.Text))
            LojasPedido(Lojas, Int(txtCodigoCotacao.Text))

            For i = 0 To Fornecedores.Tables(0).Rows.Count - 1
                For j = 0 To Lojas.Tables(0).Rows.Count - 1
                    ' The supplier's VENCEDOR code and NOME and the store's LOJA code and NOME are
                    ' passed as they come from the datasets.
                    If SelecionarProdutosFornecedorSimples(Fornecedores.Tables(0).Rows(i).Item("VENCEDOR"), _
                                                           Fornecedores.Tables(0).Rows(i).Item("NOME"), _
                                                           Lojas.Tables(0).Rows(j).Item("LOJA"), _
                                                           Lojas.Tables(0).Rows(j).Item("NOME")) = False Then
                        ' A False here goes back to MenuEncomendarSimples, which then cancels the
                        ' purchase orders already made.
                        Return False
                    End If
                Next
            Next

            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Sets the visibility of the supplier, suggestion, price, delivery and payment columns in one
    ''' call, and of one store column when its name is given. Any exception is ignored, so a missing
    ''' column ends the remaining changes without a message.
    ''' </summary>
    Private Sub EscondeExibeColunasImpressao(ByVal ExibeForn As Boolean, ByVal ExibeForn1 As Boolean, ByVal ExibeForn2 As Boolean, ByVal ExibeForn3 As Boolean, ByVal ExibeForn4 As Boolean, ByVal ExibeSugestao As Boolean, Optional ByVal ColunaLoja As String = "", Optional ByVal ExibeColunaLoja As Boolean = False, Optional ByVal ExibePagamento As Boolean = True, Optional ByVal ExibeEntrega As Boolean = True, Optional ByVal ExibePreco As Boolean = True)
        Try
            GridView2.Columns.Item("Fornecedor").Visible = ExibeForn
            ' In the simple mode the Fornecedor1 column keeps its current visibility whatever
            ' ExibeForn1 says.
            If blnCotacaoSimples = False Then
                GridView2.Columns.Item("Fornecedor1").Visible = ExibeForn1
            End If
            GridView2.Columns.Item("Fornecedor2").Visible = ExibeForn2
            GridView2.Columns.Item("Fornecedor3").Visible = ExibeForn3
            GridView2.Columns.Item("Fornecedor4").Visible = ExibeForn4
            GridView2.Columns.Item("Sugestão").Visible = ExibeSugestao
            GridView2.Columns.Item("Preço Compra").Visible = ExibePreco
            GridView2.Columns.Item("Entrega").Visible = ExibeEntrega
            GridView2.Columns.Item("Pagamento").Visible = ExibePagamento
            ' An empty ColunaLoja leaves every store column as it is; callers that print the
            ' "Sugestão" column pass "".
            If ColunaLoja <> "" Then
                GridView2.Columns.Item(ColunaLoja).Visible = ExibeColunaLoja
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When the text editor loses focus, the focused row's payment terms are revised for that row's
    ''' supplier; a DBNull payment cell is skipped.
    ''' </summary>
    Private Sub EditaTexto_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditaTexto.Leave
        Try
            If Not IsDBNull(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Pagamento")) Then
                RevisaPagamento(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Pagamento"), GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Fornecedor"))
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Returns True when the store box is hidden, since then no store has to be chosen, or when at
    ''' least one store row in GridView5 has "Marcar" set. Otherwise it warns and returns False.
    ''' </summary>
    Private Function VerificaLojaSelecionada() As Boolean
        VerificaLojaSelecionada = False
        Try
            If GBoxLojas.Visible = False Then
                Return True
            End If
            Dim i As Integer
            For i = 0 To GridView5.RowCount - 1
                If GridView5.GetRowCellValue(i, "Marcar") = True Then
                    Return True
                End If
            Next
            MontaMsgBox("Escolha alguma loja antes de iniciar!", 3, Config.paf_nome)
            Return False
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Locks the store grid, the "mark all" button and its menu item so the store choice cannot
    ''' change.
    ''' </summary>
    Private Sub LojasDesabled()
        Try
            GridControlLojas.Enabled = False
            btMarcarTodos.Enabled = False
            BloqueiaMenu(btnMenuMarcarTodasLojas)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LojasEnabled()
        Try
            GridControlLojas.Enabled = True
            btMarcarTodos.Enabled = True
            ' The "mark all stores" menu item, with its F3 shortcut, is unlocked only outside the
            ' simple mode; in that mode it stays locked.
            If blnCotacaoSimples = False Then
                DesbloqueiaMenu(btnMenuMarcarTodasLojas, Shortcut.F3)
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Any change to the product code clears the product shown, so old product data never stays
    ''' next to a new code.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            LimpaProduto()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks that a product exists in a store's stock. Both texts must parse as Long, so "12a" or
    ''' an empty code gives the not-found message without querying.
    ''' </summary>
    Private Function ProcuraProdutoLojas(ByVal Codigo As String, ByVal Loja As String, ByVal Varios As Boolean) As Boolean
        ProcuraProdutoLojas = False
        Try
            Dim codigoNumero, lojaNumero As Long
            If Not Long.TryParse(Codigo, codigoNumero) Or Not Long.TryParse(Loja, lojaNumero) Then
                MontaMsgBox("Produto de código " & Codigo & " não foi encontrado na Loja " & Loja & "!", 2, Config.paf_nome)
                Exit Try
            End If
            ' Only the parsed Long values go into the SQL text, never the raw strings.
            Dim SQL As String = "SELECT [Código Produto] FROM [Estoque] WHERE [Código Produto] = " & codigoNumero & " AND Loja = " & lojaNumero
            ' A failed lookup returns False with no message of its own here; an empty Retorno1
            ' means no stock row, so the user is told.
            If Not ComCLS.ProcuraCampoBD("Código Produto", "", Config.ConexaoDados, SQL, Config.TemWEB) Then Return False
            If ComCLS.Retorno1 = "" Then
                MontaMsgBox("Produto de código " & Codigo & " não foi encontrado na Loja " & Loja & "!", 2, Config.paf_nome)
                Exit Try
            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Boxes are compared by their shown text. A later box is unchecked when it repeats an earlier
    ''' checked one, and box 1 is never unchecked. If boxes 1 and 3 are checked and show the same
    ''' supplier, chkFornecedor3 is cleared.
    ''' </summary>
    Private Function TiraFornecedorIgual() As Boolean
        TiraFornecedorIgual = False
        Try
            If chkFornecedor1.Checked AndAlso cbFornecedor2.Text = cbFornecedor1.Text Then
                chkFornecedor2.Checked = False
            End If
            ' Each check reads the boxes as left by the checks above it. With boxes 1, 2 and 3 all
            ' checked and all showing "A", box 2 is cleared first and box 3 is still cleared
            ' because it matches box 1.
            If (chkFornecedor1.Checked AndAlso cbFornecedor3.Text = cbFornecedor1.Text) Or (chkFornecedor2.Checked AndAlso cbFornecedor3.Text = cbFornecedor2.Text) Then
                chkFornecedor3.Checked = False
            End If
            If (chkFornecedor1.Checked AndAlso cbFornecedor4.Text = cbFornecedor1.Text) Or (chkFornecedor2.Checked AndAlso cbFornecedor4.Text = cbFornecedor2.Text) Or (chkFornecedor3.Checked AndAlso cbFornecedor4.Text = cbFornecedor3.Text) Then
                chkFornecedor4.Checked = False
            End If
            Return True
        Catch ex As Exception
        End Try
    End Function

    Private Sub PwBtCadastros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Every key press pushes the editor's value into the cell and commits the row, which raises
    ''' RowUpdated so the line is recalculated while the user types.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Outside the simple mode each committed row is recalculated; the row used is the focused row,
    ''' not the row carried in the event arguments.
    ''' </summary>
    Private Sub GridView2_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView2.RowUpdated
        Try
            If blnCotacaoSimples = False Then
                CalculaLinha(GridView2.FocusedRowHandle)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
