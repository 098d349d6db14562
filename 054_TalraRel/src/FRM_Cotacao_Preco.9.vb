' Turns a price quote's grid rows into purchase orders and rearranges the quote grid (GridView2)
' for viewing and printing. MenuEncomendar is the entry point for closing a quote. It validates
' and saves the quote, drops rows with no chosen supplier, then calls EncomendarLojas or
' Encomendar, and calls CancelaPedidosCompra when either fails.
' SelecionarProdutosFornecedorSimples filters GridView2 to one supplier and store, writes each
' remaining row through two stored procedures, then prints, exports to Excel and may e-mail the
' order. The helpers share GridView2 column names, the store list in GridView5 (a store is picked
' when its "Marcar" text is "Checked") and the quote code in txtCodigoCotacao, which links every
' order row to the quote.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

    'Vars Simples---------------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Function SelecionarProdutosFornecedorSimples(ByVal CodFornecedor As Integer, ByVal NomeFornecedor As String, ByVal CodLoja As Integer, ByVal NomeLoja As String) As Boolean

        ' Any exception is logged through GravaLogErro and the function then ends with its default
        ' result, False.
        Try

            Dim NroPedido As Decimal

            ' Clears the filters left by an earlier supplier and store pass before the new
            ' criteria are set.
            GridView2.Columns("Fornecedor2").ClearFilter()
            GridView2.Columns("Loja").ClearFilter()

            ' The criteria string is built from the code, while the name is only the display text.
            ' For example, CodFornecedor 15 gives "[Fornecedor2]=15".
            GridView2.Columns("Fornecedor2").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.Custom, Nothing, "[Fornecedor2]=" & CodFornecedor, "[Fornecedor]='" & NomeFornecedor & "'")
            GridView2.Columns("Loja").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.Custom, Nothing, "[Loja]=" & CodLoja, "[Nome]='" & NomeLoja & "'")

            GridView2.OptionsView.ColumnAutoWidth = True

            ' DataRowCount below counts only rows that pass both filters, so every loop over
            ' GridView2 that follows sees just this supplier and store.
            AtualizaTotaisGrade()

            ' When no row matches, nothing is saved, printed or sent, and the function still
            ' returns True.
            If GridView2.DataRowCount > 0 Then

                ' One order number covers every row of this supplier and store pair.
                NroPedido = GeraNumeroPedido()

                ' The NomeLoja argument is replaced here by the GridView5 row whose store code is
                ' CodLoja. That value alone decides the print title and the e-mail subject, and an
                ' empty name drops the "Loja:" part.
                For j = 0 To GridView5.DataRowCount - 1
                    ' The store code's display text is compared with CStr(CodLoja), so CodLoja 3
                    ' matches "3". If no row matches, the caller's NomeLoja is kept.
                    If GridView5.GetRowCellDisplayText(j, "Código Loja") = CStr(CodLoja) Then
                        NomeLoja = GridView5.GetRowCellDisplayText(j, "Nome Loja")
                        Exit For
                    End If
                Next

                'Monta SQl de Insert
                Dim Sql As String
                ' The index i refers to the filtered rows, so only rows of this supplier and store
                ' are written.
                For i = 0 To GridView2.DataRowCount - 1

                    ' The parameter list is positional, so its order must match
                    ' Pedidos_Compras_Insert. The fixed zero and the empty texts at the later
                    ' positions still fill their slots.
                    Sql = FuncoesDados.Formata_Numerico_Dados(NroPedido)
                    Sql = Sql & "," & FuncoesDados.Formata_Data_Dados_ST(Now.ToShortDateString)
                    Sql = Sql & "," & FuncoesDados.Formata_Data_Dados_ST(GridView2.GetRowCellDisplayText(i, "Entrega"))

                    Sql = Sql & "," & FuncoesDados.Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto"))
                    Sql = Sql & "," & FuncoesDados.Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Qtde"))

                    Sql = Sql & "," & FuncoesDados.Formata_Numerico_Dados(0)
                    Sql = Sql & "," & FuncoesDados.Formata_Texto_Dados(NomeFornecedor)
                    ' The supplier code is passed through the text formatter, while the store code
                    ' at the next slot goes through the numeric one.
                    Sql = Sql & "," & FuncoesDados.Formata_Texto_Dados(CodFornecedor)

                    Sql = Sql & "," & FuncoesDados.Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Preço Compra"))
                    Sql = Sql & "," & FuncoesDados.Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Valor"))

                    Sql = Sql & "," & FuncoesDados.Formata_Texto_Dados("")
                    Sql = Sql & "," & FuncoesDados.Formata_Numerico_Dados(CodLoja)

                    Sql = Sql & "," & FuncoesDados.Formata_Texto_Dados(GridView2.GetRowCellDisplayText(i, "Grupo"))
                    Sql = Sql & "," & FuncoesDados.Formata_Texto_Dados(GridView2.GetRowCellDisplayText(i, "Subgrupo"))
                    Sql = Sql & "," & FuncoesDados.Formata_Texto_Dados("")

                    ' The quote code is the last parameter. CancelaPedidosCompra deletes orders by
                    ' this same code.
                    Sql = Sql & "," & FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoCotacao.Text)

                    'Faz o insert dos produtos
                    If InserirRegistro("Execute Pedidos_Compras_Insert " & Sql) = False Then

                        ' A failed insert returns False at once. Rows already written for this
                        ' order stay in the database, and nothing is printed, exported or sent.
                        Return False

                    Else

                        ' Sql is cleared and reused for the second procedure. It takes the row's
                        ' own "Loja" column value, not CodLoja, as the store.
                        Sql = ""
                        Sql = Sql & FuncoesDados.Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto"))
                        Sql = Sql & "," & FuncoesDados.Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Loja"))
                        Sql = Sql & "," & FuncoesDados.Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Qtde"))

                        ' If this call fails, the Pedidos_Compras_Insert row for the same product
                        ' has already been written.
                        If InserirRegistro("Execute Pedidos_Compras_Encomendado " & Sql) = False Then Return False

                    End If

                Next

                FuncoesDados.ImpressoraEscolhida = "ok"

                If NomeLoja = "" Then
                    Me.ImprimeProdutos(True, "Pedido de compra Nº: " & NroPedido)
                Else
                    Me.ImprimeProdutos(True, "Pedido de compra Nº: " & NroPedido & "  Loja:" & NomeLoja)
                End If

                'Exporta o grid para excel
                FuncoesDados.VerificaDiretorio("c:\Ms\DraveDex\Relatorios")

                ' The file name comes from the order number, so NroPedido 1052 gives
                ' PedidoCompra1052.xls. The same path is attached to the e-mail below.
                GridView2.ExportToXls("C:\Ms\DraveDex\Relatorios\PedidoCompra" & NroPedido & ".xls")

                If Config.Config_Compras_Enviar_Email_Fornecedor Then

                    ' If the lookup fails, the e-mail is skipped. The order is already saved,
                    ' printed and exported, so success is still shown.
                    If FuncoesDados.ComCLS.ProcuraCampoBD("e-mail", "", Config.ConexaoDados, "SELECT [e-mail] FROM Fornecedores WHERE [Código Fornecedor] = " & CodFornecedor, Config.TemWEB) = False Then GoTo Proximo

                    ' Retorno1 holds the address found by the lookup. When it is empty the user is
                    ' asked, and an empty answer, including Cancel on the InputBox, skips the
                    ' e-mail.
                    If FuncoesDados.ComCLS.Retorno1 = "" Then

                        FuncoesDados.ComCLS.Retorno1 = InputBox("Confirme o e-mail do fornecedor...", "Fornecedor", "")

                        If FuncoesDados.ComCLS.Retorno1 = "" Then GoTo Proximo

                    End If

                    ' EmailTexto is a shared field on FuncoesDados, so it is reset before the body
                    ' is built. The body is HTML with <br> line breaks.
                    FuncoesDados.EmailTexto = ""

                    FuncoesDados.EmailTexto = FuncoesDados.EmailTexto & "DADOS PARA FATURAMENTO" & "<br>"
                    FuncoesDados.EmailTexto = FuncoesDados.EmailTexto & "CNPJ: " & Config.ConfigCNPJ & "<br>"

                    FuncoesDados.EmailAnexo = "C:\Ms\DraveDex\Relatorios\PedidoCompra" & NroPedido & ".xls"

                    If NomeLoja = "" Then
                        ' The recipient is lowercased, and the sender is sent as "<name>address"
                        ' built from the purchasing settings.
                        FuncoesInternet.EnviarEmail(FuncoesDados.ComCLS.Retorno1.ToLower, "<" & Config.Config_Compras_Nome_Email & ">" & Config.Config_Compras_Email, Config.Config_Compras_Servidor_SMTP, "Pedido de compra Nº: " & NroPedido, "", FuncoesDados.EmailTexto)
                    Else
                        FuncoesInternet.EnviarEmail(FuncoesDados.ComCLS.Retorno1.ToLower, "<" & Config.Config_Compras_Nome_Email & ">" & Config.Config_Compras_Email, Config.Config_Compras_Servidor_SMTP, "Pedido de compra Nº: " & NroPedido & "  Loja:" & NomeLoja, "", FuncoesDados.EmailTexto)
                    End If


                End If

