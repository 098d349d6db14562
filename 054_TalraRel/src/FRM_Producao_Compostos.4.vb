' Records the production of composite products as stock transfers, driven mostly by the Enter key.
' The date box leads to the operation combo, then to the product code, then to the quantity, and
' F2 on the product code offers a picker instead of typing. BuscaProduto accepts only products
' flagged both composite and processed, and it fills the detail boxes from the ComCLS Retorno
' fields. GravaBD writes every grid row in DataSet_Producao that has no transfer code yet through
' InsereRegistroProduto, which runs the insert procedure and then the stock increase, write-offs
' and component movements. All rows of a save share the control number held in
' txtCodigoInventario, and GeraCodigoTransferencia creates that number when the box is empty.
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes
Partial Public Class FRM_Producao_Compostos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves the pending production rows and returns True only when at least one row was written
    ''' and the later CarregaProcessamentoData(True) call also succeeds. On any error it returns
    ''' False after logging. FrmEvento runs in Finally, so it follows every exit path, including the
    ''' early Exit Function branches.
    ''' </summary>
    Private Function GravaBD() As Boolean
        GravaBD = False
        Try
            Dim ProdutoProduzido As String, operador As String, Data As String, prCodigo As String, Loja As String, prNomeProduto As String, prGrupo As String, prSubgrupo As String
            Dim prPreco As String, Unidade As String, Quantidade As String, Perdas As String, Processado As Boolean, Valor As String

            ' An empty box means no control number exists yet. One is generated here and then
            ' reused for every row of this save, and of later saves while the box keeps it.
            If CType(txtCodigoInventario, Windows.Forms.TextBox).Text = "" Then
                If GeraCodigoTransferencia() = False Then
                    MsgBox("Erro ao gerar nº de controle para essa saída !", MsgBoxStyle.Critical, paf_nome)
                    Exit Function
                End If
            End If

            Dim GravouRegistro As Boolean = False
            GridView2.FocusedRowHandle = 0
            'Grava transferência
            For i = 0 To DataSet_Producao.Tables(0).Rows.Count - 1
                ' Only rows whose transfer code is still zero are sent. For example, with three
                ' rows where the first was saved earlier under 1520, only the second and third are
                ' written.
                If CDbl2(DataSet_Producao.Tables(0).Rows(i).Item("Código Transferencia")) = 0 Then
                    GravouRegistro = True
                    ProdutoProduzido = CType(txtCodigoInventario, Windows.Forms.TextBox).Text
                    operador = DataSet_Producao.Tables(0).Rows(i).Item("Operador")
                    Data = DataSet_Producao.Tables(0).Rows(i).Item("Data")
                    prCodigo = DataSet_Producao.Tables(0).Rows(i).Item("Código Produto")
                    prNomeProduto = DataSet_Producao.Tables(0).Rows(i).Item("Nome Produto")
                    prGrupo = DataSet_Producao.Tables(0).Rows(i).Item("Grupo")
                    prSubgrupo = DataSet_Producao.Tables(0).Rows(i).Item("Subgrupo")
                    prPreco = DataSet_Producao.Tables(0).Rows(i).Item("Preço")
                    Loja = DataSet_Producao.Tables(0).Rows(i).Item("Loja")
                    Unidade = DataSet_Producao.Tables(0).Rows(i).Item("Unidade")
                    Quantidade = DataSet_Producao.Tables(0).Rows(i).Item("Quantidade")
                    Perdas = DataSet_Producao.Tables(0).Rows(i).Item("Perdas")
                    Valor = DataSet_Producao.Tables(0).Rows(i).Item("Valor")
                    Processado = DataSet_Producao.Tables(0).Rows(i).Item("Processado")

                    ' A failure stops the loop at this row. The rows before it already carry the
                    ' control number, so a repeated save starts at the failed row and does not
                    ' write them twice.
                    If InsereRegistroProduto(ProdutoProduzido, operador, Data, prCodigo, prNomeProduto, prGrupo, prSubgrupo, prPreco, Loja, Unidade, Quantidade, Perdas, Valor, Processado) = False Then
                        MsgBox("Erro ao gravar no banco o produto do código (" & prCodigo & ") !", MsgBoxStyle.Critical, paf_nome)
                        Exit Function
                    End If
                    ' The written row gets its control number, so a later save skips it.
                    DataSet_Producao.Tables(0).Rows(i).Item("Código Transferencia") = ProdutoProduzido
                End If
            Next

            ' Stays False when the table is empty or when every row already had a transfer code.
            If GravouRegistro = False Then
                MsgBox("Nenhum produto foi adicionado nesta produção !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Function
            End If

            ' The rows are already stored even if this reload fails; only the return value reports
            ' the failure.
            If CarregaProcessamentoData(True) = False Then
                GravaBD = False
                Exit Function
            End If

            GravaBD = True

            LimpaeFoco(txtCodigoProduto, True)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            FrmEvento()
        End Try
    End Function

    ''' <summary>
    ''' Empties the product detail boxes and disables the Processado box, which only BuscaProduto
    ''' fills again. Because txtCodigoProduto's TextChanged calls this method, any edit of the code
    ''' wipes the details shown for the previous product. Errors are silently ignored.
    ''' </summary>
    Private Sub LimpaTextos()
        Try
            CType(txtNomeProduto, Windows.Forms.TextBox).Text = ""
            CType(txtGrupo, Windows.Forms.TextBox).Text = ""
            CType(txtSubgrupo, Windows.Forms.TextBox).Text = ""
            CType(txtPrecoCompra, Windows.Forms.TextBox).Text = ""
            CType(txtFator, Windows.Forms.TextBox).Text = ""
            CType(txtUnidadeCompra, Windows.Forms.TextBox).Text = ""
            CType(txtQtdeTransferencia, Windows.Forms.TextBox).Text = ""
            CType(txtUnidadeVenda, Windows.Forms.TextBox).Text = ""
            chkProcessado.Checked = False
            chkProcessado.Enabled = False
            CType(txtCodigoProduto, Windows.Forms.Control).Focus()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a grid row and returns True. It returns False when the grid has no rows, when no row
    ''' is focused, when the user declines, or when an exception is swallowed. A focused row is
    ''' required even when a handle is passed in.
    ''' </summary>
    Private Function RemoveRowGrid(ByVal Linha As String) As Boolean
        Try
            If GridView2.DataRowCount = 0 Then
                RemoveRowGrid = False
                Exit Function
            End If

            If GridView2.FocusedRowHandle < 0 Then
                RemoveRowGrid = False
                Exit Function
            End If

            ' An empty Linha means the user asked for the removal, so finalized rows are refused
            ' and a confirmation is shown. A non-empty Linha is deleted directly, with neither
            ' check.
            If Linha = "" Then
                'Se não estiver finalizado, permite remover
                If GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Finalizado") = True Then
                    MsgBox("Não é possível exluir uma produção já finalizada !", MsgBoxStyle.Information, paf_nome)
                    RemoveRowGrid = False
                    Exit Function
                End If

                ' DefaultButton2 makes No the default, so pressing Enter keeps the row.
                If MsgBox("Deseja remover o item selecionado ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, paf_nome) = MsgBoxResult.No Then
                    RemoveRowGrid = False
                    Exit Function
                Else
                    GridView2.DeleteRow(GridView2.FocusedRowHandle)
                End If
            Else
                ' The string is converted implicitly to the integer row handle that DeleteRow
                ' expects.
                GridView2.DeleteRow(Linha)
            End If
            RemoveRowGrid = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Writes one production row and its stock effects in order: the transfer insert, the stock
    ''' entry for processed items, the loss write-off, the stock-out for the product, and the
    ''' component movements. For example, Quantidade "5", Perdas "1" and Processado True gives:
    ''' insert, stock +5 with history and inventory sheet, write-off of 1, then stock-out of 5 and
    ''' the components. Each step is a separate call, and this method undoes none of them when a
    ''' later one returns False.
    ''' </summary>
    Private Function InsereRegistroProduto(ByVal arzCodigoTransferencia As String, _
 ByVal arzOperador As String, _
 ByVal arzData As String, _
 ByVal arzCodigoProduto As String, _
 ByVal arzNomeProduto As String, _
 ByVal arzGrupo As String, _
 ByVal arzSubGrupo As String, _
 ByVal arzPreco As String, _
 ByVal arzLoja As String, _
 ByVal arzUnidade As String, _
 ByVal arzQuantidade As String, _
 ByVal arzPerdas As String, _
 ByVal arzValor As String, _
 ByVal arzProcessado As Boolean) As Boolean
        Dim sqlInserir As String, Saldo As String

        InsereRegistroProduto = False

        Try


            ' The procedure receives 18 positional values. Everything after the losses value is
            ' fixed and identical for every row, so the order must match the procedure's parameter
            ' list exactly.
            sqlInserir = "Execute TransferenciaEstoques_Insert "
            sqlInserir += crtNumero(arzCodigoProduto)
            sqlInserir &= "," & crtNumero(arzQuantidade)
            sqlInserir &= "," & crtNumero(FormataPreco(arzPreco))
            sqlInserir &= "," & crtNumero(FormataPreco(arzValor))
            sqlInserir &= "," & crtTexto(arzOperador)
            sqlInserir &= "," & crtData(arzData)
            sqlInserir &= "," & crtNumero(arzLoja)
            sqlInserir &= "," & crtNumero(arzCodigoTransferencia)
            sqlInserir &= "," & crtNumero(0)
            sqlInserir &= "," & crtNumero(0)
            sqlInserir &= "," & crtNumero(arzPerdas)
            sqlInserir &= "," & crtBooleano(False)
            sqlInserir &= "," & crtBooleano(True)
            sqlInserir &= "," & crtBooleano(False)
            sqlInserir &= "," & crtBooleano(True)
            sqlInserir &= "," & crtNumeroNullo("")
            sqlInserir &= "," & crtBooleano(False)
            sqlInserir &= "," & crtTexto("")

            If InserirRegistro(sqlInserir) = False Then
                MsgBox("Erro ao gravar a produção ! ", MsgBoxStyle.Critical, paf_nome)
                Exit Function
            End If

            'Se tiver quantidade sendo transferida e for processado, aumenta estoque
            If arzProcessado = True And arzQuantidade > 0 Then
                ' The balance is read before the increase, so the history entry records the stock
                ' as it was before this entry.
                Saldo = ComCLS.GetQuantidadeAtualEstoque(Config.ConexaoDados, arzCodigoProduto, ConfigLoja, False, "")

                ' The increase, the history entry and the sheet update use ConfigLoja, whereas the
                ' insert above used the row's arzLoja.
                If Me.InserirRegistro("Estoque_Aumenta_Estoque " & crtNumero(arzCodigoProduto) & "," & crtNumero(arzQuantidade) & "," & crtNumero(ConfigLoja)) = False Then
                    MsgBox("Erro ao gerar estoque para o produto processado !", MsgBoxStyle.Critical, paf_nome)
                    Exit Function
                End If

                ComCLS.GravarHistoricoMovimentacaoEstoque(Config.ConexaoDados, arzCodigoProduto, Saldo, arzQuantidade, "ENTRADA", "PRODUCAO COMPOSTOS", ConfigLoja, False, "")

                Dim FolhaUtilizada As Boolean = ComCLS.Folha_Inventario_Update_Entrada(arzCodigoProduto, arzQuantidade, arzPreco, txtData.Text, ConfigLoja, True, "", Nothing)

                ' A failed sheet update only warns. The method carries on and can still return
                ' True.
                If FolhaUtilizada = False Then
                    MsgBox("Ocorreu algum erro ao atualizar folha de inventário, a mesma poderá apresentar diferenças de estoque !", MsgBoxStyle.Critical, paf_nome)
                End If
            End If

            'Baixa Estoque Desposto
            If arzProcessado = True And arzPerdas > 0 Then
                If ComCLS.VerificaBaixaEstoque(Config.ConexaoDados, False, arzCodigoProduto, arzPerdas, "", "", ConfigLoja, False, Config.TemWEB, txtData.Text, True, False, False, False, True, True) = False Then
                    InsereRegistroProduto = False
                    Exit Function
                End If
            End If

            'Baixa Estoque Origem Composição
            If arzQuantidade > 0 Then
                If ComCLS.VerificaBaixaEstoque(Config.ConexaoDados, False, arzCodigoProduto, arzQuantidade, "", "", ConfigLoja, True, Config.TemWEB, txtData.Text, True, False, False, False, True, True) = False Then
                    InsereRegistroProduto = False
                    Exit Function
                End If

                'Grava vendas e baixa de estoque dos filhos
                If ComCLS.VerificaVendaComposicao(Config.ConexaoDados, Config.ConexaoDados, arzCodigoProduto, arzQuantidade, 0, 0, txtData.Text, ConfigLoja, True, Config.TemWEB, True, Nothing) = False Then
                    InsereRegistroProduto = False
                    Exit Function
                End If
            End If
            InsereRegistroProduto = True
        Catch ex As Exception
            ' Shows the message only, and the result stays False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs one SQL command through InserirAtualizaRegistro on ConexaoFuncoesDados and returns its
    ''' success. Exceptions are logged and reported as False.
    ''' </summary>
    Private Function InserirRegistro(ByVal Sqlinsert As String) As Boolean
        InserirRegistro = False
        Try

            If InserirAtualizaRegistro(ConexaoFuncoesDados, Sqlinsert, Config.TemWEB) = False Then
                InserirRegistro = False
                Exit Function
            End If

            InserirRegistro = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Asks TransferenciaGeraNumero for a new control number, passing a freshly generated GUID
    ''' string as its argument. The value read back as Retorno1 goes into txtCodigoInventario, which
    ''' GravaBD then stamps on every saved row.
    ''' </summary>
    Private Function GeraCodigoTransferencia() As Boolean
        GeraCodigoTransferencia = False
        Try

            If ComCLS.ProcuraCampos("Código Transferência Estoques", "", "", "", "", "", "", "", "", "", ConexaoFuncoesDados, "Exec TransferenciaGeraNumero " & crtTexto(Guid.NewGuid().ToString), Config.TemWEB) = False Then
                GeraCodigoTransferencia = False
                Exit Function
            End If

            CType(txtCodigoInventario, Windows.Forms.TextBox).Text = ComCLS.Retorno1

            GeraCodigoTransferencia = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Commits the edited cell value to the grid's current row right away, instead of waiting for
    ''' the focus to leave the cell.
    ''' </summary>
    Private Sub Calculadora_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calculadora.EditValueChanged
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoProduto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            LimpaTextos()
        Catch ex As Exception

        End Try
    End Sub



    ''' <summary>
    ''' Enter looks up the typed code, and F2 looks up a code chosen through TelaCardapio. e.Handled
    ''' stays False so the key continues to normal processing.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtData.Enabled = True Then
                    ' While the date box is still enabled, the processing for that date is loaded
                    ' first, and a False result cancels the lookup.
                    If CarregaProcessamentoData(False) = False Then
                        Exit Sub
                    End If
                End If

                If CType(txtCodigoProduto, Windows.Forms.TextBox).Text <> "" Then
                    BuscaProduto()
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                TelaCardapio(1, "Composto", True, Config.TemWEB, "", False, "", 0, False)

                If ArmazenaCodigoCardapio <> "" Then
                    ' Setting the text fires TextChanged, which clears the details before
                    ' BuscaProduto fills them again.
                    CType(txtCodigoProduto, Windows.Forms.TextBox).Text = ArmazenaCodigoCardapio
                    BuscaProduto()
                End If
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function BuscaProduto() As Boolean
        Try
            ' The ComCLS Retorno fields follow the order of the requested field names: Retorno1 is
            ' the code, 6 the purchase unit, 7 the purchase price, 8 "Dividido por", 9 the unit,
            ' 11 the composite flag and 12 the processed flag. The query is limited to the current
            ' ConfigLoja store.
            BuscaProduto = False
            'Procura o produto
            If ComCLS.ProcuraCampos15("Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade Compra", _
                                   "Preço Compra", "Dividido por", "Unidade", "Quantidade Estoque", "Produto Composto", _
                                   "Processado", "", "", _
                                   "", ConexaoFuncoesDados, "SELECT * FROM Estoque WHERE [Código Produto] = " & crtNumero(CType(txtCodigoProduto, Windows.Forms.TextBox).Text) & " AND Loja = " & ConfigLoja, Config.TemWEB) = False Then

                MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            ' A product must be both composite and processed. Either check failing clears the code
            ' and returns False.
            If ComCLS.Retorno11 = False Then
                MsgBox("O produto " & ComCLS.Retorno1 & " - " & ComCLS.Retorno2 & " não é composto, produção inválida !", MsgBoxStyle.Exclamation, paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            If ComCLS.Retorno12 = False Then
                MsgBox("O produto " & ComCLS.Retorno1 & " - " & ComCLS.Retorno2 & " não é processado, produção inválida !", MsgBoxStyle.Exclamation, paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If


            ' The code is written first because a differing value fires TextChanged and
            ' LimpaTextos. Only then are the other boxes filled, so the clearing cannot erase
            ' them, and focus ends on the quantity box.
            CType(txtCodigoProduto, System.Windows.Forms.TextBox).Text = ComCLS.Retorno1
            CType(txtNomeProduto, System.Windows.Forms.TextBox).Text = ComCLS.Retorno2
            CType(txtGrupo, System.Windows.Forms.TextBox).Text = ComCLS.Retorno3
            CType(txtSubgrupo, System.Windows.Forms.TextBox).Text = ComCLS.Retorno4
            CType(txtUnidadeCompra, System.Windows.Forms.TextBox).Text = ComCLS.Retorno6
            CType(txtUnidadeVenda, System.Windows.Forms.TextBox).Text = ComCLS.Retorno9
            CType(txtPrecoCompra, System.Windows.Forms.TextBox).Text = FormataPreco(ComCLS.Retorno7)
            CType(txtFator, System.Windows.Forms.TextBox).Text = ComCLS.Retorno8
            chkProcessado.Checked = CBool(ComCLS.Retorno12)

            CType(txtQtdeTransferencia, System.Windows.Forms.Control).Enabled = True
            CType(txtQtdeTransferencia, System.Windows.Forms.Control).Focus()

            BuscaProduto = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enter in the quantity box hands off to Filtrar.
    ''' </summary>
    Private Sub txtQtdeTransferencia_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtdeTransferencia.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Filtrar()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtData_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtData.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then


                ' An empty date defaults to today's short date before focus moves to the operation
                ' combo.
                If CType(txtData, Windows.Forms.TextBox).Text = "" Then
                    CType(txtData, Windows.Forms.TextBox).Text = Now.ToShortDateString
                End If
                LimpaeFoco(cboOperacao, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboOperacao_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboOperacao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' The result is ignored here, unlike the product-code Enter path, which stops when
                ' this call returns False.
                CarregaProcessamentoData(False)
                e.Handled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
