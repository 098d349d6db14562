' Closes a price quotation and turns its winning suppliers into purchase orders. MenuEncomendar
' checks the form and the grid, saves the quotation, drops rows that have no winner, and then
' hands off to EncomendarLojas when the store panel is visible, or to Encomendar when it is not.
' Both of those regroup GridView2 by supplier with AgrupaFornecedor. Then, for each checked
' supplier slot, they set column visibility with EscondeExibeColunasImpressao, sort with
' OrdenaImpresso and call SelecionarProdutosFornecedor. The quotation is marked closed in the
' database only after that whole pass succeeds. All of these methods share GridView2's captions,
' visibility and grouping, and the four chkFornecedor/cbFornecedor slot pairs.
Imports System.Windows.Forms
Imports Util.FuncoesXML
Imports Util.FuncoesFTP
Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Puts the grid back into its comparison view. For each checked slot, the price column is
    ''' captioned with that supplier's combo text. Rows are grouped by Grupo and then Subgrupo, and
    ''' the winner column is shown as "Vencedor". Any exception is swallowed, so a missing column
    ''' name silently skips the remaining steps.
    ''' </summary>
    Private Sub DesagrupaFornecedor()

        Try :

            If chkFornecedor1.Checked = True Then
                GridView2.Columns("Fornecedor1").Caption = cbFornecedor1.Text

            End If
            If chkFornecedor2.Checked = True Then
                GridView2.Columns("Fornecedor2").Caption = cbFornecedor2.Text

            End If
            If chkFornecedor3.Checked = True Then
                GridView2.Columns("Fornecedor3").Caption = cbFornecedor3.Text
            End If
            If chkFornecedor4.Checked = True Then
                GridView2.Columns("Fornecedor4").Caption = cbFornecedor4.Text

            End If

            ' Clears the grouping first so that only the two group indexes below apply. Otherwise
            ' the supplier/payment/delivery grouping from AgrupaFornecedor would stay nested
            ' alongside them.
            Me.GridView2.ClearGrouping()

            Me.ColGrupo.GroupIndex = 0
            Me.ColGrupo.Group()
            Me.ColSubgrupo.GroupIndex = 1
            Me.ColSubgrupo.Group()

            ' Grouped columns are hidden from the data area because their values already appear in
            ' the group rows.
            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.Columns("Fornecedor").Caption = "Vencedor"

            ColFornecedor.Visible = True
            GridView2.RefreshData()

        Catch ex2 As Exception

        Finally : End Try

    End Sub

    ''' <summary>
    ''' Nests the rows as supplier, then payment, then delivery, then group, then subgroup. Each
    ''' distinct supplier/payment/delivery combination therefore forms its own block. Once the rows
    ''' are grouped by supplier, each slot column is just a price, so all four are captioned
    ''' "Preço".
    ''' </summary>
    Private Sub AgrupaFornecedor()

        Try :
            Me.GridView2.ClearGrouping()

            Me.ColFornecedor.GroupIndex = 0
            Me.ColFornecedor.Group()
            ColPagamento.GroupIndex = 1
            ColPagamento.Group()
            ColEntrega.GroupIndex = 2
            ColEntrega.Group()
            ColGrupo.GroupIndex = 3
            Me.ColGrupo.Group()
            Me.ColSubgrupo.GroupIndex = 4
            Me.ColSubgrupo.Group()

            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.RefreshData()
            GridView2.Columns("Fornecedor1").Caption = "Preço"
            GridView2.Columns("Fornecedor2").Caption = "Preço"
            GridView2.Columns("Fornecedor3").Caption = "Preço"
            GridView2.Columns("Fornecedor4").Caption = "Preço"

        Catch ex2 As Exception

        Finally : End Try

    End Sub

    ''' <summary>
    ''' MenuEncomendar's result is discarded and any exception is swallowed. The menu click
    ''' therefore only triggers the flow.
    ''' </summary>
    Private Sub PbMenuOperacoesEncomendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesEncomendar.Click

        Try :

            MenuEncomendar()

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Returns True only when the whole flow reaches the end. Every Exit Try and early Return
    ''' leaves it False. Return inside Try still runs Finally, so the cursor is restored on every
    ''' path.
    ''' </summary>
    Private Function MenuEncomendar() As Boolean
        Dim FornecedoresOK As Boolean
        Dim Linha As Integer
        Dim Temitem As Boolean

        ' Names this routine in UsarCLS before any work, for the error reporting used in the
        ' Catch.
        UsarCLS.RotinaErro = "MenuEncomendar"

        Try :

            If chkEncerrada.Checked Then

                MontaMsgBox("Esta cotação já foi encerrada e não pode ser atualizada!", UtilMsgBox.msgBox_tipo_alerta, UsarCLS.paf_nome)

                Exit Try
            End If

            If chkFornecedor1.Checked = False And chkFornecedor2.Checked = False And chkFornecedor3.Checked = False And chkFornecedor4.Checked = False Then
                MontaMsgBox("Escolha algum fornecedor para a cotação!", UtilMsgBox.msgBox_tipo_alerta, UsarCLS.paf_nome)
                Exit Try
            End If


            ' Looks for at least one data row that has a winning supplier. DataRowCount counts
            ' data rows only, not group rows. An empty grid leaves Temitem False and shows the
            ' warning.
            Temitem = False
            For Linha = 0 To GridView2.DataRowCount - 1
                If GridView2.GetRowCellDisplayText(Linha, "Fornecedor") <> "" Then
                    Temitem = True
                    Exit For
                End If
            Next
            If Temitem = False Then
                MontaMsgBox("Escolha algum fornecedor para a cotação!", UtilMsgBox.msgBox_tipo_alerta, UsarCLS.paf_nome)
                Exit Try
            End If

            ' Duplicate supplier slots are unchecked here, before anything is saved or ordered.
            ' This returns False only when an exception occurred.
            If Not TiraFornecedorIgual() Then
                Return False
            End If

            ' The message box result is converted with CDbl and compared with vbNo. Answering No
            ' stops the flow before anything is saved.
            If CDbl(MontaMsgBox("Confirma fechamento de cotação e encomenda para os fornecedores vencedores?", UtilMsgBox.msgBox_tipo_YesNo, UsarCLS.paf_nome)) = vbNo Then
                Return False
            End If
            ' The wait cursor is set only after the user confirms. Finally resets it on every
            ' exit.
            Me.Cursor = Cursors.WaitCursor
            FornecedoresOK = False

            ' The save runs before the delivery check below. A blank delivery date found there
            ' therefore leaves the quotation saved but not closed.
            If Not GravarCotacao(False) Then
                Return False
            End If


            ' Only rows that have a winner need a delivery date, since rows without one may be
            ' removed next. The first offending row is focused so the user lands on it.
            For Linha = 0 To GridView2.DataRowCount - 1
                If GridView2.GetRowCellDisplayText(Linha, "Entrega") = "" And GridView2.GetRowCellDisplayText(Linha, "Fornecedor") <> "" Then
                    GridView2.FocusedRowHandle = Linha
                    MontaMsgBox("Prazo de entrega não pode ficar em branco!", UtilMsgBox.msgBox_tipo_informa, UsarCLS.paf_nome)
                    Exit Try
                End If
            Next


            ' Asks only once, at the first row without a winner. FornecedoresOK becomes True only
            ' when the user agrees that those rows may be dropped.
            For Linha = 0 To GridView2.DataRowCount - 1
                If GridView2.GetRowCellDisplayText(Linha, "Fornecedor") = "" Then
                    If CDbl(MontaMsgBox("Existem produtos sem fornecedor escolhido, se escolher sim estes serão excluidos do Pedido!", UtilMsgBox.msgBox_tipo_YesNo, UsarCLS.paf_nome)) = vbNo Then
                        Return False
                    End If
                    FornecedoresOK = True
                    Exit For
                End If
            Next
            If FornecedoresOK Then
                ' Runs from the last row to the first. If RemoveItem drops a row from the grid,
                ' the lower indexes still point at the same rows. For example, with rows 1 and 2
                ' blank, row 2 goes first and row 1 is still row 1.
                For Linha = GridView2.DataRowCount - 1 To 0 Step -1
                    If GridView2.GetRowCellDisplayText(Linha, "Fornecedor") = "" Then
                        RemoveItem(Linha)
                    End If
                Next
            End If

            ' Totals are recomputed after the removals, before any order is placed.
            AtualizaTotaisGrade()

            ' A visible store panel selects the per-store path. On any failure
            ' CancelaPedidosCompra runs, and the quotation is left open because the update below
            ' is skipped.
            If GBoxLojas.Visible = True Then
                If Not EncomendarLojas() Then
                    CancelaPedidosCompra()
                    Exit Try
                End If
            Else
                If Not Encomendar() Then
                    CancelaPedidosCompra()
                    Exit Try

                End If
            End If


            ' Reached only after every order succeeded. The quotation code is passed through
            ' Formata_Numerico_Dados before it is concatenated into the SQL.
            InserirRegistro("Update [Cotação de Preços] set Encerrado=1 Where [Código Cotação]=" & Formata_Numerico_Dados(txtCodigoCotacao.Text))



            ' Success tail: refresh the supplier dataset, clear the form, then report True.
            AtualizaDatasetFornecedores()
            LimpaCotacao()
            MenuEncomendar = True

        Catch ex As Exception
            ' The error is shown and also logged. The function result stays False.
            UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Requires the "ENCOMENDAR PRODUTOS" access right. The outer loop walks the marked stores and
    ''' the inner steps walk slots 1 to 4, so with stores 1 and 3 marked and slots 1 and 2 checked
    ''' the calls run as (1,F1), (1,F2), (3,F1), (3,F2). Any False from SelecionarProdutosFornecedor
    ''' returns False at once, which makes MenuEncomendar cancel the orders.
    ''' </summary>
    Private Function EncomendarLojas() As Boolean
        Dim LinhaLoja As Integer

        EncomendarLojas = False

        UsarCLS.RotinaErro = "EncomendarLojas"


        Try

            If Not UsarCLS.ChecaDireitoAcesso("ENCOMENDAR PRODUTOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1) Then
                Return False
            End If

            ' First hides every marked store's quantity column and captions it "Qtde". After that,
            ' each pass below shows only the one store it is handling.
            For LinhaLoja = 0 To GridView5.DataRowCount - 1
                ' A store counts as marked when the check column's display text is exactly
                ' "Checked".
                If GridView5.GetRowCellDisplayText(LinhaLoja, "Marcar") = "Checked" Then
                    GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja")).Visible = False
                    GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja")).Caption = "Qtde"
                End If
            Next

            GridView2.Columns("Fornecedor").Caption = "Fornecedor"

            AgrupaFornecedor()


            For LinhaLoja = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellDisplayText(LinhaLoja, "Marcar") = "Checked" Then

                    'O fornecedor 1------------------------
                    If chkFornecedor1.Checked Then

                        ' Arguments are positional: only slot 1's price column and this store's
                        ' quantity column are shown, and the winner, suggestion, payment, delivery
                        ' and purchase-price columns are hidden.
                        EscondeExibeColunasImpressao(False, True, _
                                      False, False, False, _
                                      False, "Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), _
                                      True, _
                                      False, False, False)

                        GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja")).Visible = True

                        OrdenaImpresso("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), "Fornecedor1")

                        ' Agora o que é a função Central do filtro
                        If Not SelecionarProdutosFornecedor("Fornecedor1", cbFornecedor1, _
                                        cbFornecedor1.SelectedValue, _
                                        "Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), _
                                        GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), _
                                        GridView5.GetRowCellDisplayText(LinhaLoja, "Nome Loja")) Then Return False

                        ' Hidden again so that this store's column does not appear in the next
                        ' slot's or the next store's pass.
                        GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja")).Visible = False

                    End If

                    'O fornecedor 2------------------------
                    If chkFornecedor2.Checked Then

                        EscondeExibeColunasImpressao(False, False, _
                                     True, False, False, _
                                     False, "Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), _
                                     True, _
                                     False, False, False)

                        GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja")).Visible = True

                        OrdenaImpresso("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), "Fornecedor2")

                        ' Agora o que é a função Central do filtro
                        If Not SelecionarProdutosFornecedor("Fornecedor2", _
                                    cbFornecedor2, _
                                    cbFornecedor2.SelectedValue, _
                                    "Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), _
                                    GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), _
                                    GridView5.GetRowCellDisplayText(LinhaLoja, "Nome Loja")) Then Return False

                        GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja")).Visible = False

                    End If

                    'O fornecedor 3------------------------
                    If chkFornecedor3.Checked Then

                        ' Here the store column is shown before the visibility call rather than
                        ' after it. That call also passes True for the store column, so the result
                        ' is the same.
                        GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja")).Visible = True

                        EscondeExibeColunasImpressao(False, False, _
                                                             False, True, False, _
                                                             False, "Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), _
                                                             True, _
                                                             False, False, False)

                        OrdenaImpresso("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), "Fornecedor3")

                        ' Agora o que é a função Central do filtro
                        If Not SelecionarProdutosFornecedor("Fornecedor3", _
                                    cbFornecedor3, _
                                    cbFornecedor3.SelectedValue, _
                                    "Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), _
                                    GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), _
                                    GridView5.GetRowCellDisplayText(LinhaLoja, "Nome Loja")) Then Return False

                        GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja")).Visible = False

                    End If

                    'O fornecedor 4------------------------
                    If chkFornecedor4.Checked Then

                        GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja")).Visible = True

                        EscondeExibeColunasImpressao(False, False, _
                                                      False, False, True, _
                                                      False, "Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), _
                                                      True, _
                                                      False, False, False)

                        OrdenaImpresso("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), "Fornecedor4")

                        ' Agora o que é a função Central do filtro
                        If Not SelecionarProdutosFornecedor("Fornecedor4", _
                                                  cbFornecedor4, _
                                                  cbFornecedor4.SelectedValue, _
                                                  "Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), _
                                                  GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja"), _
                                                  GridView5.GetRowCellDisplayText(LinhaLoja, "Nome Loja")) Then Return False

                        GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(LinhaLoja, "Código Loja")).Visible = False

                    End If

                End If

            Next

            ' Reached only after every marked store succeeds. With no store marked, nothing is
            ' ordered and the result is still True.
            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)
        End Try


    End Function


    ''' <summary>
    ''' Single-store path. The "Sugestão" column supplies the quantities, the store is
    ''' UsarCLS.ConfigLoja, and the store name is empty. Unlike the per-store path, Pagamento stays
    ''' visible in each pass. Slots are processed in the order 1, 2, 4, 3.
    ''' </summary>
    Private Function Encomendar() As Boolean

        Encomendar = False

        UsarCLS.RotinaErro = "Encomendar"

        Try

            GridView2.Columns("Fornecedor").Caption = "Fornecedor"

            AgrupaFornecedor()


            If chkFornecedor1.Checked Then

                EscondeExibeColunasImpressao(False, True, _
                                             False, False, False, _
                                             False, "", _
                                             False, _
                                             True, False, False)


                OrdenaImpresso("Sugestão", "Fornecedor1")

                ' Agora o que é a função Central do filtro
                If Not SelecionarProdutosFornecedor("Fornecedor1", cbFornecedor1, cbFornecedor1.SelectedValue, "Sugestão", UsarCLS.ConfigLoja, "") Then Return False

            End If

            If chkFornecedor2.Checked Then

                EscondeExibeColunasImpressao(False, False, True, _
                                  False, False, _
                                  False, "", _
                                  False, _
                                  True, False, False)

                OrdenaImpresso("Sugestão", "Fornecedor2")


                ' Agora o que é a função Central do filtro
                If Not SelecionarProdutosFornecedor("Fornecedor2", cbFornecedor2, cbFornecedor2.SelectedValue, "Sugestão", UsarCLS.ConfigLoja, "") Then Return False

            End If

            ' Slot 4 is handled before slot 3 in this path, so its selection call happens first.
            If chkFornecedor4.Checked Then

                EscondeExibeColunasImpressao(False, False, False, False, True, False, "", False, True, False, False)

                OrdenaImpresso("Sugestão", "Fornecedor4")


                ' Agora o que é a função Central do filtro
                If Not SelecionarProdutosFornecedor("Fornecedor4", cbFornecedor4, cbFornecedor4.SelectedValue, "Sugestão", UsarCLS.ConfigLoja, "") Then Return False

            End If

            If chkFornecedor3.Checked Then

                EscondeExibeColunasImpressao(False, False, False, True, False, False, "", False, True, False, False)
                OrdenaImpresso("Sugestão", "Fornecedor3")

                ' Agora o que é a função Central do filtro
                If Not SelecionarProdutosFornecedor("Fornecedor3", cbFornecedor3, cbFornecedor3.SelectedValue, "Sugestão", UsarCLS.ConfigLoja, "") Then Return False

            End If

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Parameter order is winner, slots 1 to 4, suggestion, store column name, store flag, payment,
    ''' delivery, purchase price, which differs from the order of the assignments below. Exceptions
    ''' are swallowed, so a missing column silently skips the rest.
    ''' </summary>
    Private Sub EscondeExibeColunasImpressao(ByVal ExibeForn As Boolean, ByVal ExibeForn1 As Boolean, _
                                  ByVal ExibeForn2 As Boolean, ByVal ExibeForn3 As Boolean, ByVal ExibeForn4 As Boolean, _
                                  ByVal ExibeSugestao As Boolean, ByVal ColunaLoja As String, _
                                  ByVal ExibeColunaLoja As Boolean, _
                                  ByVal ExibePagamento As Boolean, ByVal ExibeEntrega As Boolean, ByVal ExibePreco As Boolean)

        Try
            GridView2.Columns("Fornecedor").Visible = ExibeForn
            GridView2.Columns("Fornecedor1").Visible = ExibeForn1
            GridView2.Columns("Fornecedor2").Visible = ExibeForn2
            GridView2.Columns("Fornecedor3").Visible = ExibeForn3
            GridView2.Columns("Fornecedor4").Visible = ExibeForn4
            GridView2.Columns("Sugestão").Visible = ExibeSugestao
            GridView2.Columns("Preço Compra").Visible = ExibePreco
            GridView2.Columns("Entrega").Visible = ExibeEntrega
            GridView2.Columns("Pagamento").Visible = ExibePagamento

            ' An empty name means there is no store column, which is what Encomendar passes.
            If ColunaLoja <> "" Then
                GridView2.Columns(ColunaLoja).Visible = ExibeColunaLoja
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' When the editor loses focus, the focused row's payment term and winner are passed to
    ''' RevisaPagamento. A DBNull payment is skipped, and errors are ignored.
    ''' </summary>
    Private Sub EditaTexto_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditaTexto.Leave

        Try

            If Not IsDBNull(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Pagamento")) Then
                RevisaPagamento(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Pagamento"), GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Fornecedor"))
            End If

        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Returns True when the store panel is hidden or any store row has Marcar True. Otherwise it
    ''' warns and returns False. An exception also leaves it False.
    ''' </summary>
    Private Function VerificaLojaSelecionada() As Boolean

        Dim Linha As Integer
        VerificaLojaSelecionada = False

        Try
            If GBoxLojas.Visible = False Then Return True

            For Linha = 0 To GridView5.RowCount - 1

                If GridView5.GetRowCellValue(Linha, "Marcar") = True Then
                    Return True
                End If

            Next

            MontaMsgBox("Escolha alguma loja antes de iniciar!", UtilMsgBox.msgBox_tipo_alerta, UsarCLS.paf_nome)
            Return False

        Catch

        End Try

    End Function

    ''' <summary>
    ''' Locks the store grid, the mark-all button and its menu item together, so the store choice
    ''' cannot change mid-operation.
    ''' </summary>
    Private Sub LojasDesabled()

        Try
            GridControlLojas.Enabled = False
            btMarcarTodos.Enabled = False

            BloqueiaMenu(PbMenuMarcarTodasLojas)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Reverses LojasDesabled, enabling the store grid, the mark-all button and the menu item.
    ''' </summary>
    Private Sub LojasEnabled()

        Try
            GridControlLojas.Enabled = True
            btMarcarTodos.Enabled = True
            ' No shortcut: F3 is the print's.
            DesbloqueiaMenu(PbMenuMarcarTodasLojas, Shortcut.None)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every change to the product code, so each keystroke calls LimpaProduto.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged

        Try
            LimpaProduto()

        Catch
        End Try

    End Sub

    Private Sub txtGrupo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGrupo.TextChanged


    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoes.Click

    End Sub

    ''' <summary>
    ''' Reports whether an Estoque row exists for the product in the given store, and shows a
    ''' message when none is found.
    ''' </summary>
    Private Function ProcuraProdutoLojas(ByVal Codigo As String, ByVal Loja As String, ByVal Varios As Boolean) As Boolean

        Dim SQL As String
        ProcuraProdutoLojas = False
        UsarCLS.RotinaErro = "ProcuraProdutoLojas"


        Try

            ' Val reads the leading number and stops at the first character it cannot parse, so
            ' "0042" gives 42 and "abc" gives 0. The invariant-culture ToString writes any decimal
            ' with a point rather than a comma, keeping the SQL numeric.
            SQL = "SELECT [Código Produto] FROM [Estoque] WHERE [Código Produto] = " & Val(Codigo).ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND Loja = " & Val(Loja).ToString(System.Globalization.CultureInfo.InvariantCulture)

            If Not UsarCLS.ProcuraCampoBD("Código Produto", "", UsarCLS.ConexaoDados, SQL, UsarCLS.TemWEB) Then Return False

            ' An empty Retorno1 after a successful lookup means no row was found. Exit Function
            ' leaves the result False.
            If UsarCLS.Retorno1 = "" Then
                MontaMsgBox("Produto de código " & Codigo & " não foi encontrado na Loja " & Loja & "!", UtilMsgBox.msgBox_tipo_informa, UsarCLS.paf_nome)
                Exit Function
            End If

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Keeps the first of any repeated supplier names and unchecks the later slots. For example,
    ''' with slot 1 = A, slot 2 = B and slot 3 = A, slot 3 is unchecked. The comparison uses the
    ''' combo text and only counts earlier slots that are checked. On an exception the
    ''' result stays False, and the caller stops.
    ''' </summary>
    Private Function TiraFornecedorIgual() As Boolean

        Try

            TiraFornecedorIgual = False

            If chkFornecedor1.Checked AndAlso cbFornecedor2.Text = cbFornecedor1.Text Then chkFornecedor2.Checked = False


            If (chkFornecedor1.Checked AndAlso cbFornecedor3.Text = cbFornecedor1.Text) Or _
                (chkFornecedor2.Checked AndAlso cbFornecedor3.Text = cbFornecedor2.Text) Then chkFornecedor3.Checked = False

            ' An earlier line may already have unchecked a slot, and an unchecked slot no longer
            ' counts as a reference. With slots 1, 2 and 4 all set to A, slot 2 is cleared first,
            ' and slot 4 is then cleared through slot 1's term.
            If (chkFornecedor1.Checked AndAlso cbFornecedor4.Text = cbFornecedor1.Text) Or _
                (chkFornecedor2.Checked AndAlso cbFornecedor4.Text = cbFornecedor2.Text) Or _
                (chkFornecedor3.Checked AndAlso cbFornecedor4.Text = cbFornecedor3.Text) Then chkFornecedor4.Checked = False

            Return True

        Catch

        End Try

    End Function

    Private Sub PwBtCadastros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwBtCadastros.Click



    End Sub


End Class