Proximo:

                ' Reached both after sending and through GoTo Proximo, so the success message
                ' appears even when no e-mail was sent.
                FuncoesDados.MontaMsgBox("Pedido: " & NroPedido & "   Fornecedor: " & NomeFornecedor & vbCr & "gerado com sucesso!", 1, Config.paf_nome)

            End If

            ' Also returned when the filter left no rows.
            Return True

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try

    End Function
    'Cancela os pedidos de compras em carteira caso tenha sido feita alguma cotação
    Private Sub CancelaPedidosCompra()

        ' Undoes an order attempt for a quote with stores. It shows each checked store's column,
        ' deletes the quote's orders, refreshes the data, ungroups and restores column order. Any
        ' failure stops the remaining steps.
        Try

            ' Called with every flag True before the store and suggestion columns are shown again.
            EscondeExibeColunasImpressao(True, True, True, True, True, True)

            For i = 0 To GridView5.DataRowCount - 1

                If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                    ' A column named "Loja" plus the code of each checked store must exist in
                    ' GridView2. Any exception in this method is shown and logged, and the
                    ' remaining steps are skipped.
                    GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Visible = True
                    GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")).Caption = "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                End If


                ' This line sits inside the loop, so it runs once per GridView5 row with the same
                ' effect. If GridView5 has no rows, it never runs.
                GridView2.Columns("Sugestão").Visible = True

            Next

            ' Deletes every [Pedidos Compras] row carrying this quote code, both those just
            ' inserted and any from earlier. On failure, the refresh, ungrouping and reordering
            ' are skipped.
            If InserirRegistro("Delete from [Pedidos Compras] where [Código Cotação]=" & FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoCotacao.Text)) = False Then

                FuncoesDados.MontaMsgBox("Erro ao tentar cancelar pedidos feitos!", 3, Config.paf_nome)
                Exit Sub

            End If

            ' The order of steps is refresh, then ungroup, then restore column order with store
            ' columns placed.
            AtualizaDatasetFornecedores()

            'Verifica se tem fornecedor agrupado
            DesagrupaFornecedor()

            OrdenacaoOriginal(True)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try

    End Sub
    'Cancela os pedidos de compras em carteira caso tenha sido feita alguma cotação
    Private Sub CancelaPedidosCompraSimples()

        ' The same as CancelaPedidosCompra without showing store columns. OrdenacaoOriginal(True)
        ' still places store columns only when GBoxLojas is visible.
        Try

            EscondeExibeColunasImpressao(True, True, True, True, True, True)

            If InserirRegistro("Delete from [Pedidos Compras] where [Código Cotação]=" & FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoCotacao.Text)) = False Then

                FuncoesDados.MontaMsgBox("Erro ao tentar cancelar pedidos feitos!", 3, Config.paf_nome)
                Exit Sub

            End If

            AtualizaDatasetFornecedores()

            'Verifica se tem fornecedor agrupado
            DesagrupaFornecedor()

            OrdenacaoOriginal(True)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try

    End Sub
    ''' <summary>
    ''' Puts six columns in positions 0 to 5: code, name, the given suggestion column, unit, the
    ''' given supplier column and Valor. Columns not named keep their relative order after these. An
    ''' unknown column name stops the method, leaving the later positions unset, and the error is
    ''' shown and logged.
    ''' </summary>
    Private Sub OrdenaImpresso(ByVal NomeColunaSugestao As String, ByVal ColunaFornecedor As String)

        Try

            Dim i As Integer = 0

            GridView2.Columns("Código Produto").VisibleIndex = i
            i = i + 1

            GridView2.Columns("Nome Produto").VisibleIndex = i
            i = i + 1

            GridView2.Columns(NomeColunaSugestao).VisibleIndex = i
            i = i + 1

            GridView2.Columns("Unidade Compra").VisibleIndex = i
            i = i + 1

            GridView2.Columns(ColunaFornecedor).VisibleIndex = i
            i = i + 1

            GridView2.Columns("Valor").VisibleIndex = i


        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try


    End Sub
    'Recoloca as colunas em sua ordem original
    Private Sub OrdenacaoOriginal(ByVal OrdenarLojas As Boolean)

        ' Without stores, positions run from code at 0 to Fornecedor4 at 12. With stores 1 and 4
        ' checked and GBoxLojas visible, Loja1 is at 2, Loja4 at 3, Sugestão at 4 and Fornecedor4
        ' at 14.
        Try

            'Ordena o Grid
            Dim i As Integer = 0

            GridView2.Columns("Código Produto").VisibleIndex = i
            i = i + 1

            GridView2.Columns("Nome Produto").VisibleIndex = i

            If OrdenarLojas Then

                If Me.GBoxLojas.Visible Then

                    For j = 0 To GridView5.DataRowCount - 1

                        If GridView5.GetRowCellDisplayText(j, "Marcar") = "Checked" Then
                            ' i is raised before each store column, so the checked stores take
                            ' consecutive slots right after the name.
                            i = i + 1
                            GridView2.Columns("Loja" & GridView5.GetRowCellDisplayText(j, "Código Loja")).VisibleIndex = i
                        End If

                    Next

                End If

            End If

            i = i + 1
            GridView2.Columns("Sugestão").VisibleIndex = i
            i = i + 1

            GridView2.Columns("Unidade Compra").VisibleIndex = i
            i = i + 1

            GridView2.Columns("Preço Compra").VisibleIndex = i
            i = i + 1

            GridView2.Columns("Valor").VisibleIndex = i
            i = i + 1

            GridView2.Columns("Fornecedor").VisibleIndex = i
            i = i + 1

            GridView2.Columns("Pagamento").VisibleIndex = i
            i = i + 1

            GridView2.Columns("Entrega").VisibleIndex = i
            i = i + 1

            GridView2.Columns("Fornecedor1").VisibleIndex = i
            i = i + 1

            GridView2.Columns("Fornecedor2").VisibleIndex = i
            i = i + 1

            GridView2.Columns("Fornecedor3").VisibleIndex = i
            i = i + 1

            GridView2.Columns("Fornecedor4").VisibleIndex = i

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try


    End Sub
    'Desagrupa os itens quando estes foram agrupados por Fornecedores
    Private Sub DesagrupaFornecedor()

        ' Restores the captions of the checked supplier columns from their combo boxes, since
        ' AgrupaFornecedor sets all four captions to "Preço". Exceptions are swallowed silently,
        ' so a failure can leave the grouping half applied.
        Try

            If Me.chkFornecedor1.Checked = True Then GridView2.Columns("Fornecedor1").Caption = Me.cbFornecedor1.Text
            If Me.chkFornecedor2.Checked = True Then GridView2.Columns("Fornecedor2").Caption = Me.cbFornecedor2.Text
            If Me.chkFornecedor3.Checked = True Then GridView2.Columns("Fornecedor3").Caption = Me.cbFornecedor3.Text
            If Me.chkFornecedor4.Checked = True Then GridView2.Columns("Fornecedor4").Caption = Me.cbFornecedor4.Text

            GridView2.ClearGrouping()

            ' GroupIndex 0 and 1 nest Subgrupo inside Grupo.
            Me.ColGrupo.GroupIndex = 0
            Me.ColGrupo.Group()

            Me.ColSubgrupo.GroupIndex = 1
            Me.ColSubgrupo.Group()

            ' Grouped columns are hidden from the data rows and appear only as group headers.
            GridView2.OptionsView.ShowGroupedColumns = False

            ' Only a quote that is not simple renames the Fornecedor column to "Vencedor". A
            ' simple quote keeps the current caption.
            If Me.blnCotacaoSimples = False Then
                GridView2.Columns("Fornecedor").Caption = "Vencedor"

            End If

            Me.ColFornecedor.Visible = True

            GridView2.RefreshData()

        Catch ex As Exception
        End Try

    End Sub
    'Agrupa os itens por Fornecedor
    Private Sub AgrupaFornecedor()

        Try

            ' Nests rows as Fornecedor, then Pagamento, Entrega, Grupo and Subgrupo. Exceptions
            ' are swallowed silently.
            GridView2.ClearGrouping()

            Me.ColFornecedor.GroupIndex = 0
            Me.ColFornecedor.Group()

            Me.ColPagamento.GroupIndex = 1
            Me.ColPagamento.Group()

            Me.ColEntrega.GroupIndex = 2
            Me.ColEntrega.Group()

            Me.ColGrupo.GroupIndex = 3
            Me.ColGrupo.Group()

            Me.ColSubgrupo.GroupIndex = 4
            Me.ColSubgrupo.Group()

            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.RefreshData()

            ' All four price columns get the same caption, but DesagrupaFornecedor restores only
            ' those whose checkbox is checked.
            GridView2.Columns("Fornecedor1").Caption = "Preço"
            GridView2.Columns("Fornecedor2").Caption = "Preço"
            GridView2.Columns("Fornecedor3").Caption = "Preço"
            GridView2.Columns("Fornecedor4").Caption = "Preço"

        Catch ex As Exception
        End Try

    End Sub
    'Agrupa os itens por Fornecedor
    Private Sub AgrupaFornecedorSimples()

        Try

            ' Same nesting as AgrupaFornecedor with Loja added as the outermost level, so every
            ' other group index moves up by one.
            GridView2.ClearGrouping()

            GridView2.Columns("Loja").GroupIndex = 0
            GridView2.Columns("Loja").Group()

            Me.ColFornecedor.GroupIndex = 1
            Me.ColFornecedor.Group()

            Me.ColPagamento.GroupIndex = 2
            Me.ColPagamento.Group()

            Me.ColEntrega.GroupIndex = 3
            Me.ColEntrega.Group()

            Me.ColGrupo.GroupIndex = 4
            Me.ColGrupo.Group()

            Me.ColSubgrupo.GroupIndex = 5
            Me.ColSubgrupo.Group()

            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.RefreshData()

            GridView2.Columns("Fornecedor1").Caption = "Preço"
            GridView2.Columns("Fornecedor2").Caption = "Preço"
            GridView2.Columns("Fornecedor3").Caption = "Preço"
            GridView2.Columns("Fornecedor4").Caption = "Preço"

        Catch ex As Exception
        End Try

    End Sub
    Private Function MenuEncomendar() As Boolean

        ' Returns True only after the orders are created, the quote is marked closed and the form
        ' is cleared. Every Exit Try leaves with False, and Finally restores the cursor.
        MenuEncomendar = False

        Try

            If Me.chkEncerrada.Checked Then
                FuncoesDados.MontaMsgBox("Esta cotação já foi encerrada e não pode ser atualizada!", 1, Config.paf_nome)
                Exit Try
            End If

            ' Stops when none of the four supplier checkboxes is checked.
            If Me.chkFornecedor1.Checked = False And Me.chkFornecedor2.Checked = False And Me.chkFornecedor3.Checked = False And Me.chkFornecedor4.Checked = False Then
                Call FuncoesDados.MontaMsgBox("Escolha algum fornecedor para a cotação!", 1, Config.paf_nome)
                Exit Try
            End If

            'Marca o grid para não fechar se não escolheu o fornecedor vencedor de nenhuma cotação
            Dim Continuar As Boolean = False

            ' At least one row must have a chosen winning supplier before going on.
            For i = 0 To GridView2.DataRowCount - 1

                If GridView2.GetRowCellDisplayText(i, "Fornecedor") <> "" Then
                    Continuar = True
                    Exit For
                End If

            Next

            If Continuar = False Then

                Call FuncoesDados.MontaMsgBox("Escolha algum fornecedor para a cotação!", 1, Config.paf_nome)
                Exit Try

            End If

            If TiraFornecedorIgual() = False Then
                MenuEncomendar = False
                Exit Try
            End If


            ' Answering No ends the process before anything is saved.
            If FuncoesDados.MontaMsgBox("Confirma fechamento de cotação e encomenda para os fornecedores vencedores?", 4, Config.paf_nome) = vbNo Then
                MenuEncomendar = False
                Exit Try
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim TemSemFornecedor As Boolean = False

            ' The quote is saved before delivery dates and quantities are checked, so a stop at
            ' those checks leaves it saved but not closed.
            If GravarCotacao(False) = False Then
                Exit Try
            Else

                For i = 0 To GridView2.DataRowCount - 1

                    ' Only rows with a chosen supplier must have a delivery date. The first
                    ' offending row is focused for the user.
                    If GridView2.GetRowCellDisplayText(i, "Entrega") = "" And GridView2.GetRowCellDisplayText(i, "Fornecedor") <> "" Then
                        GridView2.FocusedRowHandle = i
                        Call FuncoesDados.MontaMsgBox("Prazo de entrega não pode ficar em branco!", 2, Config.paf_nome)
                        Exit Try
                    End If

                Next

                'Verifica se todos os itens estão com qtde de sugestão diferente de 0
                For i = 0 To GridView2.DataRowCount - 1

                    ' This check runs before rows without a supplier are removed, so those rows
                    ' also block the process when their Sugestão text is "0".
                    If GridView2.GetRowCellDisplayText(i, "Sugestão") = "0" Then
                        GridView2.FocusedRowHandle = i
                        Call FuncoesDados.MontaMsgBox("Existem produtos sem quantidade para encomenda. Ajuste a quantidade desejada para continuar!", 2, Config.paf_nome)
                        Exit Try
                    End If

                Next

                For i = 0 To GridView2.DataRowCount - 1

                    If GridView2.GetRowCellDisplayText(i, "Fornecedor") = "" Then

                        ' Only one confirmation is asked, at the first row without a supplier, and
                        ' the answer applies to all such rows.
                        If FuncoesDados.MontaMsgBox("Existem produtos sem fornecedor escolhido, se escolher sim estes serão excluidos do Pedido!", 4, Config.paf_nome) = vbNo Then
                            MenuEncomendar = False
                            Exit Try
                        Else
                            TemSemFornecedor = True
                            Exit For
                        End If

                    End If

                Next

                If TemSemFornecedor Then

                    ' The loop runs backwards so that removing a row does not shift the indexes of
                    ' rows still to be visited. RemoveItem takes the index as a string.
                    For i = GridView2.DataRowCount - 1 To 0 Step -1

                        If GridView2.GetRowCellDisplayText(i, "Fornecedor") = "" Then
                            RemoveItem(CStr(i))
                        End If

                    Next

                End If

                ' Totals are recomputed after the removals and before the orders are built from
                ' the grid.
                AtualizaTotaisGrade()

                ' A visible store panel selects the store-based ordering path.
                If Me.GBoxLojas.Visible = True Then

                    If EncomendarLojas() = False Then
                        ' On failure, every order already written under this quote code is deleted
                        ' and the grid is restored, and the quote stays open.
                        CancelaPedidosCompra()
                        Exit Try
                    End If

                Else

                    If Encomendar() = False Then
                        CancelaPedidosCompra()
                        Exit Try
                    End If

                End If

                'Atualiza o banco de dados e dataset
                InserirRegistro("Update [Cotação de Preços] set Encerrado=1 Where [Código Cotação]=" & FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoCotacao.Text))

                ' Once the quote is marked closed, the supplier dataset is refreshed and the form
                ' is cleared for a new quote.
                AtualizaDatasetFornecedores()

                LimpaCotacao()

                MenuEncomendar = True

            End If

        Catch ex As Exception

            ' Errors are shown and logged, and the function returns False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Function

End Class
