' Handles two actions on the touch sales form: swapping the logged-in operator, and closing a
' table or card account for checkout. The operator swap asks for a password, finds the sectors the
' provisional user may access for the current sale mode, and commits the new operator through
' SubstituirUsuario only once a sector is settled. The account close runs permission and state
' checks, collects inputs through the on-screen keyboard, recomputes totals and combo discounts,
' writes the closing record and prints the bill through one of several fiscal routes. Failures
' after the record is written are undone through apagaConta.
Imports RenbeTia
Imports ClassesDraveDex.Configuracoes
Imports Util.Conversoes
Imports ClassesDraveDex
Imports DevExpress.XtraEditors
Imports Controles

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    'Desconto dos Combos

    Private Sub TrocaUsuario()
        ' Keeps asking for a password until a new operator is accepted; cancelling the password
        ' screen returns through FrmEvento and leaves the current operator unchanged.
        Try
            Dim buscarnovoUsuario As Boolean = True

            ' The flag is cleared only after SubstituirUsuario runs, so refusing a sector choice
            ' brings the password prompt back.
            While buscarnovoUsuario


                ' The sector lookup below uses the provisional user code, not the active one.
                If TelaPassword(False, "VENDAS TOUCH SCREEN", "Visualizar", False) = False Then
                    FrmEvento()
                    Exit Sub
                Else

                    Dim SetoresNovoUsuario As New List(Of SetorTO)
                    Dim setoresNovoUsuario_setorescomAcesso As New List(Of SetorTO)

                    Dim str_FrmVenda As String
                    ' Takes the first word of the sale-form label in upper case. For example,
                    ' "Mesa Touch" gives "MESA", and a label without a space is used whole.
                    If ComCLS.FrmVenda.IndexOf(" ") < 0 Then
                        str_FrmVenda = ComCLS.FrmVenda.ToUpper
                    Else
                        str_FrmVenda = ComCLS.FrmVenda.Substring(0, ComCLS.FrmVenda.IndexOf(" ")).ToUpper
                    End If
                    ' Contingency sales look up the same sectors as counter sales.
                    str_FrmVenda = IIf(str_FrmVenda = "CONTINGÊNCIA", "BALCÃO", str_FrmVenda)

                    SetoresNovoUsuario = claSetores.DalSetores.ListarSetores(str_FrmVenda, Config.ConfigUsuarioCodigoProvisorio)
                    If GlobaisSetores.SetorSelecionado IsNot Nothing Then
                        ' Keeps only the entry matching the sector already selected. A non-empty
                        ' result means the new operator can stay in that sector.
                        setoresNovoUsuario_setorescomAcesso = SetoresNovoUsuario.Where(Function(S) S.Codigo = GlobaisSetores.SetorSelecionado.Codigo).ToList
                        If setoresNovoUsuario_setorescomAcesso.Count > 0 Then
                            SubstituirUsuario()
                            buscarnovoUsuario = False
                        Else
                            ' The operator has sectors, but not the current one, so they may pick
                            ' another. Answering No repeats the password prompt.
                            If SetoresNovoUsuario.Count > 0 Then
                                Dim msg As String = "Operador não possui este setor em seu perfil de acesso !" + vbNewLine + _
                                       "  Deseja selecionar outro setor ?"
                                If MsgBox(msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                                    FuncoesDados.TelaSeletorVenda(True, Me, True, SetoresNovoUsuario)
                                    SubstituirUsuario()
                                    buscarnovoUsuario = False
                                End If

                            Else
                                ' With no accessible sectors at all, only a warning is shown and
                                ' the loop asks for another password.
                                MsgBox("Operador não possui este setor em seu perfil de acesso !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            End If

                        End If
                    Else
                        ' With no sector selected yet, an operator who has sectors must pick one;
                        ' a picker returning False re-prompts for the password. An operator with
                        ' no sectors is accepted directly.
                        If SetoresNovoUsuario.Count > 0 Then
                            If FuncoesDados.TelaSeletorVenda(True, Me, True, SetoresNovoUsuario) Then
                                SubstituirUsuario()
                                buscarnovoUsuario = False
                            End If

                        Else
                            SubstituirUsuario()
                            buscarnovoUsuario = False
                        End If
                    End If
                End If

            End While

        Catch ex As Exception
            ' An exception ends the loop after the message. The operator stays unchanged unless
            ' SubstituirUsuario had already run.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the provisional code and name into the active operator settings and shows the new
    ''' name in the operator box.
    ''' </summary>
    Private Sub SubstituirUsuario()
        Config.ConfigUsuarioCodigo = Config.ConfigUsuarioCodigoProvisorio
        Config.ConfigUsuarioNome = Config.ConfigUsuarioNomeProvisorio

        txtOperador.Text = Config.ConfigUsuarioNome

        MsgBox("Operador trocado !", MsgBoxStyle.Exclamation, Config.paf_nome)

    End Sub

    ''' <summary>
    ''' Returns True only when recording and printing all complete. Every early exit and caught
    ''' exception leaves the result False.
    ''' </summary>
    Private Function FrmConferencia() As Boolean
        FrmConferencia = False
        ' Marks that the closing record exists, so the exception handler knows whether it must be
        ' cancelled.
        Dim contaGravada As Boolean = False
        Try
            ' A configuration switch can forbid closing entirely.
            If Config.Config_Conta_NaoPermitir_Fechamento_F4 Then
                MsgBox("Não permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' On a launch terminal that does not print product conference, a close triggered by F3
            ' is refused.
            If Licenca_Terminal_Lancamento AndAlso Not Config.Config_Perifericos_Imprimir_Conferencia_Produtos Then
                If TeclaPress_Vendas = Keys.F3 Then
                    MsgBox("Não permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If

            ' A result of 0 from ChecaDireitoAcesso means the operator lacks the "FECHAR CONTA"
            ' right.
            If ComCLS.ChecaDireitoAcesso("FECHAR CONTA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario) = 0 Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' The message wording depends on whether the sale-form label contains "Mesa" (table)
            ' or not (card).
            If txtMesa.Text = "" Then
                If InStr(ComCLS.FrmVenda, "Mesa") Then
                    MsgBox("Escolha o nº da mesa para fechamento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Else
                    MsgBox("Escolha o nº do cartão para fechamento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                End If
                Exit Function
            End If

            ' An order still in progress, or an account already closed, blocks the close.
            If ComeçouPedido Then
                MsgBox("Pedido iniciado, encerre antes do fechamento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If NumeroClosed Then
                MsgBox("A conta já está fechada !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If


            ' For card sales with portaria registration or generated cards, a False from
            ' PermiteFecharContaSemMovimentacao aborts without a message here. Otherwise a maximum
            ' counter of 0 means the account has no items and the close stops.
            If (Config.Config_Cartao_Cadastro_Portaria Or Config.Config_Cartao_Necessario_Gerar_Cartoes) AndAlso InStr(ComCLS.FrmVenda, "Cartão") AndAlso Not ComCLS.PermiteFecharContaSemMovimentacao(Config.Config_Cartao_Cadastro_Portaria, txtMesa.Text) Then
                Exit Function
            Else
                If C_dblCampo(ComCLS.ValidaContadorMaximo(Config.ConexaoDados, txtMesa.Text)) = 0 Then
                    MsgBox(ComCLS.FrmVenda + " sem movimento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If

            ' Closing without service charge can require a separate password.
            If Me.arzSemServico And Config.Config_Conta_Senha_Para_Fechar_F6 Then
                If TelaPassword(False, "FECHAR CONTA SEM SERVIÇO", "Visualizar") = False Then
                    FrmConferencia = False
                    Exit Function
                End If
            End If

            ' The idle counter is reset and Timer2 paused while the keyboard is open, then
            ' resumed. An empty entry cancels the close.
            If Config.Config_Conta_Fechar_Para_Operador Then
                TempoParado = 0
                Timer2.Enabled = False
                FrmTeclado(Nullo, "Fechar p/ Operador", lblFecharOperador, True)
                Timer2.Enabled = True

                If lblFecharOperador.Text <> "" Then
                    arzOperadorConta = lblFecharOperador.Text
                Else
                    FrmConferencia = False
                    Exit Function
                End If
            End If

            ' Non-table sales take the head count from the grouped list's entries; table sales ask
            ' for it.
            If InStr(ComCLS.FrmVenda, "Mesa") = 0 Then
                arzNumeroPessoa = ListaAgrupadas.Items.Count
            Else
                TempoParado = 0
                Timer2.Enabled = False
' Retry point: entering 0 warns and reopens the keyboard.
Nopers:
                FrmTeclado(Nullo, "Nº Pessoas", lblnPessoas, True)
                Timer2.Enabled = True

                If lblnPessoas.Text = "0" Then
                    MsgBox("Zero não é permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    GoTo Nopers
                End If

                ' An empty entry cancels the close.
                If lblnPessoas.Text = "" Or lblnPessoas.Text = "0" Then
                    FrmConferencia = False
                    Exit Function
                Else
                    arzNumeroPessoa = lblnPessoas.Text
                End If
            End If

            ' The web loyalty screen opens on its own only when both loyalty settings are on and
            ' the customer has a CPF.
            If Config.Config_Fidelidade_AbrirTeladeFidelidadeWebAutomaticamente And Config.Config_Fidelidade_FidelidadeWeb And Not String.IsNullOrEmpty(ClienteEcfNfe.CPF) Then
                TrataItensFidelidadeWeb(False)
            End If

            ' Card sales can be delivered to a table, and that table must then be entered.
            If Config.Config_Cartao_Entregar_NaMesa Then
                If InStr(ComCLS.FrmVenda, "Cartão") > 0 Then
                    TempoParado = 0
                    Timer2.Enabled = False
                    FrmTeclado(Nullo, "Entregar na Mesa", txtEntregarMesa, True)
                    Timer2.Enabled = True

                    If txtEntregarMesa.Text = "" Then
                        FrmConferencia = False
                        Exit Function
                    End If
                End If
            End If

            Dim Texto As String = ""
            Dim Total As Decimal = CalculaSubtotal()
            Dim Texto_Conta_Preco As String

            ' Produces the account price text, taking into account consumption charges, happy-hour
            ' window and service. The same text is stored by NumeroContaInsert and used for the
            ' printed amount below.
            Texto_Conta_Preco = ComCLS.CalculaDIFF_CONSUMO(Config.Config_Cartao_Cobrar_Consumacao, ComCLS.FrmVenda, Config.Config_Happy_Hour_Hora_Inicio, Config.Config_Happy_Hour_Hora_Fim, Config.Config_Cartao_Consumacao_Individual_Por_Cartao, txtMesa.Text, Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, txtServico.Text, Config.ConexaoDados, totalServicoSemConsumacao, CDec(txtSubtotal.Text), False, False, "", True, ComCLS.VerificaCartaoComConsumacao(txtMesa.Text), Texto)

            Dim arzFechaConta As String = "MESA FECHADA"

            ' The combo discount is recalculated first, so comboDesconto.Resumo.ValorCombos is
            ' current for the total calculation and the insert.
            Call CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, contadorDescontoProdutoCombo, valorDescontoProdutoCombo, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)

            ' Refreshes the subtotal, service, discount and total boxes. A failure cancels
            ' everything through CancelaTudo before anything is recorded.
            If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, valorDescontoTelaDeDesconto, contadorDescontoTelaDeDesconto, , ComCLS.DescontoTrocaFidelidade) Then
                Call CancelaTudo(False)
                Exit Function
            End If

            ' Writes the closing record marked "MESA FECHADA". If the insert fails, apagaConta is
            ' called.
            If Not ComCLS.NumeroContaInsert(Config.ConexaoDados, txtMesa.Text, arzNumeroPessoa, txtDesconto.Text, arzSemServico, arzOperadorConta, Texto_Conta_Preco, Nullo, True, , "Rot: 2", "C:\ms\dravedex\dravedex.ini", ComCLS.OperadorDesconto, ComCLS.ExpliqueDescontoImprimir, Config.ConfigUsuarioNome, ComCLS.ClienteDesconto, arzFechaConta, 0, Config.TerminalNumero, txtEntregarMesa.Text, Config.ConfigEstado, ECF_OK, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, , , , , , , , , TemBNF, ComCLS.ValidadorDesconto, , , totalServicoSemConsumacao, , , totalServicoComConsumacao, comboDesconto.Resumo.ValorCombos, , ComCLS.DescontoTrocaFidelidade) Then
                Call apagaConta()
                Exit Function
            End If
            ' From here on, an exception cancels the recorded account.
            contaGravada = True

            ' The counter update runs only outside order mode, LanPed and FastFood, and only when
            ' reports are not sent to the cashier printer. A failure undoes the closing.
            If Not getPed() And Not Config.MODO_SISTEMA = ModoSistema.LanPed And Not Config.MODO_SISTEMA = ModoSistema.FastFood And Not ComCLS.ImprimirRelatoriosNaImpressoraCaixa Then
                If Not UsarECF.AtualizaCOOCERConta(Config.ConexaoDados, txtMesa.Text, "C:\ms\dravedex\dravedex.ini", Config.ConfigEstado, ECF_OK, TemBNF) Then
                    Call apagaConta()
                    Exit Function
                End If
            End If


            frmAlerta()

            Dim Entrada As Boolean = False
            Dim Digit As Decimal

            ' Amount to print: price text minus discount, plus service unless closing without
            ' service. For example, price 100, service 10 and discount 5 give 105 with Entrada
            ' True. A result of -3 gives Entrada False and Digit 3, so the sign travels in the
            ' flag.
            If Me.arzSemServico Then
                Digit = Converters.C_dblCampo(Texto_Conta_Preco) - txtDesconto.Text
            Else
                Digit = Converters.C_dblCampo(Texto_Conta_Preco) + txtServico.Text - txtDesconto.Text
            End If

            If Digit > 0 Then
                Entrada = True
            Else
                Entrada = False
                Digit = Digit * -1
            End If

            'imprimir conta
            If ComCLS.TextoCaixaECF <> "" Then
                ' Three print routes: LanPed, FastFood or the cashier printer use a management
                ' report; any other model except "G-ECF" uses imprimeConta; "G-ECF" goes through
                ' ValidaGECF and GravaBancoGECF.
                If Config.MODO_SISTEMA = ModoSistema.LanPed Or Config.MODO_SISTEMA = ModoSistema.FastFood Or ComCLS.ImprimirRelatoriosNaImpressoraCaixa Then
                    ' The bill text is cleared only after a successful report. A failed report
                    ' keeps the text, and the close still goes on.
                    If ComCLS.RelatorioGerencialImprime(Config.ConexaoDados, ComCLS.TextoCaixaECF, "C:\ms\dravedex\dravedex.ini") Then
                        ComCLS.TextoCaixaECF = ""
                    End If
                Else
                    If Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                        If Not getPed() Then
                            If UsarECF.imprimeConta(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, Trim(txtMesa.Text), CStr(Entrada), FormataPreco(CStr(Digit)), Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, ClienteEcfNfe.Nome, ClienteEcfNfe.EnderecoNumero, Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, ClasseFuncoesGerais.ConfigLoja) Then
                                ECF_OK = True
                                frmAlerta()
                            Else
                                ' When TemBNF is true, a print failure sets ECF_OK to False and
                                ' offers emergency mode. Otherwise the failure cancels the account
                                ' outright.
                                If TemBNF() Then
                                    ECF_OK = False
                                Else
                                    MsgBox("Erro ao imprimir conta no ECF !", MsgBoxStyle.Critical, "ECF")
                                    Call apagaConta()
                                    Exit Function
                                End If

                                ' Answering Yes keeps the recorded closing and continues; No
                                ' cancels the account.
                                Dim opecefe As String = "Problemas com o ECF, deseja operar no modo emergencial ?" : opecefe = opecefe + vbCr : opecefe = opecefe + vbCr
                                opecefe = opecefe + "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !"
                                If MsgBox(opecefe, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then
                                Else
                                    Call apagaConta()
                                    Exit Function
                                End If
                            End If
                        End If
                    Else
                        If Not getPed() Then
                            Dim aNFCE As Boolean = False
                            ' aNFCE is true when no ECF is in use, and it is passed to both the
                            ' validation and the recording call.
                            If Not ComCLS.UsandoECF Then
                                aNFCE = True
                            End If

                            ' A failed validation cancels the account before anything is printed.
                            If Not UsarECF.ValidaGECF(True, aNFCE) Then
                                Call apagaConta()
                                Exit Function
                            End If


                            ' Records the bill text under the label "CONFER. DE MESA". Success
                            ' falls through the empty branch.
                            If ComCLS.GravaBancoGECF(Config.ConexaoDados, False, "0002", Now, Config.ServidorDadosGECF, "", Config.ConexaoDadosLocal, False, False, False, 0, 0, 0, 0, 0, 0, 0, 0, False, Trim(txtMesa.Text), ComCLS.TextoCaixaECF, "", "", "", ComCLS.FrmVenda, "", 0, True, "", "", False, 0, 0, False, "CONFER. DE MESA", aNFCE, "0", "0", "0", "", 0, 0, Nothing, 0, False, False, True, Nothing, "0", Nothing, False, "Cartao", False) Then
                            Else
                                ' Same fallback as the ECF route: emergency mode when TemBNF is
                                ' true, cancellation otherwise.
                                If TemBNF() Then
                                    ECF_OK = False
                                Else
                                    MsgBox("Erro ao imprimir conta no G-ECF !", MsgBoxStyle.Critical, "ECF")
                                    Call apagaConta()
                                    Exit Function
                                End If

                                Dim opecefe As String = "Problemas com o G-ECF, deseja operar no modo emergencial ?" : opecefe = opecefe + vbCr : opecefe = opecefe + vbCr
                                opecefe = opecefe + "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !"
                                If MsgBox(opecefe, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then
                                Else
                                    Call apagaConta()
                                    Exit Function
                                End If
                            End If

                        End If
                    End If

                End If
            End If


            ' A restaurant ECF setup without product conference gets a separate imprimeConta call
            ' with Nullo in place of the bill text, independent of the route above.
            If Config.Config_Perifericos_ECF_Restaurante And Config.Config_Perifericos_Imprimir_Conferencia_Produtos = False AndAlso ComCLS.UsandoECF Then
                If UsarECF.imprimeConta(Config.Config_Perifericos_Modelo_ECF, Nullo, txtMesa.Text.Trim, CStr(Entrada), FormataPreco(CStr(Digit)), Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, ClienteEcfNfe.Nome, ClienteEcfNfe.EnderecoNumero, Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, ClasseFuncoesGerais.ConfigLoja) Then
                    ECF_OK = True
                    frmAlerta()
                Else
                    If TemBNF() Then
                        ECF_OK = False
                    Else
                        MsgBox("Erro ao imprimir conta no ECF !", MsgBoxStyle.Critical, "ECF")
                        Call apagaConta()
                        Exit Function
                    End If

                    Dim opecefe As String = "Problemas com o ECF, deseja operar no modo emergencial ?" : opecefe = opecefe + vbCr : opecefe = opecefe + vbCr
                    opecefe = opecefe + "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !"
                    If MsgBox(opecefe, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then
                    Else
                        Call apagaConta()
                        Exit Function
                    End If
                End If
            End If

            ' Cleared before FrmErase, so an exception while resetting the form does not cancel an
            ' account that was already closed and printed.
            contaGravada = False
            FrmErase(False)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            ' The cancellation runs only if the closing record had been written.
            If contaGravada Then Call apagaConta()
        End Try

    End Function

    ''' <summary>
    ''' Cancels the current account number with the reason "ERRO NO FECHAMENTO DE CONTA TOUCH",
    ''' stamped with the operator, store, cashier date and cashier number. Returns True only when
    ''' the cancellation succeeds. If it fails, the screen is reset through FrmErase and the result
    ''' is False; an exception shows its message and also returns False.
    ''' </summary>
    Private Function apagaConta() As Boolean
        apagaConta = False
        Try

            If Not ComCLS.NumeroCancelaConta(Config.ConexaoDadosLocal, Config.ConexaoDados, txtMesa.Text, "ERRO NO FECHAMENTO DE CONTA TOUCH", Config.ConfigUsuarioNome, ClasseFuncoesGerais.ConfigLoja, Now, Config.ConfigDataCaixa, True, Config.CaixaNumero, ComCLS.FrmVenda) Then
                Call FrmErase(False)
                Exit Function
            Else
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
