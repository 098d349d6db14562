' Manages the cash-book form's work on its entries: it marks every listed entry as compensated,
' saves an edited entry, deletes an entry after undoing the payment or receipt linked to it,
' closes the form, and filters the grid. Batch compensation calls ComCLS once per row of GridView2
' and then calls BtGravaRegistro(True), which skips the form-field save and only recalculates the
' balance and refreshes the display. VariavelGravacao, set while a new entry is being inserted,
' blocks both batch compensation and closing the form. Config.TemWEB decides the refresh after a
' save or delete: locally the grid is reloaded and an entry re-selected, while in web mode the
' grid and fields are cleared. The Enter key handlers and the filter button all lead into
' FiltraGrade, which checks the input for the chosen criterion and then runs a stored procedure
' into GridControl1.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais

Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Marca ou desmarca o compensado dos registros da lista.
    ''' </summary>
    ''' <returns>False(erro de seleção) e True(sucesso)</returns>
    Private Function CompensaRegistroMultiplo() As Boolean
        ' Every early exit returns False, including the user declining, a failed row and an
        ' exception. The function returns True only when at least one row was compensated and
        ' BtGravaRegistro(True) succeeded.
        Try
            CompensaRegistroMultiplo = False
            Dim Compensou As Boolean
            Dim sComando As String
            Dim x As Integer

            If VariavelGravacao Then
                MontaMsgBox("Encerre ou conclua o cadastro do novo registro !", 2, Config.paf_nome)
                Exit Function
            End If

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro na lista !", 2, Config.paf_nome)
                Exit Function
            End If

            ' The row count only changes the wording of the confirmation. Both branches go on to
            ' the same loop.
            If GridView2.DataRowCount = 1 Then
                If MontaMsgBox("Compensar o registro da lista ?", 4, Config.paf_nome) = vbNo Then
                    CompensaRegistroMultiplo = False
                    Exit Function
                End If

            Else
                If MontaMsgBox("Compensar todos os registros da lista ?", 4, Config.paf_nome) = vbNo Then
                    CompensaRegistroMultiplo = False
                    Exit Function
                End If
            End If

            Cursor = Cursors.WaitCursor
            Compensou = False

            ' Rows are visited by index from 0 to DataRowCount - 1, so only the rows the grid
            ' currently counts are processed.
            For x = 0 To GridView2.DataRowCount - 1
                ' The query matches only an uncompensated entry with this row's Controle for the
                ' selected account and store. A row that is already compensated finds nothing and
                ' is skipped without a message.
                sComando = "SELECT * FROM [Livro Caixa] WHERE [Controle] = " & GridView2.GetRowCellDisplayText(x, "Controle") & " AND [Código Conta] = " & cbNomeConta.SelectedValue & " AND [Loja] = " & CodigoLojaSelecionada & " AND Compensado = 0"

                If ComCLS.ProcuraCampos1("Controle", Config.ConexaoDados, sComando, Config.TemWEB) Then
                    If ComCLS.MovimentacaoFinanceiraQuita(Config.ConexaoDados, GridView2.GetRowCellDisplayText(x, "Controle"), cbNomeConta.SelectedValue, CodigoLojaSelecionada, True) = True Then
                        Compensou = True

                    Else
                        ' The first failure stops the loop. Rows handled before it stay
                        ' compensated, and no balance or grid refresh runs.
                        MontaMsgBox("Erro ao alterar registro !", 3, Config.paf_nome)
                        Exit Function
                    End If
                End If
            Next

            ' Compensou stays False when every row was skipped. For example, three listed rows
            ' that all have Compensado = 1 produce this message and no refresh.
            If Not Compensou Then
                MontaMsgBox("Os registros da lista já estavam compensados !", 2, Config.paf_nome)
                Exit Function
            End If

            MontaMsgBox("Operação realizada com sucesso !", 1, Config.paf_nome)

            ' Passing True skips the permission, validation and update steps in BtGravaRegistro
            ' and runs only the balance and grid refresh.
            If BtGravaRegistro(True) = False Then
                CompensaRegistroMultiplo = False
            Else
                CompensaRegistroMultiplo = True
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        Finally
            ' Runs on every exit path, so the wait cursor set before the loop is always reset.
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Grava ou atualiza o registro da caixa.
    ''' </summary>
    ''' <returns>False(Saiu no meio do método) true(saiu sem erro algum no metodo)</returns>
    Private Function BtGravaRegistro(Compensar As Boolean) As Boolean
        ' With Compensar False, a save needs a loaded entry (non-empty txtnControle), the Gravar
        ' flag, valid required fields and the user's confirmation. With True, all of these are
        ' skipped.
        Try
            BtGravaRegistro = False

            If Compensar Then
            Else
                If txtnControle.Text = "" Then
                    Exit Function
                End If

                If Gravar = False Then
                    MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                    Exit Function
                End If

                If VerificaCamposObrigatorio() = False Then
                    Exit Function
                End If

                ' Declining the confirmation returns True, with nothing written and no refresh.
                If MontaMsgBox("Gravar este registro?", 4, Config.paf_nome) = vbYes Then
                    ' The form fields are passed by position, with Nothing and False filling the
                    ' parameters this form does not edit. A False result leaves the function
                    ' returning False before the balance is touched.
                    If ComCLS.LivroCaixaUpdate(Config.ConexaoDados, txtnControle.Text, cbNomeConta.SelectedValue, CodigoLojaSelecionada, txtDataEmissao.Text, txtEntrada.Text, txtSaida.Text, Nothing, txtCheque.Text, Nothing, False, Config.ConfigUsuarioNome, txtHistorico1.Text, txtHistorico2.Text, txtHistorico3.Text, txtDocumento.Text, Nothing, Nothing, txtPlanoContas1.Text, txtPlanoContas2.Text, txtCodigoBarras.Text, chkCompensado.Checked, txtValorOriginal.Text, txtFornecedor_Credor.Text, False, txtDataEmissaoNovo.Text) = False Then Exit Function
                Else
                    BtGravaRegistro = True
                    Exit Function
                End If
            End If

            ' The balance is recalculated after either a save or a compensation, before the
            ' display refresh. A failure here returns False.
            If AtualizaSaldo() = False Then Exit Function

            ' Locally, the saved entry is re-selected and the grid reloaded. In web mode, the
            ' fields and grid are cleared, so the user must filter again to see data.
            If Config.TemWEB = False Then
                SelecionaRegistro(txtnControle.Text, False)
                ModoCarregamentoGrade()
            Else
                LimpaTxtTela()
                LimpaGridControl(GridControl1)
            End If

            BtGravaRegistro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Exclui a movimentação selecionada do Livro Caixa.
    ''' </summary>
    ''' <returns>True(sucesso) False(falha)</returns>
    Private Function BotaoExcluir() As Boolean
        ' Declared outside the Try block. It collects each linked "Controle Conta a Pagar" value
        ' followed by ", ", and that list feeds the batch-payment warning.
        Dim controlesContas As String = ""
        Try
            BotaoExcluir = False

            Dim msgCancelar As String, containsRecConta As Boolean, PreencheSAC As Boolean
            Dim consComando As String
            Dim i As Integer

            If txtnControle.Text = "" Then
                Exit Function
            End If

            If Excluir = False Then
                MontaMsgBox("Acesso negado !", 3, Config.paf_nome)
                Exit Function
            End If

            ' Read-only amount fields mark an entry created by another process, and such an entry
            ' is refused. The message is chosen in order: a payable link, then a receipt link,
            ' then an outgoing transfer flag, and otherwise an incoming transfer.
            If txtEntrada.ReadOnly = True Or txtSaida.ReadOnly = True Then
                If CDblMister(txtControlePagamento.Text) > 0 Then
                    MontaMsgBox("Esse registro nao pode ser cancelado porque foi gerado a partir de uma conta a pagar !", 2, Config.paf_nome)
                ElseIf CDblMister(txtControleRecebimento.Text) > 0 Then
                    MontaMsgBox("Esse registro nao pode ser cancelado porque foi gerado a partir de um recebimento !", 2, Config.paf_nome)
                ElseIf chkTransferencia.Checked Then
                    MontaMsgBox("Esse registro nao pode ser cancelado porque gerou uma transferencia para outra conta !", 2, Config.paf_nome)
                Else
                    MontaMsgBox("Esse registro nao pode ser cancelado porque foi gerado a partir de uma transferencia de outra conta !", 2, Config.paf_nome)
                End If
                Exit Function
            End If

            ' The three branches below set the follow-up work. PreencheSAC means a batch payment:
            ' each linked payable is undone and its relation row deleted. containsRecConta means a
            ' single payable or receipt is undone. When neither is set, only the entry is deleted.
            PreencheSAC = False

            ' With both link fields zero, Relacionamento Financeiro is checked for payables
            ' settled in batch through this entry.
            If CDblMister(txtControlePagamento.Text) = 0 And CDblMister(txtControleRecebimento.Text) = 0 Then
                Dim ControlinhoConta As New DataSet
                consComando = "SELECT [Controle Conta a Pagar] FROM [Relacionamento Financeiro] " & _
                              "WHERE [Codigo Conta Financeira] = " & cbNomeConta.SelectedValue & " AND [Controle Conta Financeira] = " & txtnControle.Text & " AND Loja = " & CodigoLojaSelecionada & " ORDER BY [Controle Conta a Pagar]"
                ControlinhoConta = ComCLS.RetornaDataSet(Config.ConexaoDados, consComando, Config.TemWEB, True)

                If ControlinhoConta.Tables(0).Rows.Count = 0 Then
                    msgCancelar = MontaMsgBox("Deseja excluir esse registro ?", 5, Config.paf_nome)
                    containsRecConta = False
                    PreencheSAC = False

                Else
                    For i = 0 To ControlinhoConta.Tables(0).Rows.Count - 1
                        If IsDBNull(ControlinhoConta.Tables(0).Rows(i).Item("Controle Conta a Pagar")) = False Then
                            controlesContas += ControlinhoConta.Tables(0).Rows(i).Item("Controle Conta a Pagar") & ", "
                        End If
                    Next

                    ' Rows holding only DBNull add nothing, so a result made up of null rows is
                    ' treated like an empty result.
                    If controlesContas.Trim = "" Then
                        msgCancelar = MontaMsgBox("Deseja excluir esse registro ?", 5, Config.paf_nome)
                        containsRecConta = False
                        PreencheSAC = False

                    Else
                        ' Mid(..., 1, Length - 2) drops the trailing ", ". For example, "12, 15, "
                        ' is shown as "12, 15".
                        msgCancelar = MontaMsgBox("Esse registro foi gerado por um pagamento em lote, se exclui-lo, os pagamentos das contas " & _
                                                  "a pagar de controle " & Mid(controlesContas, 1, controlesContas.Length - 2) & " serao cancelados, contiuar ?", 5, Config.paf_nome)
                        containsRecConta = False
                        PreencheSAC = True
                    End If
                End If

            ElseIf CDblMister(txtControleRecebimento.Text) = 0 Then
                ' Reached when the payable link is non-zero and the receipt link is zero.
                msgCancelar = MontaMsgBox("Esse registro foi gerado por uma conta a pagar, se exclui-lo, o pagameto da conta sera cancelado, contiuar ?", 5, Config.paf_nome)
                containsRecConta = True
                PreencheSAC = False

            Else
                ' Reached when the receipt link is non-zero.
                msgCancelar = MontaMsgBox("Esse registro foi gerado pelo calendario de recebimentos, se exclui-lo, o recebimento sera descompensado, contiuar ?", 5, Config.paf_nome)
                containsRecConta = True
                PreencheSAC = False
            End If

            ' msgCancelar holds the dialog result as a String, so it is converted back to a number
            ' to compare with vbNo.
            If CDbl(msgCancelar) = vbNo Then Exit Function

            ' If TelaExpliqueTwo returns False, the delete is abandoned before any record is
            ' changed.
            If TelaExpliqueTwo() = False Then Exit Function

            ' The relationship query runs again here. For each non-null payable, the payment is
            ' reversed (False) and its relation row deleted. A failure exits at once, and payables
            ' already processed stay reversed.
            If PreencheSAC Then
                Dim ControlinhoConta As New DataSet
                consComando = "SELECT [Controle Conta a Pagar] FROM [Relacionamento Financeiro] " & _
                              "WHERE [Codigo Conta Financeira] = " & cbNomeConta.SelectedValue & " AND [Controle Conta Financeira] = " & txtnControle.Text & " AND Loja = " & CodigoLojaSelecionada & " ORDER BY [Controle Conta a Pagar]"
                ControlinhoConta = ComCLS.RetornaDataSet(Config.ConexaoDados, consComando, Config.TemWEB, True)

                For x As Integer = 0 To ControlinhoConta.Tables(0).Rows.Count - 1
                    If IsDBNull(ControlinhoConta.Tables(0).Rows(x).Item("Controle Conta a Pagar")) = False Then
                        If ComCLS.PagamentoContaPagar(Config.ConexaoDados, ControlinhoConta.Tables(0).Rows(x).Item("Controle Conta a Pagar"), CodigoLojaSelecionada, False, "", "", Config.ConfigUsuarioNome, txtHistorico1.Text, "", "", "", False) = False Then Exit Function
                        If ComCLS.RelacaoFinanceiraDelete(Config.ConexaoDados, cbNomeConta.SelectedValue, txtnControle.Text, ControlinhoConta.Tables(0).Rows(x).Item("Controle Conta a Pagar"), CodigoLojaSelecionada, Config.TemWEB) = False Then Exit Function
                    End If
                Next

            ElseIf containsRecConta Then
                ' This repeats the earlier test: a zero receipt link means the payable's payment
                ' is reversed. Otherwise, the receipt calendar settlement is undone with False and
                ' the current time.
                If CDblMister(txtControleRecebimento.Text) = 0 Then
                    If ComCLS.PagamentoContaPagar(Config.ConexaoDados, txtControlePagamento.Text, CodigoLojaSelecionada, False, "", "", Config.ConfigUsuarioNome, txtHistorico1.Text, "", "", "", False) = False Then Exit Function
                Else
                    If ComCLS.CalendarioRealizaBaixa(Config.ConexaoDados, txtControleRecebimento.Text, CodigoLojaSelecionada, False, Config.ConfigUsuarioNome, Now) = False Then Exit Function
                End If
            End If

            ' The entry is deleted only after its linked records have been undone.
            ' ComCLS.arzMotivoPadrao is passed as the reason argument.
            If ComCLS.LivroCaixaDelete(Config.ConexaoDados, txtnControle.Text, cbNomeConta.SelectedValue, CodigoLojaSelecionada, True, Config.ConfigUsuarioNome, Now, ComCLS.arzMotivoPadrao, False) = False Then Exit Function

            ' The balance is recalculated before the display changes. A failure returns False even
            ' though the entry is already deleted.
            If AtualizaSaldo() = False Then Exit Function

            If Config.TemWEB = False Then
                If ModoCarregamentoGrade() = False Then Exit Function

                ' After the reload, if the remembered Row no longer yields a Controle (for
                ' example, the deleted entry was the last row), the focus moves to the new last
                ' row. That row's entry is then loaded into the fields.
                If GridView2.RowCount = 0 Then
                    LimpaTxtTela()
                Else
                    If GridView2.GetRowCellDisplayText(Row, "Controle") = "" Then
                        Row = GridView2.RowCount - 1
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Controle"), False)
                End If

            Else
                LimpaGridControl(GridControl1)
                LimpaTxtTela()
            End If

            ' Focus returns to the quick search box after every successful delete.
            txtBuscaRapida.Focus()
            BotaoExcluir = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fecha o formulário atual.
    ''' </summary>
    Private Sub FechaTela()
        Try
            ' The form closes only when no insertion is pending and the user confirms. A pending
            ' insertion shows a message and keeps the form open.
            If VariavelGravacao = False Then
                If MontaMsgBox("Deseja encerrar a tela?", 5, Config.paf_nome) = vbYes Then Me.Close()
                Exit Sub
            End If

            MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Realiza o filtro do grid no modo rápido ao teclar enter.
    ''' </summary>
    ''' <param name="sender">ControlEvent</param>
    ''' <param name="e">KeyEventArgs</param>
    Private Sub txtBuscaRapida_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            ' Enter runs the filter, and setting e.Handled to False leaves the key for further
            ' processing. Exceptions raised here are swallowed without any message.
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Filtra o grid com o dado passado na caixa texto ao teclar enter.
    ''' </summary>
    ''' <param name="sender">ControlEvent</param>
    ''' <param name="e">KeyEventArgs</param>
    Private Sub txtDataBusca2_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDataBusca2.KeyDown
        Try
            ' This handler behaves the same as the quick search box, so pressing Enter in the
            ' end-date box also filters.
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Restaura os dados originais do Livro Caixa no grid.
    ''' </summary>
    ''' <param name="sender">ControlEvent</param>
    ''' <param name="e">EventArgs</param>
    Private Sub btRestaurar_Click(sender As System.Object, e As System.EventArgs) Handles btRestaurar.Click
        Try
            ' Clears only the quick search text before reloading the default grid contents. The
            ' date boxes keep their values.
            txtBuscaRapida.Text = ""
            ModoCarregamentoGrade()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Filtra o grid do Livro Caixa com o dado passado nas caixas texto de filtro.
    ''' </summary>
    Private Sub FiltraGrade()
        Try
            ' The first Select validates the input by criterion index. Indexes 1 and 2 are date
            ' ranges, and CDate throws on unparsable text, which the Catch reports. Every other
            ' index requires quick search text, and in web mode that text must be at least 3
            ' characters.
            Select Case cBoxPesquisa.SelectedIndex
                Case 1, 2
                    If CDate(txtDataBusca1.Text) > CDate(txtDataBusca2.Text) Then
                        MontaMsgBox("Período inválido: data inicial maior que data final!", 2, Config.paf_nome)
                        txtDataBusca1.Focus()
                        Exit Sub
                    End If

                Case Else
                    If txtBuscaRapida.Text = "" Then
                        MontaMsgBox("Use algum critério!", 2, Config.paf_nome)
                        txtBuscaRapida.Focus()
                        Exit Sub
                    End If

                    If Config.TemWEB And txtBuscaRapida.Text.Length < 3 Then
                        MsgBox("Só serão aceitos acima de 2 caracteres!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        txtBuscaRapida.Focus()
                        Exit Sub
                    End If
            End Select

            ' Starts as Nothing and stays Nothing for an index outside 0 to 7, which is then
            ' handed to CarregaGridTotalLocal unchanged.
            Dim sComando As String = Nothing
            ' The second Select builds a stored procedure call whose first argument is the combo's
            ' visible caption. Indexes 0, 3 and 4 send the search as a number. Indexes 5, 6 and 7
            ' wrap it in % for a contains match, so "ana" becomes "%ana%".
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 3, 4
                    sComando = "Execute Livro_Caixa_Filtra_Grade_Numero " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida.Text) & "," & Formata_Numerico_Dados(cbNomeConta.SelectedValue) & "," & Formata_Numerico_Dados(CodigoLojaSelecionada)
                Case 5, 6, 7
                    sComando = "Execute Livro_Caixa_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%") & "," & Formata_Numerico_Dados(cbNomeConta.SelectedValue) & "," & Formata_Numerico_Dados(CodigoLojaSelecionada)
                Case 1
                    ' The start gets 00:00:00 and the end 23:59:59 so that both boundary days are
                    ' fully included in the date-time range.
                    Dim dataPT1 As String = txtDataBusca1.Text & " 00:00:00"
                    Dim dataPT2 As String = txtDataBusca2.Text & " 23:59:59"
                    sComando = "Execute Livro_Caixa_Filtra_Grade_Data " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                                                                          Formata_DataHora_Dados_ST(dataPT1, "-") & "," & _
                                                                          Formata_DataHora_Dados_ST(dataPT2, "-") & "," & _
                                                                          Formata_Numerico_Dados(cbNomeConta.SelectedValue) & "," & _
                                                                          Formata_Numerico_Dados(CodigoLojaSelecionada)
                Case 2
                    ' Index 2 sends plain dates without times, using the same procedure as index
                    ' 1.
                    sComando = "Execute Livro_Caixa_Filtra_Grade_Data " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                                                                          Formata_Data_Dados_ST(txtDataBusca1.Text, "-", False) & "," & _
                                                                          Formata_Data_Dados_ST(txtDataBusca2.Text, "-", False) & "," & _
                                                                          Formata_Numerico_Dados(cbNomeConta.SelectedValue) & "," & _
                                                                          Formata_Numerico_Dados(CodigoLojaSelecionada)
            End Select

            ' Results are loaded straight into GridControl1. A load failure shows a message and
            ' leaves the grid as the loader left it.
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, sComando, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados da lista!", 2, Config.paf_nome)
                Exit Sub
            End If

            ' An empty result is reported and focus returns to the quick search box.
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Efetua o filtro do grid de acordo com o criterio de busca selecionado no combo de seleção.
    ''' </summary>
    ''' <param name="sender">ControlEvent</param>
    ''' <param name="e">EventArgs</param>
    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        Try
            ' The button takes the same path as pressing Enter, and any exception escaping
            ' FiltraGrade is ignored here.
            FiltraGrade()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Troca o combo de seleção e desabilita/habilita as caixas de texto de buscar.
    ''' </summary>
    ''' <param name="sender">ControlEvent</param>
    ''' <param name="e">EventArgs</param>
    Private Sub cBoxPesquisa_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cBoxPesquisa.SelectionChangeCommitted
        Try
            ' The enabling and disabling of the search boxes for the new criterion is done by
            ' CriterioBuscaTroca.
            CriterioBuscaTroca()

        Catch ex As Exception

        End Try
    End Sub
End Class
