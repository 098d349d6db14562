' Handles the cash-book entry form: loading a stored entry into the fields, inserting new entries
' (including bank transfers between accounts), validating input, cancelling an edit and toggling
' an entry's cleared state. Inserting is a two-step action driven by VariavelGravacao: the first
' press only starts edit mode, and the second validates, asks for confirmation and writes. Every
' database call goes through ComCLS, which also hands results back through shared members such as
' Retorno1, VarContaDestino, VarLojaDestino and VarDataMaxima, so the order of those calls
' matters. The account in cbNomeConta and CodigoLojaSelecionada scope every read, write and delete
' to one account and store.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the form with one entry and returns True if no exception occurs. With Maximo set,
    ''' Codigo is ignored and the entry comes from the maximum-record procedure for the selected
    ''' account and store. An empty result leaves the cleared fields as they are and still returns
    ''' True. On an exception the error is shown and logged, and the function returns False.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal Maximo As Boolean) As Boolean
        SelecionaRegistro = False
        Dim iLinha As Integer
        Dim CMD As String
        Try
            ' Clears the form first, so that fields whose column is DBNull stay blank and do not
            ' keep values from the entry shown before.
            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor
            If Maximo = True Then
                CMD = "Execute Livro_Caixa_Seleciona_Registro_Maximo " & Formata_Numerico_Dados(Me.cbNomeConta.SelectedValue) & "," & Formata_Numerico_Dados(CodigoLojaSelecionada)
            Else
                'PASSA A LOJA PARA NAO PEGAR O CODIGO EM PLANO DE CONTAS ERRADO
                CMD = "Execute Livro_Caixa_Seleciona_Registro " & Formata_Numerico_Dados(Codigo) & "," & Formata_Numerico_Dados(Me.cbNomeConta.SelectedValue) & "," & Formata_Numerico_Dados(CodigoLojaSelecionada)
            End If
            ' Builds the procedure call by joining the formatted values into the command text, so
            ' every argument must pass through Formata_Numerico_Dados.
            Dim DsTabela As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, CMD, Config.TemWEB, True)
            ' Every pass reads Rows(0), so the form shows the first returned row whatever the row
            ' count.
            For iLinha = 0 To DsTabela.Tables(0).Rows.Count - 1
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Controle")) Then Me.txtnControle.Text = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Controle"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Transfere")) Then Me.chkTransferencia.Checked = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Transfere"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Compensado")) Then Me.chkCompensado.Checked = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Compensado"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Data Lançamento")) Then
                    ' A date of 01/01/1900 is read as "no date" and leaves the date editor empty
                    ' rather than showing that day.
                    If DsTabela.Tables(0).Rows(0).Item("Data Lançamento") = "01/01/1900" Then
                        Me.txtDataLancamento.DateTime = Nothing
                    Else
                        ' The value is turned into a short date string and assigned back to
                        ' DateTime, so any time-of-day part is dropped.
                        Me.txtDataLancamento.DateTime = Convert.ToDateTime(DsTabela.Tables(0).Rows(0).Item("Data Lançamento")).ToShortDateString
                    End If

                End If
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Data Emissão")) Then
                    If DsTabela.Tables(0).Rows(0).Item("Data Emissão") = "01/01/1900" Then
                        Me.txtDataEmissao.DateTime = Nothing
                    Else
                        Me.txtDataEmissao.DateTime = Convert.ToDateTime(DsTabela.Tables(0).Rows(0).Item("Data Emissão")).ToShortDateString
                    End If

                End If
                ' Amounts are shown with two decimals, for example 1500.5 shows as 1,500.50 under
                ' a culture that groups thousands with a comma.
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Entrada")) Then Me.txtEntrada.Text = FormatNumber(Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Entrada")), 2)
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Saida")) Then Me.txtSaida.Text = FormatNumber(Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Saida")), 2)
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Plano de Contas")) Then Me.txtPlanoContas1.Text = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Plano de Contas"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Plano de Contas2")) Then Me.txtPlanoContas2.Text = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Plano de Contas2"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Fornecedor")) Then Me.txtFornecedor_Credor.Text = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Fornecedor"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Histórico1")) Then Me.txtHistorico1.Text = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Histórico1"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Histórico2")) Then Me.txtHistorico2.Text = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Histórico2"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Histórico3")) Then Me.txtHistorico3.Text = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Histórico3"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Cheque")) Then Me.txtCheque.Text = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Cheque"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Número Documento")) Then Me.txtDocumento.Text = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Número Documento"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Código Barras")) Then Me.txtCodigoBarras.Text = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Código Barras"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Valor Original")) Then Me.txtValorOriginal.Text = FormatNumber(Convert.ToString(DsTabela.Tables(0).Rows(0).Item("Valor Original")), 2)
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("N Controle")) Then Me.txtControlePagamento.Text = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("N Controle"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("N Controle Recebimento")) Then Me.txtControleRecebimento.Text = Convert.ToString(DsTabela.Tables(0).Rows(0).Item("N Controle Recebimento"))
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Data Emissao Novo")) Then
                    If DsTabela.Tables(0).Rows(0).Item("Data Emissao Novo") = "01/01/1900" Then
                        Me.txtDataEmissaoNovo.DateTime = Nothing
                    Else
                        Me.txtDataEmissaoNovo.DateTime = Convert.ToDateTime(DsTabela.Tables(0).Rows(0).Item("Data Emissao Novo")).ToShortDateString
                    End If
                End If
                ' Entries flagged Automático lock Entrada, Saida and Valor Original against
                ' editing. The else branch unlocks them again, because the lock would otherwise
                ' carry over to the next entry loaded.
                If Not IsDBNull(DsTabela.Tables(0).Rows(0).Item("Automático")) Then
                    If DsTabela.Tables(0).Rows(0).Item("Automático") = True Then
                        Me.txtEntrada.ReadOnly = True
                        Me.txtSaida.ReadOnly = True
                        Me.txtValorOriginal.ReadOnly = True
                    Else
                        Me.txtEntrada.ReadOnly = False
                        Me.txtSaida.ReadOnly = False
                        Me.txtValorOriginal.ReadOnly = False
                    End If
                End If


            Next
            ' Returns True only after every field has been copied without an exception.
            SelecionaRegistro = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Outside edit mode, this only calls IniciaGravacao and returns False. In edit mode it
    ''' validates, handles a transfer, confirms and inserts. True means the entry was written, even
    ''' if the later balance refresh failed.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        Try
            If VariavelGravacao Then
                ' Validation shows its own message and sets focus, so nothing more is shown here.
                If Not VerificaCamposObrigatorio() Then
                    BotaoInserir = False
                    Exit Function
                End If
                Dim VerificaTransferencia As Boolean
                Dim Transferencia As Boolean
                If Me.chkTransferencia.Checked = False Then
                    VerificaTransferencia = False
                    Transferencia = False
                Else
                    ' For a transfer, the transfer dialog must succeed before anything is written.
                    ' The later counterpart insert reads the destination account and store from
                    ' ComCLS.VarContaDestino and VarLojaDestino.
                    If TelaTransferenciaBancaria(Me.txtDataLancamento.Text, Me.txtDataLancamento, Me.cbNomeConta.SelectedValue, Me.CodigoLojaSelecionada) = False Then Exit Function
                    VerificaTransferencia = True
                    Transferencia = True
                End If
                Application.DoEvents()
                ' Dialog type 4 is a yes/no question, and answering No abandons the insert with
                ' nothing written.
                If MontaMsgBox("Inserir registro ?", 4, Config.paf_nome) = DialogResult.No Then
                    BotaoInserir = False
                    Exit Function
                End If
                ' Refreshes the balance before the insert, because txtSaldoAtual is passed as the
                ' balance of the new entry.
                AtualizaSaldo()
                If Not ComCLS.LivroCaixaInserir(Config.ConexaoDados, True, Nullo, Me.txtDataLancamento.Text, Me.txtDataEmissao.Text, Me.txtEntrada.Text, Me.txtSaida.Text, Me.txtSaldoAtual.Text, Nullo, Me.txtCheque.Text, Nullo, False, Config.ConfigUsuarioNome, Me.cbNomeConta.SelectedValue, Me.txtHistorico1.Text, Me.txtHistorico2.Text, Me.txtHistorico3.Text, Me.txtDocumento.Text, Nothing, Nothing, Me.CodigoLojaSelecionada, Me.txtPlanoContas1.Text, Me.txtPlanoContas2.Text, Me.txtCodigoBarras.Text, Me.chkCompensado.Checked, Me.txtValorOriginal.Text, Me.txtFornecedor_Credor.Text, Me.chkTransferencia.Checked, Nothing, Nothing, Transferencia, False, Me.txtDataEmissaoNovo.Text, False) Then
                    ' If the insert fails, the launch date is set to ComCLS.VarDataMaxima and
                    ' focus returns to it, so the user can correct the date.
                    Me.txtDataLancamento.DateTime = CDate(ComCLS.VarDataMaxima).ToShortDateString
                    LimpaeFoco(Me.txtDataLancamento, False)
                    Exit Function
                End If
                If VerificaTransferencia = True Then
                    ' The first insert leaves the Controle of the source entry in ComCLS.Retorno1.
                    ' If its counterpart cannot be written, the source entry is deleted again, so
                    ' the accounts stay matched and a retry writes no second source entry.
                    Dim ControleOrigem As String = ComCLS.Retorno1
                    ' The lookup for the destination account's balance leaves its result in
                    ' ComCLS.Retorno1. That result is passed as the counterpart's balance, which
                    ' is why the source Controle had to be copied out first.
                    If Not ComCLS.FinanceiroProcuraSaldo(Config.ConexaoDados, ComCLS.VarContaDestino, ComCLS.VarLojaDestino, Config.TemWEB) Then
                        ComCLS.LivroCaixaDelete(Config.ConexaoDados, ControleOrigem, Me.cbNomeConta.SelectedValue, Me.CodigoLojaSelecionada, True, Config.ConfigUsuarioNome, Now, Nothing, False)
                        BotaoInserir = False
                        Exit Function
                    End If
                    'INSERE EM TRONCO A OUTRA CONTA DO LIVRO DE CAIXA
                    If Not ComCLS.LivroCaixaInserir(Config.ConexaoDados, True, Nothing, Me.txtDataLancamento.Text, Me.txtDataEmissao.Text, Me.txtSaida.Text, Me.txtEntrada.Text, ComCLS.Retorno1, Nothing, Me.txtCheque.Text, Nothing, False, Config.ConfigUsuarioNome, ComCLS.VarContaDestino, Me.txtHistorico1.Text, Me.txtHistorico2.Text, Me.txtHistorico3.Text, Me.txtDocumento.Text, Nothing, Nothing, ComCLS.VarLojaDestino, Me.txtPlanoContas1.Text, Me.txtPlanoContas2.Text, txtCodigoBarras.Text, Me.chkCompensado.Checked, Me.txtValorOriginal.Text, Me.txtFornecedor_Credor.Text, False, Nothing, Nothing, Transferencia, False, Me.txtDataEmissaoNovo.Text, False) Then
                        ComCLS.LivroCaixaDelete(Config.ConexaoDados, ControleOrigem, Me.cbNomeConta.SelectedValue, Me.CodigoLojaSelecionada, True, Config.ConfigUsuarioNome, Now, Nothing, False)
                        BotaoInserir = False
                        Exit Function
                    End If
                End If
                ' By this point the entry is already stored, so a failed balance refresh still
                ' reports success.
                If Not AtualizaSaldo() Then
                    BotaoInserir = True
                    Exit Function
                End If
                Application.DoEvents()
                ' Answering Yes keeps edit mode open for another entry. The grid is reloaded in
                ' local mode, or emptied when Config.TemWEB is set.
                If MontaMsgBox("Deseja cadastrar mais fichas ?", 4, Config.paf_nome) = DialogResult.Yes Then
                    LimpaTxtTela()
                    If Not Config.TemWEB Then
                        ModoCarregamentoGrade()
                    Else
                        LimpaGridControl(GridControl1)
                    End If
                    Me.txtDataLancamento.Focus()
                    BotaoInserir = True
                    Exit Function
                End If
                ' Answering No ends edit mode through FinalizaGravacao.
                FinalizaGravacao()
                BotaoInserir = True
                Exit Function
            Else
                IniciaGravacao()
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, showing a message and
    ''' focusing that field. It returns False on any failure or exception. Only when every check
    ''' passes does it normalise the amount fields and return True.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        Try
            If Not IsDate(Me.txtDataLancamento.Text) Then
                MontaMsgBox("Data de lançamento inválida!", 2, Config.paf_nome)
                Me.txtDataLancamento.Focus()
                Exit Function
            End If
            ' The message mentions a due date, but the field checked is txtDataEmissao.
            If Not IsDate(Me.txtDataEmissao.Text) Then
                MontaMsgBox("Data de vencimento inválida!", 2, Config.paf_nome)
                Me.txtDataEmissao.Focus()
                Exit Function
            End If
            ' Together with the two checks below, this requires exactly one of Entrada and Saida
            ' to be non-zero. For example, 0 and 50 passes, 0 and 0 fails, and 10 and 50 fails.
            If Me.txtEntrada.Text = "" And Me.txtSaida.Text = "" Then
                MontaMsgBox("Os campos de Entrada e Saída não podem ser nulos simultâneamente!", 2, Config.paf_nome)
                Me.txtEntrada.Focus()
                Exit Function
            End If
            If CDblMister(Me.txtEntrada.Text) = 0 And CDblMister(Me.txtSaida.Text) = 0 Then
                MontaMsgBox("Os campos de Entrada e Saída não podem ser zero simultaneamente!", 2, Config.paf_nome)
                Me.txtEntrada.Focus()
                Exit Function
            End If
            If Not CDblMister(Me.txtEntrada.Text) = 0 And Not CDblMister(Me.txtSaida.Text) = 0 Then
                MontaMsgBox("Os campos de Entrada e Saída não podem conter valores simultâneamente!", 2, Config.paf_nome)
                Me.txtEntrada.Focus()
                Exit Function
            End If
            ' The transfer check is its own routine and reports its own message, so only the
            ' result is passed on here.
            If Not EnterchkTransferencia() Then
                VerificaCamposObrigatorio = False
                Exit Function
            End If
            If Me.txtPlanoContas1.Text = "" Then
                MontaMsgBox("Formato inválido: Plano de Contas 1 em branco!", 2, Config.paf_nome)
                Me.txtPlanoContas1.Focus()
                Exit Function
            End If
            If Me.txtPlanoContas2.Text = "" Then
                MontaMsgBox("Formato inválido: Plano de Contas 2 em branco!", 2, Config.paf_nome)
                Me.txtPlanoContas2.Focus()
                Exit Function
            End If
            If Me.txtHistorico1.Text = "" Then
                MontaMsgBox("Formato inválido: Histórico 1 em branco!", 2, Config.paf_nome)
                Me.txtHistorico1.Focus()
                Exit Function
            End If
            If Not IsDate(Me.txtDataEmissaoNovo.Text) Then
                MontaMsgBox("Data de emissão inválida!", 2, Config.paf_nome)
                Me.txtDataEmissaoNovo.Focus()
                Exit Function
            End If

            ' Passes 0 as the default for both amount fields before they are sent as text to the
            ' insert.
            PreencheComValorPadrao(Me.txtEntrada, 0)
            PreencheComValorPadrao(Me.txtSaida, 0)

            ' Valor Original gets Entrada as its default when Entrada is positive, and Saida
            ' otherwise.
            If CDblMister(Me.txtEntrada.Text) > 0 Then
                PreencheComValorPadrao(Me.txtValorOriginal, Me.txtEntrada.Text)
            Else
                PreencheComValorPadrao(Me.txtValorOriginal, Me.txtSaida.Text)
            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Leaves edit mode without saving. It locks the entry-only controls, frees the account and
    ''' store selectors, resets the toolbar, and reloads whichever grid row is selected so the form
    ''' matches the grid again.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            Me.txtDataLancamento.Properties.Enabled = False
            Me.chkTransferencia.Enabled = False
            Me.chkCompensado.Enabled = False
            Me.cbNomeConta.Enabled = True
            Me.cbLoja.Enabled = True
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaTxtTela()
            If Me.GridView2.RowCount <> 0 Then
                ' Only the first selected row is used, stored in the form's shared Row field. Its
                ' Controle column is the key given to SelecionaRegistro.
                Row = Me.GridView2.GetSelectedRows(0)
                SelecionaRegistro(Me.GridView2.GetRowCellDisplayText(Row, "Controle"), False)
            End If
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Marks the loaded entry as cleared (Checked True) or uncleared (Checked False), then saves
    ''' the form. It returns False when no entry is loaded, permission is denied, the state already
    ''' matches, the user declines, or the update fails.
    ''' </summary>
    Private Function CompensaRegistroUM(ByVal Checked As Boolean) As Boolean
        CompensaRegistroUM = False
        Try
            ' An empty txtnControle means no entry is loaded, so there is nothing to change.
            If Me.txtnControle.Text = "" Then Return False
            ' Gravar is the write permission. Without it the change is refused before any question
            ' is asked.
            If Not Gravar Then
                MontaMsgBox("Acesso negado !", 3, Config.paf_nome)
                Exit Function
            End If
            If Checked Then
                If Me.chkCompensado.Checked Then
                    MontaMsgBox("Registro já compensado !", 2, Config.paf_nome)
                    Exit Function
                Else
                    ' Any answer other than No jumps to the shared update step, so clearing and
                    ' unclearing run the same code below.
                    If MontaMsgBox("Compensar ?", 4, Config.paf_nome) <> DialogResult.No Then GoTo marca
                    Return False
                End If
            Else
                If Not Me.chkCompensado.Checked Then
                    MontaMsgBox("Registro já descompensado !", 2, Config.paf_nome)
                    Exit Function
                End If
                If MontaMsgBox("Descompensar ?", 4, Config.paf_nome) = DialogResult.No Then Return False
            End If
marca:
            ' Sends the entry key, account, store and the requested state in one call. Checked
            ' carries the direction of the change.
            If Not ComCLS.MovimentacaoFinanceiraQuita(Config.ConexaoDados, Me.txtnControle.Text, Me.cbNomeConta.SelectedValue, Me.CodigoLojaSelecionada, Checked) Then
                MontaMsgBox("Erro ao alterar registro !", 3, Config.paf_nome)
                Exit Function
            Else
                ' After the state change is stored, the form is saved through
                ' BtGravaRegistro(True). A False result from that save makes this function return
                ' False as well.
                If BtGravaRegistro(True) = False Then Return False
            End If

            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
End Class
