' Deletes the purchase order on the focused grid row, switches the search controls between
' date-range and quick-text modes, and opens the edit screen for an order. The delete routine
' reads the order number and store from the grid, then follows one of two paths chosen by
' RdPendentes: pending orders reverse each line's ordered quantity through a stored procedure and
' delete it, while delivered orders are refused if a linked payable is already paid, and otherwise
' reverse stock, delete the delivered rows and their payables, and can emit a return invoice.
' UsarCLS supplies the connection and TemWEB flag for every query, and its Retorno1 slot carries
' each lookup result into the next step, so lookups must be read before the next one runs.
' Successful deletes and edits end by calling Filtrar(False) to reload the grid.
Imports TalraRel.FuncoesDados
Partial Public Class FRM_Lista_Pedidos_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function ExcluirPedido() As Boolean
        ' The result starts False, so every Exit Try reached before the final assignment returns
        ' False.
        ExcluirPedido = False
        Dim codigo_pedido As String, codigo_loja As String
        Dim dts As DataSet, conta_dts As DataSet
        Dim CONTADOR As Integer, CONTADOR2 As Integer
        Dim SQL_CPA As String, SQL_PC As String, SQL_PCE As String
        UsarCLS.RotinaErro = "ExcluirPedido"

        Try
            'procura registro selecionado
            codigo_pedido = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Pedido")
            codigo_loja = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja")
            ' DevExpress gives group rows and the invalid handle negative values, so a negative
            ' handle means no data row is focused and nothing is deleted.
            If GridView1.FocusedRowHandle < 0 Then
                ExcluirPedido = False
                Exit Try
            End If
            If codigo_pedido = "" Then
                ExcluirPedido = False
                Exit Try
            End If
            ' Both values are concatenated unquoted into the SQL below, so they must be numeric;
            ' Or evaluates both tests, and either one failing stops here.
            If Not IsNumeric(codigo_pedido) Or Not IsNumeric(codigo_loja) Then
                ExcluirPedido = False
                Exit Try
            End If

            ' The radio button picks the data set: pending orders live in [Pedidos Compras],
            ' delivered ones in [Pedidos Compras Entregues] together with their payables.
            If RdPendentes.Checked = True Then
                'deletar pedido pendente
                'certeza ?
                If MontaMsgBox("Excluir pedido " & codigo_pedido & " ?", MSGBOX_BOTOES.VBYesNo_4, UsarCLS.paf_nome) = MSGBOX_RESULTADO.VBno_7 Then
                    ExcluirPedido = False
                    Exit Try
                End If
                Cursor = Cursors.WaitCursor
                ' DoEvents lets the wait cursor paint before the blocking query runs.
                Application.DoEvents()
                'pega todos os pedidos que tem esse numero
                SQL_PC = "SELECT * FROM [Pedidos Compras] WHERE [Nº Pedido] = " & codigo_pedido & " AND Loja = " & codigo_loja
                dts = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SQL_PC, UsarCLS.TemWEB)
                For CONTADOR = 0 To dts.Tables(0).Rows.Count - 1
                    'deleta
                    If IsDBNull(dts.Tables(0).Rows(CONTADOR).Item("Código Produto")) = False Then
                        SQL_PCE = "Execute Pedidos_Compras_Encomendado "
                        SQL_PCE = SQL_PCE & Formata_Numerico_Dados(dts.Tables(0).Rows(CONTADOR).Item("Código Produto"))
                        SQL_PCE = SQL_PCE & "," & Formata_Numerico_Dados(dts.Tables(0).Rows(CONTADOR).Item("Loja"))
                        ' The ordered quantity is negated before being passed, e.g. a line of 12
                        ' units sends -12, so the procedure receives the reversal of that line.
                        SQL_PCE = SQL_PCE & "," & Formata_Numerico_Dados(-dts.Tables(0).Rows(CONTADOR).Item("Quantidade Pedido"))
                        ' The procedure runs before the row's delete; the loop stops at the first
                        ' failure, and lines already handled before it stay deleted.
                        If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, SQL_PCE, UsarCLS.TemWEB) <> True Then
                            ExcluirPedido = False
                            Exit Try
                        End If
                        ' The delete is keyed by order, store and product, so it removes every row
                        ' of this order that carries that product.
                        SQL_PC = "DELETE FROM [Pedidos Compras] WHERE [Nº Pedido] = "
                        SQL_PC = SQL_PC & Formata_Numerico_Dados(codigo_pedido) & " AND [Loja] = "
                        SQL_PC = SQL_PC & Formata_Numerico_Dados(codigo_loja) & " AND [Código Produto] = "
                        SQL_PC = SQL_PC & Formata_Numerico_Dados(dts.Tables(0).Rows(CONTADOR).Item("Código Produto"))
                        If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, SQL_PC, UsarCLS.TemWEB) <> True Then
                            ExcluirPedido = False
                            Exit Try
                        End If
                    End If
                Next
            Else
                'deletar pedido de compras
                'certeza ?
                If MontaMsgBox("Tem certeza que deseja excluir o pedido " & codigo_pedido & " ?" & ControlChars.Cr & _
                "As quantidades serão subtraídas do estoque !", MSGBOX_BOTOES.VBYesNo_4, UsarCLS.paf_nome) = MSGBOX_RESULTADO.VBno_7 Then
                    ExcluirPedido = False
                    Exit Try
                End If

                Cursor = Cursors.WaitCursor
                Application.DoEvents()
                'procura contas a pagar referente a esse pedido
                SQL_CPA = "SELECT * FROM [Contas a Pagar] WHERE [Nº Pedido] = " & codigo_pedido & " AND Loja = " & codigo_loja
                ' The payables are loaded once and reused both by the paid-check loop below and by
                ' the deletion loop after the stock reversal.
                conta_dts = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SQL_CPA, UsarCLS.TemWEB)
                'verifica se tem contas a pagar já pagas
                For CONTADOR2 = 0 To conta_dts.Tables(0).Rows.Count - 1
                    If IsDBNull(conta_dts.Tables(0).Rows(CONTADOR2).Item("N Controle")) = False Then
                        ' Any single paid payable blocks the whole deletion, and this check runs
                        ' before anything is changed.
                        If conta_dts.Tables(0).Rows(CONTADOR2).Item("Pagamento") = True Then
                            MontaMsgBox("A conta a pagar de controle " & conta_dts.Tables(0).Rows(CONTADOR2).Item("N Controle") & " referente a esse pedido já foi quitada e por isso o mesmo não pode ser excluído !", MSGBOX_BOTOES.VBOKOnly_2, UsarCLS.paf_nome)
                            ' The result is still False from the start, and the Finally block
                            ' restores the cursor.
                            Exit Try
                        End If
                    End If
                Next


                'certeza ?
                If TelaExpliqueTwo() = False Then
                    ExcluirPedido = False
                    Exit Try
                End If

                SQL_PC = "SELECT * FROM [Pedidos Compras Entregues] WHERE [Nº Pedido] = " & codigo_pedido & " AND Loja = " & codigo_loja
                dts = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SQL_PC, UsarCLS.TemWEB)
                For CONTADOR = 0 To dts.Tables(0).Rows.Count - 1
                    'deleta
                    If IsDBNull(dts.Tables(0).Rows(CONTADOR).Item("Código Produto")) = False Then
                        SQL_PCE = "Execute EstoqueAcrescentaCompra "
                        SQL_PCE = SQL_PCE & Formata_Numerico_Dados(dts.Tables(0).Rows(CONTADOR).Item("Código Produto"))
                        SQL_PCE = SQL_PCE & "," & Formata_Numerico_Dados(dts.Tables(0).Rows(CONTADOR).Item("Loja"))
                        ' The delivered quantity is negated, e.g. 5 units delivered sends -5, so
                        ' the stock call receives the reversal of that delivery.
                        SQL_PCE = SQL_PCE & "," & Formata_Numerico_Dados(-dts.Tables(0).Rows(CONTADOR).Item("Quantidade Entregue"))
                        If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, SQL_PCE, UsarCLS.TemWEB) <> True Then
                            ExcluirPedido = False
                            Exit Try
                        End If

                        ' The return-invoice step later reads these same rows filtered on Deletado
                        ' = 1, so it relies on them still being readable after this call.
                        If ComprasEntreguesDelete(UsarCLS.ConexaoDados, codigo_pedido, dts.Tables(0).Rows(CONTADOR).Item("Código Produto"), codigo_loja, True, Now(), UsarCLS.ConfigUsuarioNome, UsarCLS.arzMotivoPadrao) = False Then
                            ExcluirPedido = False
                            Exit Try
                        End If
                    End If
                Next

                'delleta contas a pagar
                For CONTADOR2 = 0 To conta_dts.Tables(0).Rows.Count - 1
                    If IsDBNull(conta_dts.Tables(0).Rows(CONTADOR2).Item("N Controle")) = False Then
                        If UsarCLS.ContasPagarDelete(UsarCLS.ConexaoDados, conta_dts.Tables(0).Rows(CONTADOR2).Item("N Controle"), codigo_loja, True, UsarCLS.ConfigUsuarioNome, Now, "DELETADO PEDIDO DE COMPRAS Nº " & codigo_pedido) = False Then
                            ExcluirPedido = False
                            Exit Try
                        End If
                    End If
                Next
            End If
            ' The Finally block resets this cursor after the message and any invoice step.
            Cursor = Cursors.WaitCursor
            MontaMsgBox("Pedido eliminado com sucesso !", MSGBOX_BOTOES.VBInformation_1, UsarCLS.paf_nome)


            ' Only the delivered path reaches this prompt. Any Exit Try from here
            ' on leaves the result False and skips the grid refresh, although the order is already
            ' deleted.
            If RdPendentes.Checked = False AndAlso MontaMsgBox("Deseja emitir a nota fiscal de devolução da mercadoria ?", MSGBOX_BOTOES.VBYesNo_4, UsarCLS.paf_nome) = MSGBOX_RESULTADO.VBYes_6 Then
                Cursor = Cursors.WaitCursor
                Application.DoEvents()
                Dim codigo_fornecedor As String
                Dim str_sql As String
                ' The supplier code lands in UsarCLS.Retorno1 and must be copied out now, because
                ' the number lookup below overwrites Retorno1.
                If UsarCLS.ProcuraCampos1("Código Fonrnecedor", UsarCLS.ConexaoDados, "SELECT [Código Fonrnecedor] FROM [Pedidos Compras Entregues] WHERE [Nº Pedido] = " & codigo_pedido & " AND [Loja] = " & codigo_loja & " AND Deletado = 1", UsarCLS.TemWEB) = True Then
                    codigo_fornecedor = UsarCLS.Retorno1
                Else
                    'ta errado
                    MontaMsgBox("O fornecedor desse pedido não foi encontrado !", MSGBOX_BOTOES.VBCritical_3, UsarCLS.paf_nome)
                    Exit Try
                End If
                ' Lines are grouped by product, price and tax fields so repeated deliveries merge,
                ' e.g. two deliveries of 3 and 2 units at the same price become one line of 5.
                str_sql = "SELECT "
                str_sql = str_sql & "	P.[Código Produto], "
                str_sql = str_sql & "	E.[Nome Produto], "
                str_sql = str_sql & "	P.[Preço], "
                str_sql = str_sql & "	P.[Alíquota ICMS] 'Imposto', "
                str_sql = str_sql & "	P.[Tributo ICMS] 'Tributo', "
                str_sql = str_sql & "	SUM(P.[Quantidade Entregue]) AS [Quantidade], "
                str_sql = str_sql & "	P.[Valor IPI] "
                str_sql = str_sql & "FROM "
                str_sql = str_sql & "	[Pedidos Compras Entregues] P INNER JOIN "
                str_sql = str_sql & "		[Estoque] E ON P.[Código Produto] = E.[Código Produto] AND P.[Loja] = E.[Loja] "
                str_sql = str_sql & "WHERE "
                str_sql = str_sql & "	P.[Nº Pedido] = " & codigo_pedido & " AND P.Loja = " & codigo_loja & " AND P.Deletado = 1 "
                str_sql = str_sql & "GROUP BY "
                str_sql = str_sql & "	P.[Código Produto], "
                str_sql = str_sql & "	E.[Nome Produto], "
                str_sql = str_sql & "	P.[Preço], "
                str_sql = str_sql & "	P.[Alíquota ICMS], "
                str_sql = str_sql & "	P.[Tributo ICMS], "
                str_sql = str_sql & "	P.[Valor IPI]"
                ' The procedure name is sent as the query; the new invoice number comes back in
                ' Retorno1 and becomes the first argument of EmiteNotaFiscal.
                If UsarCLS.ProcuraCampos1("Nº NFD Atual", UsarCLS.ConexaoDados, "Nota_Fiscal_Devolucao_Gera_Proximo_Numero", UsarCLS.TemWEB) = False Then
                    MsgBox("Erro ao gerar nº da nota fiscal !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                    Exit Try
                End If
                ' The note type "NFD" and the SQL built above drive the invoice; a False return
                ' exits before the grid refresh.
                If UsarCLS.EmiteNotaFiscal(UsarCLS.Retorno1, codigo_fornecedor, 0, 0, 0, UsarCLS.ConexaoDados, "NFD", "C:\Ms\Sellerionet\Sellerionet.ini", UsarCLS.TerminalNumero, str_sql, 0, UsarCLS.ConfigLoja, 0, True, UsarCLS.TemWEB, False) = True Then
                    MsgBox("Impressão da nota fiscal OK !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Else
                    MsgBox("Erro ao emitir nota fiscal !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                    Exit Try
                End If
            End If

            ' Reached only when every earlier step succeeded, so the grid reloads the list without
            ' the deleted order.
            Filtrar(False)
            'deu certo
            If RdPendentes.Checked = True And GridView1.DataRowCount = 0 Then
                ExcluirPedido = True
                CloseFRM()
                Exit Try
            End If
            ExcluirPedido = True
        Catch ex As Exception
            ' Any exception is both shown and logged, and the result stays False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit, including each Exit Try, so the cursor never stays on wait.
            Cursor = Cursors.Default
            Application.DoEvents()
        End Try
    End Function

    Private Sub cbPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPesquisa.SelectedIndexChanged
        Try
            ' In pending mode the combo change is ignored, and the date and search controls keep
            ' their current visibility.
            If RdPendentes.Checked = True Then
                Exit Try
            End If

            ' Index 0 shows the date-range fields, and index 1 shows the quick-search box; both
            ' clear the box so an old search text is not reused.
            Select Case cbPesquisa.SelectedIndex
                Case 0
                    Label1.Visible = True
                    Label2.Visible = True
                    txtDataInicio.Visible = True
                    txtDataFim.Visible = True
                    txtBuscaRapida.Text = Nothing
                    txtBuscaRapida.Visible = False
                Case 1
                    Label1.Visible = False
                    Label2.Visible = False
                    txtDataInicio.Visible = False
                    txtDataFim.Visible = False
                    txtBuscaRapida.Text = Nothing
                    txtBuscaRapida.Visible = True
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbPesquisa.KeyDown
        Try

            ' Enter moves focus to the input that matches the current search mode.
            If e.KeyCode = Keys.Enter Then
                Select Case cbPesquisa.SelectedIndex
                    Case 0
                        FuncoesDados.LimpaeFoco(txtDataInicio, False)
                        ' Leaving Handled False lets the key continue to other handlers.
                        e.Handled = False
                    Case 1
                        FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                        e.Handled = False
                End Select
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter in the quick-search box runs Filtrar with True, while the refreshes after
                ' delete and edit pass False.
                Filtrar(True)
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuEditar.Click
        Try
            ' Any exception from the edit routine is swallowed here without a message.
            CompraEdita()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the edit screen reports a change, and the grid is reloaded only in
    ''' that case.
    ''' </summary>
    Private Function CompraEdita() As Boolean
        CompraEdita = False
        Try
            'verifica se tem dados
            If GridView1.DataRowCount = 0 Then
                CompraEdita = False
                Exit Try
            End If
            'COMPRA VISIVEL - BOTÃO EDITAR
            If GridView1.FocusedRowHandle < 0 Then
                CompraEdita = False
                Exit Try
            End If
            'verifica direito acesso
            If UsarCLS.ChecaDireitoAcesso("EDITAR PEDIDO DE COMPRA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1) = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Try
            End If

            ' Only the displayed order number is passed, not the store, and a True return from the
            ' edit screen triggers the reload.
            If TelaCompraEdita(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Pedido")) = True Then
                Filtrar(False)
                CompraEdita = True
            Else
                CompraEdita = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
