' Handles the cash-book form's actions on the current entry and on the grid: compensating or
' uncompensating one entry, compensating every listed entry, saving edits, deleting an entry while
' undoing the payable, receipt or batch-payment link that produced it, and closing, navigating and
' searching. Each database change goes through UsarCLS routines keyed by the entry's control
' number, the account chosen in cbNomeConta and UsarCLS.ConfigLoja. After a change,
' BtGravaRegistro or BotaoExcluir calls AtualizaSaldo. They then either reload the grid and the
' selected entry or, when UsarCLS.TemWEB is set, clear the screen and grid. VariavelGravacao,
' while True, blocks bulk compensation, closing and navigation, and errors are shown and logged
' under the name last stored in UsarCLS.RotinaErro.
Imports System.Data
Imports System.Data.SqlClient
Imports Util.ClassesMisterChefNet.TodosClass
Imports System.Runtime.InteropServices

Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Compensa/Descompensa "
    ''' <summary>
    ''' Compensates the current entry when Checked is True and uncompensates it when False,
    ''' returning True only after both the change and the refresh succeed; every early exit returns
    ''' the initial False.
    ''' </summary>
    Private Function CompensaRegistroUM(ByVal Checked As Boolean) As Boolean
        Dim Resp As Boolean = False

        '*** Nome da Function/Sub ***
        UsarCLS.RotinaErro = "CompensaRegistroUM"

        Try

            ' An empty control box means no entry is loaded, so there is nothing to change.
            If txtnControle.Text = "" Then
                Resp = False
                Exit Function
            End If

            If Not Gravar Then
                MontaMsgBox("Acesso negado !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Refuses a request that matches the current checkbox state, e.g. Checked True while
            ' chkCompensado is already ticked, so the same change is never sent twice.
            If Checked Then
                If chkCompensado.Checked Then
                    MontaMsgBox("Registro já compensado !", 2, UsarCLS.paf_nome)
                    Exit Function
                End If

                ' A reply of 7 from the confirmation box is taken as a refusal; any other reply
                ' goes on.
                If MontaMsgBox("Compensar ?", 4, UsarCLS.paf_nome) = 7 Then
                    Resp = False
                    Exit Function
                End If
            Else
                If Not chkCompensado.Checked Then
                    MontaMsgBox("Registro já descompensado !", 2, UsarCLS.paf_nome)
                    Exit Function
                End If

                If MontaMsgBox("Descompensar ?", 4, UsarCLS.paf_nome) = 7 Then
                    Resp = False
                    Exit Function
                End If
            End If

            ' Checked is passed straight through, so the same call both sets and clears the
            ' compensated state for this control number, account and store.
            If Not UsarCLS.MovimentacaoFinanceiraQuita(UsarCLS.ConexaoDados, txtnControle.Text, cbNomeConta.SelectedValue, UsarCLS.ConfigLoja, Checked) Then
                MontaMsgBox("Erro ao alterar registro !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Passing True makes BtGravaRegistro skip its checks and its update, so only the
            ' balance is recomputed and the screen refreshed; the edited fields are not written
            ' here.
            If Not BtGravaRegistro(True) Then
                Resp = False
                Exit Function
            End If

            Resp = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return Resp
    End Function

    ''' <summary>
    ''' Reports errors that escape CompensaRegistroMultiplo; its Boolean result is ignored.
    ''' </summary>
    Private Sub PbMenuCompensaTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCompensaTodos.Click
        Try
            CompensaRegistroMultiplo()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Compensates every entry listed in GridView2 that is still uncompensated for the selected
    ''' account and store, stopping at the first failure.
    ''' </summary>
    Private Function CompensaRegistroMultiplo() As Boolean
        Dim Resp As Boolean = False

        '*** Nome da Function/Sub ***
        UsarCLS.RotinaErro = "CompensaRegistroMultiplo"

        Try

            ' Bulk compensation is refused while VariavelGravacao is True.
            If VariavelGravacao = True Then
                MontaMsgBox("Encerre ou conclua o cadastro do novo registro !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro na lista !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Only the prompt wording depends on the row count; a reply of 7 to either prompt
            ' cancels before any change.
            If GridView2.DataRowCount = 1 Then
                If MontaMsgBox("Compensar o registro da lista ?", 4, UsarCLS.paf_nome) = 7 Then
                    Resp = False
                    Exit Function
                End If
            Else
                If MontaMsgBox("Compensar todos os registros da lista ?", 4, UsarCLS.paf_nome) = 7 Then
                    Resp = False
                    Exit Function
                End If
            End If

            ' The wait cursor is restored in Finally, which also runs when Exit Function leaves
            ' from inside the Try.
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            Dim sSQL As String
            Dim Achei As Boolean = False

            For I As Integer = 0 To GridView2.DataRowCount - 1
                ' Compensado = 0 restricts the lookup to rows still open; the control value is the
                ' grid's display text for row I.
                sSQL = "SELECT * FROM [Livro Caixa] WHERE [Controle] = " & GridView2.GetRowCellDisplayText(I, "Controle") & " AND [Código Conta] = " & cbNomeConta.SelectedValue & " AND [Loja] = " & UsarCLS.ConfigLoja & " AND Compensado = 0"
                ' Rows that ProcuraCampos1 does not find are skipped without a message. Example:
                ' with three rows of which two are already compensated, only one row passes here,
                ' is settled and sets Achei.
                If UsarCLS.ProcuraCampos1("Controle", UsarCLS.ConexaoDados, sSQL, UsarCLS.TemWEB) Then
                    If UsarCLS.MovimentacaoFinanceiraQuita(UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(I, "Controle"), cbNomeConta.SelectedValue, UsarCLS.ConfigLoja, True) Then
                        Achei = True
                    Else
                        MontaMsgBox("Erro ao alterar registro !", 3, UsarCLS.paf_nome)
                        ' Exits on the first failed row; rows settled earlier in the loop have
                        ' already been sent and later rows are not tried.
                        Exit Function
                    End If
                End If
            Next

            ' Achei stays False when no row passed the filter, e.g. all three rows already
            ' compensated, and then the refresh is skipped.
            If Not Achei Then
                MontaMsgBox("Os registros da lista já estavam compensados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The success message comes before the refresh, so it appears even if BtGravaRegistro
            ' then fails.
            MontaMsgBox("Operação realizada com sucesso !", 1, UsarCLS.paf_nome)

            If Not BtGravaRegistro(True) Then
                Resp = False
                Return Resp
            End If

            Resp = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

        Return Resp
    End Function
#End Region

#Region " Gravar "
    ''' <summary>
    ''' Passing False makes BtGravaRegistro run its checks, confirmation and update.
    ''' </summary>
    Private Sub PbMenuGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            BtGravaRegistro(False)
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the form's fields for the current entry when Compensar is False, or only refreshes
    ''' after a compensation when True; both paths end with AtualizaSaldo and a reload.
    ''' </summary>
    Private Function BtGravaRegistro(ByVal Compensar As Boolean) As Boolean
        Dim Resp As Boolean = False

        '*** Nome da Function/Sub ***
        UsarCLS.RotinaErro = "BtGravaRegistro"

        Try

            If Not Compensar Then
                If txtnControle.Text = "" Then
                    Resp = False
                    Exit Function
                End If

                If Not Gravar Then
                    MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                If Not VerificaCamposObrigatorio() Then
                    Resp = False
                    Exit Function
                End If

                ' Any reply other than 6 counts as declining; it returns True so the caller sees
                ' no failure, and nothing is saved or refreshed.
                If MontaMsgBox("Gravar este registro?", 4, UsarCLS.paf_nome) <> 6 Then
                    Resp = True
                    Return Resp
                End If

                ' The update is keyed by control number, account and store; several positions are
                ' sent as Nothing or False, and chkCompensado.Checked carries the current
                ' compensated state into the saved row.
                If Not UsarCLS.LivroCaixaUpdate(UsarCLS.ConexaoDados, txtnControle.Text, cbNomeConta.SelectedValue, _
                                                         UsarCLS.ConfigLoja, txtDataEmissao.Text, txtEntrada.Text, _
                                                         txtSaida.Text, Nothing, txtCheque.Text, Nothing, False, _
                                                         UsarCLS.ConfigUsuarioNome, _
                                                         txtHistorico1.Text, txtHistorico2.Text, _
                                                         txtHistorico3.Text, txtDocumento.Text, _
                                                         Nothing, Nothing, txtPlanoContas1.Text, txtPlanoContas2.Text, txtCodigoBarras.Text, _
                                                         chkCompensado.Checked, txtValorOriginal.Text, txtFornecedor_Credor.Text, False, txtDataEmissaoNovo.Text) Then
                    Resp = False
                    Exit Function
                End If
            End If

            ' Runs on both paths, so the balance is recomputed after a save and after a
            ' compensation.
            If Not AtualizaSaldo() Then
                Resp = False
                Exit Function
            End If

            ' Without TemWEB the same entry is reselected by its control number and the grid
            ' reloaded; with TemWEB the screen and grid are cleared instead.
            If Not UsarCLS.TemWEB Then
                SelecionaRegistro(txtnControle.Text, False)
                ModoCarregamentoGrade()
            Else
                LimpaTxtTela()
                LimpaGridControl(GridControl1)
            End If

            Resp = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return Resp
    End Function
#End Region

#Region " Excluir/Cancelar "
    ''' <summary>
    ''' Errors escaping BotaoExcluir are shown and logged here.
    ''' </summary>
    Private Sub PbMenuExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the current cash-book entry after undoing what produced it: a batch payment listed
    ''' in [Relacionamento Financeiro], a single payable payment, or a calendar receipt.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim Resp As Boolean = False
        Dim sSQL As String
        Dim tDS As DataSet
        Dim iReg As Integer
        Dim iCtr As Integer
        Dim sMsg As String
        Dim Cancela As Boolean
        Dim ContaPagar As Boolean
        Dim Liquida As Boolean
        Dim sControleCPagar As String = ""
        Dim dsCPagar As DataSet
        Dim iRegCPagar As Integer

        '*** Nome da Function/Sub ***
        UsarCLS.RotinaErro = "BotaoExcluir1"

        Try

            If txtnControle.Text = "" Then
                Resp = False
                Exit Function
            End If

            If Not Excluir Then
                MontaMsgBox("Acesso negado !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Read-only amount boxes mark an entry that came from another source. The message
            ' names that source, checking the payment control first, then the receipt control,
            ' then the transfer box, and the entry is never deleted on this path.
            If txtEntrada.ReadOnly = True Or txtSaida.ReadOnly = True Then
                If CDblMister(txtControlePagamento.Text) > 0 Then
                    MontaMsgBox("Esse registro nao pode ser cancelado porque foi gerado a partir de uma conta a pagar !", 2, UsarCLS.paf_nome)
                    Exit Function
                ElseIf CDblMister(txtControleRecebimento.Text) > 0 Then
                    MontaMsgBox("Esse registro nao pode ser cancelado porque foi gerado a partir de um recebimento !", 2, UsarCLS.paf_nome)
                    Exit Function
                Else
                    If chkTransferencia.Checked Then
                        MontaMsgBox("Esse registro nao pode ser cancelado porque gerou uma transferencia para outra conta !", 2, UsarCLS.paf_nome)
                        Exit Function
                    Else
                        MontaMsgBox("Esse registro nao pode ser cancelado porque foi gerado a partir de uma transferencia de outra conta !", 2, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            'Busca conta a pagar relacionado
            ContaPagar = False
            ' Both control numbers at zero means the entry has neither a payable nor a receipt of
            ' its own, but it can still be tied to payables through a batch-payment link.
            If CDblMister(txtControlePagamento.Text) = 0 And CDblMister(txtControleRecebimento.Text) = 0 Then
                tDS = New DataSet

                ' Returns the payable control numbers linked to this entry, account and store, in
                ' ascending order.
                tDS = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Controle Conta a Pagar] FROM [Relacionamento Financeiro] WHERE [Codigo Conta Financeira] = " & cbNomeConta.SelectedValue & " AND [Controle Conta Financeira] = " & txtnControle.Text & " AND Loja = " & UsarCLS.ConfigLoja & " ORDER BY [Controle Conta a Pagar]", UsarCLS.TemWEB)

                If tDS.Tables(0).Rows.Count = 0 Then
                    sMsg = MontaMsgBox("Deseja excluir esse registro ?", 5, UsarCLS.paf_nome)
                    Cancela = False
                    ContaPagar = False
                Else
                    For iReg = 0 To tDS.Tables(0).Rows.Count - 1
                        If Not IsDBNull(tDS.Tables(0).Rows(iReg)("Controle Conta a Pagar")) Then
                            ' Builds a list with a trailing separator; for controls 12 and 15 it
                            ' becomes "12, 15, " and the Mid call below drops the last two
                            ' characters to show "12, 15".
                            sControleCPagar = sControleCPagar + (tDS.Tables(0).Rows(iReg)("Controle Conta a Pagar") & ", ")
                        End If
                    Next
                    ' If every linked value was null, the list stays empty and the entry is
                    ' treated as unlinked.
                    If sControleCPagar.Trim = "" Then
                        sMsg = MontaMsgBox("Deseja excluir esse registro ?", 5, UsarCLS.paf_nome)
                        Cancela = False
                        ContaPagar = False
                    Else
                        sMsg = MontaMsgBox("Esse registro foi gerado por um pagamento em lote, se exclui-lo, os pagamentos das contas a pagar de controle " & Mid(sControleCPagar, 1, sControleCPagar.Length - 2) & " serao cancelados, contiuar ?", 5, UsarCLS.paf_nome)
                        Cancela = False
                        ContaPagar = True
                    End If
                End If

            ElseIf CDblMister(txtControleRecebimento.Text) = 0 Then

                ' A payment control without a receipt control means the entry came from a single
                ' payable whose payment will be reversed.
                sMsg = MontaMsgBox("Esse registro foi gerado por uma conta a pagar, se exclui-lo, o pagameto da conta sera cancelado, contiuar ?", 5, UsarCLS.paf_nome)
                Cancela = True

            Else

                ' A nonzero receipt control means the entry came from the receipt calendar, whose
                ' settlement will be reversed.
                sMsg = MontaMsgBox("Esse registro foi gerado pelo calendario de recebimentos, se exclui-lo, o recebimento sera descompensado, contiuar ?", 5, UsarCLS.paf_nome)
                Cancela = True

            End If

            ' A reply of 7 to whichever prompt was shown stops the deletion before any change.
            If sMsg = 7 Then
                Resp = False
                Exit Function
            End If

            ' TelaExpliqueTwo must return True before anything is undone or deleted.
            If Not TelaExpliqueTwo() Then
                Resp = False
                Exit Function
            End If

            If ContaPagar Then

                dsCPagar = New DataSet

                ' The links are read again after the prompts, and these rows drive the reversal.
                dsCPagar = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Controle Conta a Pagar] FROM [Relacionamento Financeiro] WHERE [Codigo Conta Financeira] = " & cbNomeConta.SelectedValue & " AND [Controle Conta Financeira] = " & txtnControle.Text & " AND Loja = " & UsarCLS.ConfigLoja & " ORDER BY [Controle Conta a Pagar]", UsarCLS.TemWEB)

                For iRegCPagar = 0 To dsCPagar.Tables(0).Rows.Count - 1
                    If Not IsDBNull(dsCPagar.Tables(0).Rows(iRegCPagar)("Controle Conta a Pagar")) Then
                        ' For each linked payable, the payment is reversed by passing False and
                        ' then the link row is removed; a failure on either exits, leaving later
                        ' payables and the entry itself in place.
                        If Not UsarCLS.PagamentoContaPagar(UsarCLS.ConexaoDados, dsCPagar.Tables(0).Rows(iRegCPagar)("Controle Conta a Pagar"), UsarCLS.ConfigLoja, _
                                                           False, "", "", UsarCLS.ConfigUsuarioNome, txtHistorico1.Text, "", "", "", False) Then
                            Resp = False
                            Exit Function
                        End If

                        If Not UsarCLS.RelacaoFinanceiraDelete(UsarCLS.ConexaoDados, cbNomeConta.SelectedValue, txtnControle.Text, dsCPagar.Tables(0).Rows(iRegCPagar)("Controle Conta a Pagar"), UsarCLS.ConfigLoja, UsarCLS.TemWEB) Then
                            Resp = False
                            Exit Function
                        End If
                    End If
                Next

            ElseIf Cancela Then

                'Se nao tem conta a pagar, descompensa
                If CDblMister(txtControleRecebimento.Text) = 0 Then
                    ' False with empty strings reverses the payment of the payable named by
                    ' txtControlePagamento.
                    If Not UsarCLS.PagamentoContaPagar(UsarCLS.ConexaoDados, txtControlePagamento.Text, UsarCLS.ConfigLoja, _
                                                           False, "", "", UsarCLS.ConfigUsuarioNome, txtHistorico1.Text, "", "", "", False) Then
                        Resp = False
                        Exit Function
                    End If

                Else
                    ' False reverses the calendar settlement, stamped with the user name and the
                    ' current time.
                    If Not UsarCLS.CalendarioRealizaBaixa(UsarCLS.ConexaoDados, txtControleRecebimento.Text, UsarCLS.ConfigLoja, False, UsarCLS.ConfigUsuarioNome, Now) Then
                        Resp = False
                        Exit Function
                    End If
                End If
            End If

            ' The entry is deleted only after every reversal succeeded; True, the user, the
            ' current time and arzMotivoPadrao are passed with it.
            If Not UsarCLS.LivroCaixaDelete(UsarCLS.ConexaoDados, txtnControle.Text, cbNomeConta.SelectedValue, UsarCLS.ConfigLoja, True, UsarCLS.ConfigUsuarioNome, Now, UsarCLS.arzMotivoPadrao) Then
                Resp = False
                Exit Function
            End If

            ' The balance is recomputed after the entry is gone.
            If Not AtualizaSaldo() Then
                Resp = False
                Exit Function
            End If

            If Not UsarCLS.TemWEB Then

                If Not ModoCarregamentoGrade() Then
                    Resp = False
                    Exit Function
                End If

                If GridView2.RowCount = 0 Then
                    Call LimpaTxtTela()
                Else
                    ' Row holds the previously focused row; if it no longer has a control value,
                    ' e.g. the deleted entry was the last row, focus moves to the new last row
                    ' before that entry is loaded.
                    If GridView2.GetRowCellDisplayText(Row, "Controle") = "" Then
                        Row = GridView2.RowCount - 1
                        GridView2.FocusedRowHandle = Row
                    End If
                    Call SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Controle"), False)
                End If
            Else

                'EXCLUI O CONTEUDO DO GRID ANTES DE INICIAR A CARGA DE DADOS
                Call LimpaGridControl(GridControl1)

                Call LimpaTxtTela()

            End If
            ' Focus returns to the quick-search box on both paths.
            txtBuscaRapida.Focus()

            Resp = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return Resp
    End Function
#End Region

#Region " Botoes "

    ''' <summary>
    ''' Errors here are swallowed without a message.
    ''' </summary>
    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FechaTela()
        '*** Nome da Function/Sub ***
        UsarCLS.RotinaErro = "FechaTela"

        Try
            ' Closing is allowed only when VariavelGravacao is False and the reply is 6.
            If VariavelGravacao = False Then
                If MontaMsgBox("Deseja encerrar a tela?", 5, UsarCLS.paf_nome) = 6 Then
                    Me.Close()
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Navigation is ignored while VariavelGravacao is True; exceptions are swallowed.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If VariavelGravacao = False Then AnteriorRegistro()
        Catch ex As Exception

        End Try


    End Sub
    Private Sub PowerButtonProximo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If VariavelGravacao = False Then ProximoRegistro()
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " Teclas de Atalho "
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            ' Enter applies the filter; Handled stays False, so the key is not marked as consumed.
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same Enter handling for the second date box, so Enter in either box filters the grid.
    ''' </summary>
    Private Sub txtDataBusca2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataBusca2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears the quick-search text, then reloads the grid through ModoCarregamentoGrade; errors
    ''' are swallowed.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            Call ModoCarregamentoGrade()
        Catch ex As Exception
        End Try
    End Sub

#End Region


End Class
