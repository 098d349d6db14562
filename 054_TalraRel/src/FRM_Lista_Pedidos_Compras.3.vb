' Deletes the purchase order focused in GridView1 and handles this list form's search, edit and
' print commands. RdPendentes chooses the delete path: a pending order has its ordered quantities
' reversed and its rows removed. A delivered order is refused while any linked payable is paid;
' otherwise stock, stock history, the inventory sheet, the delivery rows and the payables are
' reversed row by row, and a return invoice is optionally issued. Each successful path ends with
' Filtrar(False, False) so the grid shows the new data.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Lista_Pedidos_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the deletion and any requested return invoice finish; every early
    ''' exit, refusal or exception leaves the False set on the next line.
    ''' </summary>
    Private Function ExcluirPedido() As Boolean
        ExcluirPedido = False
        Try
            Dim strSQL As String
            Dim dsDados As DataSet
            Dim dsDados1 As DataSet
            Dim Registros As Integer
            Dim strFornecedor As String
            Dim strSQLNF As String
            ' Both values are read from the focused row before it is checked, and they are used
            ' only after the checks below pass.
            Dim strNumero As String = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Pedido")
            Dim strLoja As String = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja")
            Dim strEstoqueAnterior As String = ""
            Dim strEstoqueNovo As String = ""

            If GridView1.FocusedRowHandle < 0 Then
                ExcluirPedido = False
                Exit Function
            End If

            If strNumero = "" Then
                ExcluirPedido = False
                Exit Function
            End If

            ' Order number and store are joined straight into the SQL text below, so both must be
            ' numeric. A blank store, for example, returns False before any prompt appears.
            If Not IsNumeric(strNumero) OrElse Not IsNumeric(strLoja) Then
                ExcluirPedido = False
                Exit Function
            End If

            '[Tira os produtos ainda não encomendados]
            If RdPendentes.Checked = True Then

                ' Style 4 gives a Yes/No prompt, and answering No leaves the data unchanged.
                If MontaMsgBox("Excluir pedido " & strNumero & " ?", 4, Config.paf_nome) = vbNo Then
                    ExcluirPedido = False
                    Exit Function
                End If

                Cursor = Cursors.WaitCursor
                Application.DoEvents()

                strSQL = "SELECT * FROM [Pedidos Compras] WHERE [Nº Pedido] = " & strNumero & " AND Loja = " & strLoja
                dsDados = ComCLS.RetornaDataSet(Config.ConexaoDados, strSQL, Config.TemWEB, True)
                ' Each order row with a product is handled on its own. A failure on a later row
                ' stops the loop, but rows already processed keep their changes.
                For Registros = 0 To dsDados.Tables(0).Rows.Count - 1
                    If Not IsDBNull(dsDados.Tables(0).Rows(Registros)("Código Produto")) Then
                        strSQL = "Execute Pedidos_Compras_Encomendado "
                        strSQL += Formata_Numerico_Dados(dsDados.Tables(0).Rows(Registros)("Código Produto"))
                        strSQL += "," & Formata_Numerico_Dados(dsDados.Tables(0).Rows(Registros)("Loja"))
                        ' The ordered quantity is negated before it goes to
                        ' Pedidos_Compras_Encomendado, so an order of 12 units is sent as -12.
                        strSQL += "," & Formata_Numerico_Dados(-dsDados.Tables(0).Rows(Registros)("Quantidade Pedido"))
                        If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, strSQL, Config.TemWEB) = False Then
                            ExcluirPedido = False
                            Exit Function
                        End If

                        ' The delete runs only after the procedure call succeeds, and it removes
                        ' just this product's line of the order.
                        strSQL = "DELETE FROM [Pedidos Compras] WHERE [Nº Pedido] = "
                        strSQL += Formata_Numerico_Dados(strNumero) & " AND [Loja] = "
                        strSQL += Formata_Numerico_Dados(strLoja) & " AND [Código Produto] = "
                        strSQL += Formata_Numerico_Dados(dsDados.Tables(0).Rows(Registros)("Código Produto"))
                        If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, strSQL, Config.TemWEB) = False Then
                            ExcluirPedido = False
                            Exit Function
                        End If
                    End If
                Next
            Else
                '[Exclui pedidos de mercadorias já entregues e realiza carga de estoque, deletando também folha de inventário]
                If MontaMsgBox("Tem certeza que deseja excluir o pedido " & strNumero & " ?" & vbCr & "As quantidades serão subtraídas do estoque !", 4, Config.paf_nome) = vbNo Then
                    ExcluirPedido = False
                    Exit Function
                End If

                Cursor = Cursors.WaitCursor
                Application.DoEvents()

                '[Verifica se existe alguma conta a pagar quitada referente a esse pedido, se existir
                '[não deixa excluir porque é financeiramente inviável]
                strSQL = "SELECT * FROM [Contas a Pagar] WHERE [Nº Pedido] = " & strNumero & " AND Loja = " & strLoja
                ' These payables are kept in dsDados1 because they are checked here and then
                ' deleted at the end of this path.
                dsDados1 = ComCLS.RetornaDataSet(Config.ConexaoDados, strSQL, Config.TemWEB, True)
                For Registros = 0 To dsDados1.Tables(0).Rows.Count - 1
                    If Not IsDBNull(dsDados1.Tables(0).Rows(Registros)("N Controle")) Then
                        ' This check runs before any write, so a paid payable leaves the order,
                        ' stock and payables untouched and the function returns False.
                        If dsDados1.Tables(0).Rows(Registros)("Pagamento") = True Then
                            MontaMsgBox("A conta a pagar de controle " & dsDados1.Tables(0).Rows(Registros)("N Controle") & " referente a esse " & _
                                        "pedido já foi quitada e por isso o mesmo não pode ser excluído !", 2, Config.paf_nome)
                            Exit Function
                        End If
                    End If
                Next

                ' This is a second confirmation. Declining it returns False before stock is
                ' changed.
                If TelaExpliqueTwo() = False Then
                    ExcluirPedido = False
                    Exit Function
                End If

                '[Exclui os produtos já entregues]
                strSQL = "SELECT * FROM [Pedidos Compras Entregues] WHERE [Nº Pedido] = " & strNumero & " AND Loja = " & strLoja
                dsDados = ComCLS.RetornaDataSet(Config.ConexaoDados, strSQL, Config.TemWEB, True)
                For Registros = 0 To dsDados.Tables(0).Rows.Count - 1
                    If Not IsDBNull(dsDados.Tables(0).Rows(Registros)("Código Produto")) Then
                        ' The stock level is read before the change so the history record below
                        ' can store the earlier figure.
                        strEstoqueAnterior = ComCLS.GetQuantidadeAtualEstoque(Config.ConexaoDados, dsDados.Tables(0).Rows(Registros)("Código Produto").ToString, _
                                                                                            dsDados.Tables(0).Rows(Registros)("Loja").ToString, False, "")

                        ' The figure passed as the new value is the negated delivered quantity: 8
                        ' units delivered gives -8.
                        strEstoqueNovo = Formata_Numerico_Dados(-dsDados.Tables(0).Rows(Registros)("Quantidade Entregue"))

                        strSQL = "Execute EstoqueAcrescentaCompra "
                        strSQL += Formata_Numerico_Dados(dsDados.Tables(0).Rows(Registros)("Código Produto"))
                        strSQL += "," & Formata_Numerico_Dados(dsDados.Tables(0).Rows(Registros)("Loja"))
                        ' The delivered quantity is negated so the stored procedure takes it back
                        ' out of stock.
                        strSQL += "," & Formata_Numerico_Dados(-dsDados.Tables(0).Rows(Registros)("Quantidade Entregue"))
                        If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, strSQL, Config.TemWEB) = False Then
                            ExcluirPedido = False
                            Exit Function
                        End If

                        ' The return value is not checked, so a failure to record history does not
                        ' stop the deletion.
                        ComCLS.GravarHistoricoMovimentacaoEstoque(Config.ConexaoDados, dsDados.Tables(0).Rows(Registros)("Código Produto").ToString, strEstoqueAnterior, _
                        strEstoqueNovo, "SAIDA", "EXCLUIR PEDIDO DE COMPRA", dsDados.Tables(0).Rows(Registros)("Loja").ToString, False, "")

                        '[Exclui do inventário]
                        If ComCLS.Folha_Inventario_Update_Entrada(dsDados.Tables(0).Rows(Registros)("Código Produto"), -(dsDados.Tables(0).Rows(Registros)("Quantidade Entregue") * _
                                                                                                                           CDbl2(dsDados.Tables(0).Rows(Registros)("Dividido por"))), _
                                                                                                                           CDbl2(dsDados.Tables(0).Rows(Registros)("Preço")) / CDbl2(dsDados.Tables(0).Rows(Registros)("Dividido por")), _
                                                                                                                           dsDados.Tables(0).Rows(Registros)("Data Entrega"), dsDados.Tables(0).Rows(Registros)("Loja"), _
                                                                                                                           True, "", Nothing) = False Then
                            ' An inventory-sheet failure only warns the user, and the loop
                            ' continues with the delivery delete.
                            MsgBox("Ocorreu algum erro ao atualizar folha de inventário, a mesma poderá apresentar diferenças de estoque !", MsgBoxStyle.Critical, Config.paf_nome)
                        End If

                        '[Exclui as entregas do pedido de compra]
                        If FuncoesDados.ComprasEntreguesDelete(Config.ConexaoDados, strNumero, dsDados.Tables(0).Rows(Registros)("Código Produto"), strLoja, True, Now, Config.ConfigUsuarioNome, _
                                                               ComCLS.arzMotivoPadrao) = False Then
                            ExcluirPedido = False
                            Exit Function
                        End If
                    End If
                Next

                '[Exclui as contas a pagar]
                For Registros = 0 To dsDados1.Tables(0).Rows.Count - 1
                    If Not IsDBNull(dsDados1.Tables(0).Rows(Registros)("N Controle")) Then
                        If ComCLS.ContasPagarDelete(Config.ConexaoDados, dsDados1.Tables(0).Rows(Registros)("N Controle"), strLoja, True, Config.ConfigUsuarioNome, _
                                                    Now, "DELETADO PEDIDO DE COMPRAS Nº " & strNumero) = False Then
                            ExcluirPedido = False
                            Exit Function
                        End If
                    End If
                Next

            End If
            Cursor = Cursors.WaitCursor
            MontaMsgBox("Pedido eliminado com sucesso !", 1, Config.paf_nome)

            ' This is offered only after the delivered path, which marks the delivered rows
            ' Deletado = 1.
            If Not RdPendentes.Checked AndAlso MontaMsgBox("Deseja emitir a nota fiscal de devolução da mercadoria ?", 4, Config.paf_nome) = vbYes Then
                Cursor = Cursors.WaitCursor
                Application.DoEvents()

                '[Descobre o fornecedor]
                If ComCLS.ProcuraCampos1("Código Fonrnecedor", Config.ConexaoDados, "SELECT [Código Fonrnecedor] FROM [Pedidos Compras Entregues] WHERE [Nº Pedido] = " & strNumero & " AND [Loja] = " & strLoja & " AND Deletado = 1", Config.TemWEB) = True Then
                    ' The supplier is copied out here because Retorno1 is read again below for the
                    ' invoice number.
                    strFornecedor = ComCLS.Retorno1
                Else
                    MontaMsgBox("O fornecedor desse pedido não foi encontrado !", 3, Config.paf_nome)
                    Exit Function
                End If

                '[Gera o SQL para o armazenamento]
                strSQLNF = "SELECT "
                strSQLNF += vbTab & "P.[Código Produto], "
                strSQLNF += vbTab & "E.[Nome Produto], "
                strSQLNF += vbTab & "P.[Preço], "
                strSQLNF += vbTab & "P.[Alíquota ICMS] 'Imposto', "
                strSQLNF += vbTab & "P.[Tributo ICMS] 'Tributo', "
                ' Grouping adds up repeated deliveries of the same product, price and taxes.
                ' Deliveries of 4 and 6 become one invoice line of 10.
                strSQLNF += vbTab & "SUM(P.[Quantidade Entregue]) AS [Quantidade], "
                strSQLNF += vbTab & "P.[Valor IPI] "
                strSQLNF += "FROM "
                strSQLNF += vbTab & "[Pedidos Compras Entregues] P INNER JOIN "
                strSQLNF += vbTab & vbTab & "[Estoque] E ON P.[Código Produto] = E.[Código Produto] AND P.[Loja] = E.[Loja] "
                strSQLNF += "WHERE "
                strSQLNF += vbTab & "P.[Nº Pedido] = " & strNumero & " AND P.Loja = " & strLoja & " AND P.Deletado = 1 "
                strSQLNF += "GROUP BY "
                strSQLNF += vbTab & "P.[Código Produto], "
                strSQLNF += vbTab & "E.[Nome Produto], "
                strSQLNF += vbTab & "P.[Preço], "
                strSQLNF += vbTab & "P.[Alíquota ICMS], "
                strSQLNF += vbTab & "P.[Tributo ICMS], "
                strSQLNF += vbTab & "P.[Valor IPI]"

                ' The next return-invoice number comes from
                ' Nota_Fiscal_Devolucao_Gera_Proximo_Numero, and it is read from Retorno1 in the
                ' call below.
                If ComCLS.ProcuraCampos1("Nº NFD Atual", Config.ConexaoDados, "Nota_Fiscal_Devolucao_Gera_Proximo_Numero", _
                                             Config.TemWEB) = False Then
                    MsgBox("Erro ao gerar nº da nota fiscal !", MsgBoxStyle.Critical, Config.paf_nome)
                    Exit Function
                End If

                '[Primeiro passo imprimir a nota da entrada da mercadoria]
                If ComCLS.EmiteNotaFiscal(CLng(ComCLS.Retorno1), strFornecedor, 0, 0, 0, Config.ConexaoDados, "NFD", "C:\Ms\Misterchefnet\Misterchefnet.ini", _
                                                Config.TerminalNumero, strSQLNF, 0, ClasseFuncoesGerais.ConfigLoja, 0, True, Config.TemWEB, False) = True Then

                    MsgBox("Impressão da nota fiscal OK !", MsgBoxStyle.Information, Config.paf_nome)
                Else
                    MsgBox("Erro ao emitir nota fiscal !", MsgBoxStyle.Critical, Config.paf_nome)
                    ' Invoice errors exit before Filtrar runs, so the grid is not refreshed and
                    ' the function returns False even though the order is already deleted.
                    Exit Function
                End If
            End If

            ' The grid is refreshed so the deleted order disappears from the list.
            Filtrar(False, False)

            '[Se estiver pendente e não tiver mais nada para entregar], sai da tela
            If RdPendentes.Checked = True And GridView1.DataRowCount = 0 Then
                ExcluirPedido = True
                CloseFRM()
                Exit Function
            End If

            ExcluirPedido = True
        Catch ex As Exception
            ' The error is shown and logged, and the function returns the False set at its start.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' The cursor is restored on every path, including early exits taken before it was
            ' changed.
            Cursor = Cursors.Default
            Application.DoEvents()
        End Try
    End Function

    ''' <summary>
    ''' Search-field visibility changes only when RdPendentes is not checked. Index 0 shows the date
    ''' range and index 1 shows the quick-search box. The box text is cleared in both cases, and
    ''' other indexes change nothing.
    ''' </summary>
    Private Sub cbPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPesquisa.SelectedIndexChanged
        Try
            If Not RdPendentes.Checked Then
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
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter hands LimpaeFoco the field that matches the selected search mode: the start date for
    ''' index 0 or the quick-search box for index 1. RdPendentes is not checked here.
    ''' </summary>
    Private Sub cbPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbPesquisa.KeyDown
        Try

            Select Case e.KeyCode
                Case Keys.Enter
                    Select Case cbPesquisa.SelectedIndex
                        Case 0
                            LimpaeFoco(txtDataInicio, False)
                            e.Handled = False
                        Case 1
                            LimpaeFoco(txtBuscaRapida, False)
                            e.Handled = False
                    End Select
            End Select

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    ' Filtrar is called here with True as its first argument, while the refreshes
                    ' after delete and edit pass False.
                    Filtrar(True, False)
                    e.Handled = False
            End Select
        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any exception from the edit is swallowed, so the user sees nothing beyond what CompraEdita
    ''' itself shows.
    ''' </summary>
    Private Sub btnMenuEditar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEditar.ItemClick
        Try
            CompraEdita()
        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Needs at least one data row, a focused data row and the "EDITAR PEDIDO DE COMPRA" right. It
    ''' returns True only when TelaCompraEdita reports success, and only then is the grid refreshed.
    ''' </summary>
    Private Function CompraEdita() As Boolean
        CompraEdita = False
        Try
            If GridView1.DataRowCount = 0 Then
                CompraEdita = False
                Exit Function
            End If

            If GridView1.FocusedRowHandle < 0 Then
                CompraEdita = False
                Exit Function
            End If

            If ComCLS.ChecaDireitoAcesso("EDITAR PEDIDO DE COMPRA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1) = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If TelaCompraEdita(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Pedido")) = True Then
                Filtrar(False, False)
                CompraEdita = True
                Exit Function
            Else
                CompraEdita = False
            End If

        Catch ex As Exception
            ' The message is shown and the function returns False.
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btnMenuImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimir.ItemClick
        Dim frmNovo As New FRM_Entrada_Compras
        ' The focused order number goes into ArmazenaCodigoCardapio before the entry form is
        ' shown. A blank number exits without showing the form.
        ArmazenaCodigoCardapio = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Pedido")
        If Trim(ArmazenaCodigoCardapio) = "" Then Exit Sub
        ' The entry form is shown with blnLoading set, CarregaEntregue(True) is called on it, and
        ' it is closed at once.
        frmNovo.blnLoading = True
        frmNovo.Show()
        frmNovo.CarregaEntregue(True)
        frmNovo.Close()
    End Sub

End Class
