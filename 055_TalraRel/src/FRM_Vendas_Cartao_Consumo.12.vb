' Closes a table or card account, prints it, and reopens an account that was already closed.
' pedeConta checks the current table or card and whether it has any movement. It may also ask for
' a password, and then either prepares the next operator input or calls fechaConta directly.
' fechaConta computes the consumption value, inserts the account record, and then prints on an ECF
' or G-ECF printer, calling deleteConta on any failure that is not accepted as emergency mode.
' CancelaContaFechada reopens a closed account, may cancel its restaurant coupon, and reloads it.
' The menu click handlers wrap these calls and discard any exception.
Imports SelleRioNET.Classes.DadosBasicos.CartaoCNPJ
Imports TalraRel.SegurancaSelleRio.Seguranca
Imports TalraRel.Controles
Imports SelleRioNET.Classes.Fidelidade
Imports SelleRioNET.Classes.DadosBasicos.AtendenteCartaoEstoque
Imports SelleRioNET.Classes.DadosBasicos.AberturaCaixa
Imports SelleRioNET.Analise
Imports SelleRio.Impressora
Imports VB = Microsoft.VisualBasic

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Campos"
#End Region

    ''' <summary>
    ''' Returns True only when it reaches the end, that is, after an input prompt is prepared or a
    ''' card account is closed. Every Exit Function and any caught exception leave the result False.
    ''' </summary>
    Private Function pedeConta() As Boolean
        pedeConta = False
        Try
            ' With no table number and input that ChecaTxtNumerico2 rejects, there is nothing to
            ' close.
            If Trim(txtMesa.Text) = "" AndAlso ChecaTxtNumerico2(txtInputDado.Text, 14, False) = False Then
                pedeConta = False

                Exit Function
            ElseIf txtStatusMesa.Text = "Status" Then
                If EntraNaMesa(True, False) = False Then
                    pedeConta = False
                    Exit Function
                End If
            End If
            If InicioPedido = True Then Exit Function
            ' Card sales with portaria registration or card generation enabled skip the movement
            ' check. For every other case, a product list with one item or fewer counts as no
            ' movement, and the form is cleared.
            If UsarCLS.FrmVenda = "Cartão" AndAlso (UsarCLS.Config_Cartao_Cadastro_Portaria Or UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes) = True Then
            Else
                If lstProduto.Items.Count <= 1 Then
                    MsgBox(UsarCLS.FrmVenda & " sem movimentação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                    Exit Function
                End If
            End If
            ' When the service charge is waived and the config demands it, closing requires
            ' TelaPassword to succeed; otherwise the form is cleared.
            If ArmazenaNoTaxa10 = True And UsarCLS.Config_Conta_Senha_Para_Fechar_F6 = True Then
                If TelaPassword(False, "FECHAR CONTA SEM SERVIÇO", "Visualizar", True) = False Then
                    FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                    Exit Function
                End If
            End If
            ' In operator mode, the table's attendant is looked up and shown through Retorno1 and
            ' Retorno2. An empty name in Retorno2 also clears the input code.
            Select Case UsarCLS.Config_Conta_Fechar_Para_Operador
                Case Is = True
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Fechar p/ Operador", 4, "*")
                    Dim BuscaOperDaMesa As Boolean
                    BuscaOperDaMesa = UsarCLS.LocalizaAtendenteMesa(txtMesa.Text)
                    If BuscaOperDaMesa = False Then
                        pedeConta = False
                        Exit Function
                    End If
                    txtInputDado.Text = UsarCLS.Retorno1
                    PBExibicao.Text = UsarCLS.Retorno2
                    If PBExibicao.Text = "" Then txtInputDado.Text = ""
                Case Else
                    Select Case UsarCLS.FrmVenda
                        Case Is = "Mesa"
                            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Nº Pessoas", 4, "")
                            txtInputDado.Text = UsarCLS.Config_Conta_Numero_Pessoas_Padrao
                        Case Is = "Cartão"
                            ' Cards closed without table delivery take the number of people from
                            ' the grouped list count and close at once. The result of fechaConta
                            ' is not checked, so pedeConta still returns True.
                            If UsarCLS.Config_Cartao_Entregar_NaMesa = True Then
                                MudaStatusDigitacao(PBOperacoes, txtInputDado, "Entregar conta na Mesa", 8, "")
                            Else
                                ArmazenaNPessoas = ListaAgrupadas.Items.Count
                                fechaConta()
                            End If
                    End Select
            End Select
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Ends at Finalizar with True after a successful print, after emergency mode is accepted, or
    ''' when no printing applies. Each other failure calls deleteConta and returns False.
    ''' </summary>
    Private Function fechaConta() As Boolean
        fechaConta = False
        Try
            Dim NumeroGeneroAgrupada As String
            Dim ChecarBruta As Boolean
            ' The consumption amount comes back as a string and is later converted with CDbl2. The
            ' same string is also stored by NumeroContaInsert.
            NumeroGeneroAgrupada = UsarCLS.CalculaDIFF_CONSUMO(UsarCLS.Config_Cartao_Cobrar_Consumacao, UsarCLS.FrmVenda, UsarCLS.Config_Happy_Hour_Hora_Inicio, UsarCLS.Config_Happy_Hour_Hora_Fim, _
            UsarCLS.Config_Cartao_Consumacao_Individual_Por_Cartao, txtMesa.Text, UsarCLS.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, txtServico.Text, UsarCLS.ConexaoDados)
            ' If the account record cannot be inserted, the partial account is removed through
            ' deleteConta before leaving.
            If UsarCLS.NumeroContaInsert(UsarCLS.ConexaoDados, txtMesa.Text, ArmazenaNPessoas, txtDesconto.Text, ArmazenaNoTaxa10, ArmazenaOperadorConta, NumeroGeneroAgrupada, VazioTxt, True, False, "Rot: 2", "C:\Ms\Sellerionet\Sellerionet.ini", UsarCLS.OperadorDesconto, UsarCLS.ExpliqueDesconto, UsarCLS.ConfigUsuarioNome, UsarCLS.ClienteDesconto, "MESA FECHADA", 0, UsarCLS.TerminalNumero, ArmazenaEntregarNaMesa, UsarCLS.ConfigEstado, ECF_OK, UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", "", False, False, TemBNF(), UsarCLS.ValidadorDesconto) = False Then
                deleteConta()
                Exit Function
            End If
            frmAlerta()
            Dim ValorContaCalculada2 As Decimal = 0
            ChecarBruta = False
            ' With the service waived, the amount is consumption minus discount; otherwise the
            ' service is added. For example, 100 + 10 - 5 gives 105 with ChecarBruta True.
            If ArmazenaNoTaxa10 = True Then
                ValorContaCalculada2 = (UsarCLS.CDbl2(NumeroGeneroAgrupada) - CDbl(txtDesconto.Text))
            Else
                ValorContaCalculada2 = (UsarCLS.CDbl2(NumeroGeneroAgrupada) + CDbl(txtServico.Text)) - CDbl(txtDesconto.Text)
            End If
            ' A zero or negative result sets ChecarBruta False and passes the magnitude to the
            ' printer, so -5 becomes 5 and 0 stays 0.
            If ValorContaCalculada2 > 0 Then
                ChecarBruta = True
            Else
                ChecarBruta = False
                ValorContaCalculada2 = -ValorContaCalculada2
            End If
            'imprimir conta se tiver
            If UsarCLS.TextoCaixaECF <> "" Then
                ' This branch runs only when there is ECF text to print. Non-G-ECF models use
                ' imprimeConta, and on success jump to Continuar with ECF_OK set.
                Select Case UsarCLS.Config_Perifericos_Modelo_ECF
                    Case Is <> "G-ECF"
                        If UsarECF.imprimeConta(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.TextoCaixaECF, txtMesa.Text.Trim, ChecarBruta, FormataPreco(ValorContaCalculada2), UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, NomeClienteECF, EnderecoClienteECF, UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDados, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal, UsarCLS.ConfigLoja) = True Then ECF_OK = True : frmAlerta() : GoTo Continuar
                        ' The emergency-mode question is reached only when TemBNF() is true.
                        ' Otherwise the error is shown and the account is deleted.
                        If TemBNF() Then
                            ECF_OK = False
                        Else
                            MsgBox("Erro ao imprimir conta no ECF !", MsgBoxStyle.Critical, "ECF")
                            deleteConta()
                            Exit Function
                        End If
                        ' Answering Yes jumps to Finalizar, which also skips the restaurant print
                        ' at Continuar. Answering No deletes the account.
                        If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then GoTo Finalizar
                        deleteConta()
                        Exit Function
                    Case Else
                        ' OrElse means GravaBancoGECF runs only after ValidaGECF succeeds. Success
                        ' falls through to Continuar.
                        If UsarECF.ValidaGECF(True) = False OrElse UsarCLS.GravaBancoGECF(UsarCLS.ConexaoDados, False, "0002", CStr(Now), UsarCLS.ConsultaNomePC, "", UsarCLS.ConexaoDadosLocal, False, False, False, 0, 0, 0, 0, 0, 0, 0, 0, False, txtMesa.Text.Trim, UsarCLS.TextoCaixaECF, "", "", "", UsarCLS.FrmVenda, "", 0, True, "", "", False, 0, 0, False, "CONFER. DE MESA") = False Then
                            If TemBNF() Then
                                ECF_OK = False
                            Else
                                MsgBox("Erro ao imprimir conta no G-ECF !", MsgBoxStyle.Critical, "ECF")
                                deleteConta()
                                Exit Function
                            End If
                            If MsgBox("Problemas com o G-ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then GoTo Finalizar
                            deleteConta()
                            Exit Function
                        End If
                End Select
            End If
Continuar:
            ' A second print runs, with empty text, for restaurant ECFs that do not print a
            ' product conference and only while an ECF is in use. It is also reached directly when
            ' there was no ECF text.
            If UsarCLS.Config_Perifericos_ECF_Restaurante = True And UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos = False Then
                If UsarCLS.UsandoECF = True Then
                    If UsarECF.imprimeConta(UsarCLS.Config_Perifericos_Modelo_ECF, "", txtMesa.Text.Trim, ChecarBruta, FormataPreco(ValorContaCalculada2), UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, NomeClienteECF, EnderecoClienteECF, UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDados, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal, UsarCLS.ConfigLoja) = True Then
                        ECF_OK = True : frmAlerta()
                    Else
                        If TemBNF() Then
                            ECF_OK = False
                        Else
                            MsgBox("Erro ao imprimir conta no ECF !", MsgBoxStyle.Critical, "ECF")
                            deleteConta()
                            Exit Function
                        End If
                        ' Unlike the earlier prompts, here only a No answer deletes the account,
                        ' and Yes falls through to Finalizar.
                        If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ECF") <> MsgBoxResult.Yes Then deleteConta() : Exit Function
                    End If
                End If
            End If
Finalizar:
            ' Every successful or emergency path clears the form for this table and terminal
            ' before returning True.
            FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Any exception from reopening is discarded, although CancelaContaFechada already catches and
    ''' shows its own.
    ''' </summary>
    Private Sub PbMenuReaberturaConta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuReaberturaConta.Click
        Try
            CancelaContaFechada()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' StopOperating stays True and the Ctrl+U shortcut is removed for the whole run, so the reopen
    ''' cannot start again meanwhile. The Finally block restores both and refocuses the input even
    ''' after an early return.
    ''' </summary>
    Private Function CancelaContaFechada() As Boolean
        StopOperating = True
        Try
            PbMenuReaberturaConta.Shortcut = Nothing
            txtInputDado.Enabled = False
            ' Reopening needs a typed number, and the current operation must be Mesa or Cartão.
            If txtInputDado.Text = "" Then Return False
            If PBOperacoes.Text <> "Mesa" And PBOperacoes.Text <> "Cartão" Then Return False
            ' The number must pass NumeroClosedOuGroup and ContaFechadaReabre. Either failure
            ' clears the form using the typed number.
            If NumeroClosedOuGroup(True, False) = False Then FrmErase(txtInputDado.Text, UsarCLS.TerminalNumero) : Exit Function
            If ContaFechadaReabre(txtInputDado.Text) = False Then FrmErase(txtInputDado.Text, UsarCLS.TerminalNumero) : Exit Function
            ' Only restaurant ECFs in the special regime cancel the printed coupon and then reset
            ' the fiscal-printed flag of the table's movement.
            If UsarCLS.UsandoECF = True AndAlso (UsarCLS.Config_Perifericos_ECF_Restaurante = True And UsarCLS.Config_Vendas_Regime_Especial = True) Then
                If UsarECF.CancelaCupomRestauranteECF(UsarCLS.Config_Perifericos_Modelo_ECF, txtInputDado.Text, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal) = False Then MontaMsgBox("Erro ao cancelar cupom no ECF !", 3, UsarCLS.paf_nome) : Exit Function
                ' Val with the invariant culture keeps the SQL literal numeric. For example, "12a"
                ' becomes 12 and non-numeric text becomes 0.
                If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE Movimentação SET [Impresso Fiscal] = 0 WHERE Mesa = " & Val(txtInputDado.Text).ToString(System.Globalization.CultureInfo.InvariantCulture), False) = False Then MontaMsgBox("Erro ao cancelar cupom no ECF !", 3, UsarCLS.paf_nome) : Exit Function
            End If
            ' The closed flag is cleared before CarregaCompleto reloads the account; a failed
            ' reload clears the form.
            MesaFechada = False
            If CarregaCompleto(False, False) = False Then FrmErase(txtInputDado.Text, UsarCLS.TerminalNumero) : Exit Function
            ' DoEvents lets the reloaded form repaint before returning.
            Application.DoEvents()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            StopOperating = False
            LimpaeFoco(Me.txtInputDado, False)
            PbMenuReaberturaConta.Shortcut = Shortcut.CtrlU
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as the reopen handler: any exception from ContaRecebimento is discarded.
    ''' </summary>
    Private Sub PbMenuRecebimento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuRecebimento.Click
        Try
            ContaRecebimento()
        Catch ex As Exception
        End Try
    End Sub

End Class
