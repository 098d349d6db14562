' AnalisaEnter runs the Enter key for the card and table sales form, using the step caption in
' PBOperacoes as a state machine. Each case checks txtInputDado, and often the looked-up name in
' PBExibicao, then saves the accepted value in an Armazena field. It then moves to the next step
' through MudaStatusDigitacao, or it completes an action such as opening the drawer, printing,
' closing an account or transferring. The usual chain is Atendente, Senha, Tablita, Código, then
' Promotor or Quantidade, then the sale. The labels 100, 150, 199 and 250 let one case jump into
' the tail of another.
Imports System.Data.OleDb
Imports TalraRel.FuncoesLojas
Imports System.Deployment

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Analisa Enter"

    ''' <summary>
    ''' Handles one Enter press for whatever step is current. It returns True only on the
    ''' item-transfer path where the reloaded list does not hold exactly one entry. Every other path
    ''' returns False, including each validation failure and any caught exception.
    ''' </summary>
    Private Function AnalisaEnter() As Boolean

        ' The default is False, so every Exit Function and the Catch block report False unless the
        ' transfer branch sets True.
        AnalisaEnter = False

        Try
            ' Any step is blocked while an ECF is configured but not working. The only exception
            ' is when TemBNF() returns True.
            If UsarCLS.UsandoECF = True And ECF_OK = False And TemBNF() = False Then
                MsgBox("Operação não permitida, ECF com problema !", 48, "Mister Chet.net")
                Exit Function
            End If

            ' The current step is matched by its exact caption text. The captions passed to
            ' MudaStatusDigitacao elsewhere must match these literals exactly, or Enter does
            ' nothing.
            Select Case PBOperacoes.Text

                Case "Função"

                    ' An empty entry opens the function picker. If the user cancels, AnalisaEsc
                    ' resets the form and nothing runs.
                    If txtInputDado.Text = "" Then
                        If TelaEscolheFuncao(UsarCLS.FrmVenda, False) Then
                            txtInputDado.Text = nFuncaoSelecionada
                        Else
                            AnalisaEsc()
                            Exit Function
                        End If
                    Else
                        ' A typed function code that converts to zero is rejected before
                        ' AnalisaFuncao sees it.
                        If CDbl2(txtInputDado.Text) = 0 Then
                            MsgBox("Função inválida !", 48, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If

                    ' AnalisaFuncao acts on the code now in txtInputDado, whether it was typed or
                    ' chosen in the picker.
                    AnalisaFuncao()
                    LimpaeFoco(txtInputDado, True)
                Case "Troco Extra"
                    ' A zero or unreadable amount is rejected. On success the displays are
                    ' cleared, the form returns to its base step (the caption in
                    ' UsarCLS.FrmVenda), and the cash drawer is opened and watched. On failure the
                    ' input is cleared so the user can retype.
                    If CDbl2(txtInputDado.Text) = 0 Then
                        MsgBox("Digite um valor de troco válido !", 48, UsarCLS.paf_nome)
                    ElseIf CaixaTrocoExtra(UsarCLS.ConexaoDadosLocal, txtInputDado.Text) = True Then
                        PBExibicao.Text = VazioTxt
                        PBExibicao2.Text = VazioTxt
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, UsarCLS.FrmVenda, 14, "")
                        Application.DoEvents()
                        ' DoEvents lets the screen repaint with the reset step before the drawer
                        ' command and ControleGaveta run.
                        GavetaDinheito(IO1, False)
                        ControleGaveta()
                    Else
                        LimpaeFoco(txtInputDado, False)
                    End If
                Case "Sangria"
                    ' Follows the Troco Extra pattern, but a successful cash withdrawal only
                    ' resets the step and does not open the drawer.
                    If CDbl2(txtInputDado.Text) = 0 Then
                        MsgBox("Digite um valor de sangria válido !", 48, UsarCLS.paf_nome)
                    ElseIf CaixaRealizaSangria(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, txtInputDado.Text, UsarCLS.FrmVenda, True, "DINHEIRO", False) = True Then
                        PBExibicao.Text = VazioTxt
                        PBExibicao2.Text = VazioTxt
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, UsarCLS.FrmVenda, 14, "")

                    Else
                        LimpaeFoco(txtInputDado, False)
                    End If
                Case "Atendente Repique"
                    ' This is the second half of the two-step repique entry; the value was stored
                    ' at the Valor Repique step. A looked-up attendant name is required,
                    ' JogaRepique must succeed, and then the supply slip is printed. It goes to
                    ' the ECF when one is in use, otherwise through TrocoExtraImprime. Any failure
                    ' stops before the drawer opens.
                    If PBExibicao.Text = "" Then
                        MsgBox("Digite um atendente válido !", 48, UsarCLS.paf_nome)
                        Exit Function
                    ElseIf JogaRepique() = False Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Function
                    ElseIf UsarCLS.UsandoECF Then
                        If UsarECF.SuprimentoImprimeECF(UsarCLS.Config_Perifericos_Modelo_ECF, ArmazenaValorRepique, "DINHEIRO", UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.ConfigEstado) = False Then Exit Function
                    Else
                        If UsarCLS.TrocoExtraImprime(UsarCLS.ConexaoDadosLocal, "CAIXA", UsarCLS.arqConfig, UsarCLS.ConfigUsuarioNomeProvisorio, ArmazenaValorRepique) = False Then
                            MsgBox("Erro ao imprimir suprimento !", 16, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If
                    Me.PBExibicao.Text = VazioTxt
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, UsarCLS.FrmVenda, 14, "")
                    Application.DoEvents()
                    GavetaDinheito(IO1, False)
                    ControleGaveta()
                Case "Valor Repique"
                    ' A nonzero amount is stored, and the step moves to Atendente Repique, whose
                    ' Enter completes the operation.
                    If CDbl2(txtInputDado.Text) = 0 Then
                        MsgBox("Digite um valor de repique válido !", 48, UsarCLS.paf_nome)
                        Exit Function
                    End If
                    ArmazenaValorRepique = txtInputDado.Text
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Atendente Repique", 4, "*")
                Case "Cartão"

                    ' In card mode a disconnected user closes the form entirely.
                    If usuarioConectado(True, True) = False Then
                        CloseFRM(True)
                        Exit Function
                    End If

                    ' An empty entry opens the grouping screen or the table map, depending on
                    ' configuration. A typed number opens that card through EntraNaMesa.
                    If txtInputDado.Text = "" Then
                        If UsarCLS.Config_Cartao_Enter_Para_Agrupamento = True Then
                            CartaoAgrupaFRM()
                        Else
                            TelaMapaMesaCartao(True)
                        End If
                    ElseIf EntraNaMesa(False, False) = False Then
                        Exit Function
                    End If
                Case "Mesa"
                    ' Unlike the Cartão case, the result of usuarioConectado is ignored here, so
                    ' table mode continues either way.
                    usuarioConectado(True, True)

                    If txtInputDado.Text = "" Then
                        TelaMapaMesaCartao(True)
                    ElseIf EntraNaMesa(False, False) = False Then
                        Exit Function
                    End If
                Case "Atendente"
                    ' Both a typed code and a looked-up name are required, because an empty
                    ' PBExibicao means the code matched no attendant.
                    If txtInputDado.Text = "" Then
                        MontaMsgBox("Codigo do atendente em branco !", 2, UsarCLS.paf_nome)
                        Exit Function
                    ElseIf PBExibicao.Text = "" Then
                        MontaMsgBox("Codigo do atendente invalido !", 2, UsarCLS.paf_nome)
                        Exit Function
                    End If
                    ArmazenaAtendente = txtInputDado.Text
                    ArmazenaNomeAtendente = PBExibicao.Text
                    ' When a password is required the flow pauses at the Senha step. Otherwise it
                    ' jumps to label 250, which does the tablita check with no password.
                    If UsarCLS.Config_Vendas_Pede_Senha_Atendente = True Then
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Senha", 8, "*")
                        Exit Function
                    End If
                    GoTo 250
                Case "Tablita"
                    ' The typed tablita is compared after CDbl2 with the value found at label 250.
                    ' On a mismatch the expected value is put back into the input.
                    If txtInputDado.Text = "" Then
                        MontaMsgBox("Codigo da tablita em branco !", 2, UsarCLS.paf_nome)
                        Exit Function
                    ElseIf CDbl2(txtInputDado.Text) <> CDbl2(ArmazenaTablita) Then
                        MontaMsgBox("Tablita incorreta !", 2, UsarCLS.paf_nome)
                        Me.txtInputDado.Text = ArmazenaTablita
                        Exit Function
                    End If
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                Case "Quantidade Produtos"
                    ' A quantity typed before the product code is stored here. At the Código step
                    ' this stored value lets barcode mode, or the no-quantity shortcut, skip the
                    ' Quantidade prompt.
                    If ChecaTxtNumerico2(txtInputDado.Text, 6, False) = False Then
                        LimpaeFoco(txtInputDado, True)
                        Exit Function
                    End If
                    ArmazenaQuantidade = txtInputDado.Text
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")

                Case "Código"

                    ' InicioPedido becomes True only after an item is sold, so an empty Enter with
                    ' at least one item finishes the order. It either asks for a delivery table
                    ' first, or prints through FinalizaImprimePedido and clears the form for this
                    ' number and terminal.
                    If InicioPedido = True And txtInputDado.Text = "" Then

                        If UsarCLS.Config_Cartao_Entregar_NaMesa = True And UsarCLS.FrmVenda = "Cartão" Then
                            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Entregar na Mesa", 8, "")
                            Exit Function
                        End If

                        If UsarCLS.FinalizaImprimePedido(UsarCLS.ConexaoDados, txtMesa.Text, True, CInt(6), UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, UsarCLS.Config_Vendas_Nao_Imprimir_ProdutosF3, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, UsarCLS.UsandoTouch, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, False, UsarCLS.ComPrint, 0, ArmazenaEntregarNaMesa, 0, "") = False Then
                            Return False
                        End If
                        If UsarCLS.TextoCaixaECF <> "" Then Ticket1a1NoECF()
                        FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                        Exit Function
                    ElseIf ChecaTxtNumerico2(txtInputDado.Text, 13, False) = False Then
                        LimpaeFoco(txtInputDado, True)
                        Exit Function
                    ElseIf txtInputDado.Text.Length = 13 And PBExibicao.Text = "" AndAlso Verifica_Produto() = True Then
                        GoTo 150
                    ElseIf PBExibicao.Text = "" And txtInputDado.Text <> "" Then
                        SelecionaProdutoDigitado()
                        If PBExibicao.Text = "" Then
                            MontaMsgBox("Produto não cadastrado !", 2, "Mister Chet.net")
                            Exit Function
                        End If
                    End If

                    ArmazenaCodigo = txtInputDado.Text
                    ArmazenaProduto = PBExibicao.Text

                    ' When ArmazenaPromotor holds a positive value, the flow detours to the
                    ' Promotor step. That step's Enter resumes at label 100, so the code is not
                    ' re-entered.
                    If CDbl2(ArmazenaPromotor) > 0 Then
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Promotor", 4, "*")
                        Exit Function
                    End If
100:
                    ' For a weighable product, a non-empty scale reading supplies the quantity
                    ' from ArmazenaQuantidadeLocal and goes to the maximum-quantity check at 150.
                    If ArmazenaPesavel = True Then
                        If LeituraBalanca(IO1) <> "" Then
                            ArmazenaQuantidade = ArmazenaQuantidadeLocal
                            GoTo 150
                        End If
                    End If

                    ' In barcode mode a pre-typed quantity is still checked against the maximum at
                    ' 150. With no quantity, "1" is used and the sale jumps to 199, skipping that
                    ' check.
                    If UsarCLS.Config_Vendas_Codigo_Barras = True Then
                        If ArmazenaQuantidade <> "" Then GoTo 150
                        ArmazenaQuantidade = "1"
                        GoTo 199
                    End If

                    ' With the no-quantity shortcut, only a quantity stored earlier at Quantidade
                    ' Produtos skips the prompt.
                    If UsarCLS.Config_Vendas_Atalho_Sem_Quantidade = True And ArmazenaQuantidade <> "" Then GoTo 150

                    ' Otherwise the quantity prompt opens prefilled with "1". When the product
                    ' needs a note, AnalisaAsterisco runs first.
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade", 6, "")
                    Me.txtInputDado.Text = "1"
                    If ArmazenaExigeObservacao = True Then
                        AnalisaAsterisco()
                    End If
                    LimpaeFoco(txtInputDado, False)
                    Exit Function
150:
                    ' Label 150 is shared by the Quantidade step, the scale, barcode mode and the
                    ' 13-digit shortcut. When nothing is stored yet, the typed text is the
                    ' quantity. Example: with a maximum of "5", a quantity of "6" shows the limit,
                    ' returns to Quantidade and clears the stored quantity so the next entry is
                    ' read fresh.
                    If ArmazenaQuantidade = "" Then ArmazenaQuantidade = txtInputDado.Text
                    If CDbl2(ArmazenaQtdeMaxima) > 0 Then
                        If CDbl2(ArmazenaQuantidade) > CDbl2(ArmazenaQtdeMaxima) Then
                            MontaMsgBox("Qtde máxima permitida: " & ArmazenaQtdeMaxima, 2, UsarCLS.paf_nome)
                            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade", 6, "")
                            ArmazenaQuantidade = ""
                            Exit Function
                        End If
                    End If
199:
                    ' Label 199 sells the item. On failure the input keeps focus so the step can
                    ' be retried. On success the form returns to Código, and InicioPedido lets a
                    ' later empty Enter finish the order.
                    If VendeItemProduto(True) = False Then
                        txtInputDado.Focus()
                        Exit Function
                    End If
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                    InicioPedido = True
                Case "Entregar na Mesa"
                    ' The delivery table is stored before EntregarMesa and FinalizaImprimePedido
                    ' receive it. The finishing sequence matches the empty-Enter path at Código.
                    If txtInputDado.Text <> "" Then
                        ArmazenaEntregarNaMesa = txtInputDado.Text
                    Else
                        MsgBox("Mesa inválida !", 48, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    If UsarCLS.EntregarMesa(UsarCLS.ConexaoDados, txtMesa.Text, UsarCLS.TerminalNumero, ArmazenaEntregarNaMesa) = True Then
                        If UsarCLS.FinalizaImprimePedido(UsarCLS.ConexaoDados, txtMesa.Text, True, CInt(6), UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, UsarCLS.Config_Vendas_Nao_Imprimir_ProdutosF3, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, UsarCLS.UsandoTouch, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, False, UsarCLS.ComPrint, 0, ArmazenaEntregarNaMesa, 0, "") = False Then
                            AnalisaEnter = False
                            Exit Function
                        End If
                        If UsarCLS.TextoCaixaECF <> "" Then Ticket1a1NoECF()
                        FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                        Exit Function
                    Else
                        MsgBox("Erro ao gravar mesa para entrega !", 48, UsarCLS.paf_nome)
                        Exit Function
                    End If
                Case "Promotor"
                    ' The promoter code must be numeric, at most 4 characters, and matched to a
                    ' name. It is then stored, and the flow resumes at label 100 with the scale,
                    ' barcode and quantity decisions.
                    If ChecaTxtNumerico2(txtInputDado.Text, 4, False) = False Then
                        LimpaeFoco(txtInputDado, True)
                        Exit Function
                    ElseIf PBExibicao.Text = "" Then
                        MontaMsgBox("Código do Promoter inválido !", 2, UsarCLS.paf_nome)
                        Exit Function
                    End If
                    ArmazenaPromotor = txtInputDado.Text
                    GoTo 100
                Case "Quantidade"
                    ' An empty entry is ignored and a zero quantity is rejected. Any other value
                    ' goes to the maximum check at 150.
                    If txtInputDado.Text = "" Then Exit Function
                    If CDbl2(txtInputDado.Text) = 0 Then
                        MontaMsgBox("Quantidade zero não é permitida !", 2, UsarCLS.paf_nome)
                        Exit Function
                    End If
                    GoTo 150
                Case "Fechar p/ Operador"
                    ' The operator code must be numeric, at most 4 characters, and matched to a
                    ' name before the account is closed for that operator.
                    If ChecaTxtNumerico2(txtInputDado.Text, 4, False) = False Then Exit Function
                    If PBExibicao.Text = "" Then
                        MsgBox("Código do Operador inválido !", 48, UsarCLS.paf_nome)
                        Exit Function
                    Else
                        ArmazenaOperadorConta = txtInputDado.Text
                    End If

                    ' Table mode asks for the number of people, prefilled with the configured
                    ' default. Card mode either asks for a delivery table or closes at once. In
                    ' that case the people count is the number of entries in ListaAgrupadas.
                    If UCase(UsarCLS.FrmVenda) = UCase("Mesa") Then
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Nº Pessoas", 4, "")
                        txtInputDado.Text = UsarCLS.Config_Conta_Numero_Pessoas_Padrao
                    Else
                        If UsarCLS.Config_Cartao_Entregar_NaMesa = True Then
                            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Entregar conta na Mesa", 8, "")
                        Else
                            ArmazenaNPessoas = ListaAgrupadas.Items.Count
                            fechaConta()
                        End If
                    End If

                Case "Entregar conta na Mesa"
                    ' An empty table is rejected. Otherwise the people count again comes from
                    ' ListaAgrupadas before fechaConta runs.
                    If txtInputDado.Text = "" Then
                        MsgBox("Mesa inválida !", 48, UsarCLS.paf_nome)
                        Exit Function
                    End If
                    ArmazenaNPessoas = ListaAgrupadas.Items.Count
                    ArmazenaEntregarNaMesa = txtInputDado.Text
                    fechaConta()

                Case "Nº Pessoas"
                    ' The people count must be numeric with at most 4 characters. fechaConta then
                    ' closes using it together with ArmazenaOperadorConta.
                    If ChecaTxtNumerico2(txtInputDado.Text, 4, False) = False Then Exit Function
                    ArmazenaNPessoas = txtInputDado.Text
                    fechaConta()
                ' Enter at the Suprimento step does nothing.
                Case "Suprimento"

                Case "Transferir para"
                    ' Moves the current number to the typed one, then reloads and recalculates it.
                    ' A failed reload or recalculation, or a list left with exactly one entry,
                    ' clears the form.
                    If TransfereNumeroNovo(txtMesa.Text, txtInputDado.Text) = False Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Function
                    End If
                    If ProdutoCarregaNumero(lstProduto, txtMesa.Text, False, True) = False Then
                        FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                        Exit Function
                    ElseIf PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, UsarCLS.FrmVenda, txtTaxaEntrega, 0) = False Then
                        FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                        Exit Function
                    ElseIf CDbl2(lstProduto.Items.Count) = 1 Then
                        FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                        Exit Function
                    End If

                    ' Style 36 is a Yes/No question box, and 6 is Yes. Yes clears the input for
                    ' another transfer, while No clears the form.
                    If MsgBox("Continuar transferindo ?", 36, UsarCLS.paf_nome) = 6 Then
                        LimpaeFoco(txtInputDado, True)
                        Exit Function
                    End If

                    FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)

                ' This case label is built at run time from UsarCLS.FrmVenda, so it matches only
                ' the caption built the same way for the current sale type.
                Case "Transferir item para " & UsarCLS.FrmVenda & "..."
                    If FuncoesDados.TransfereProdutoB(txtMesa.Text, txtInputDado.Text, arzNumeroInteiroTransfere, UsarCLS.ConexaoDados, True, UsarCLS.ConfigPeriodo, arzOperadorTransfere, UsarCLS.ConfigLoja, UsarCLS.ConfigDataCaixa, UsarCLS.CaixaNumero, Now, False, UsarCLS.ConfigEstado, UsarCLS.FrmVenda, UsarCLS.ConexaoDadosLocal, True) = True Then
                        If UsarCLS.Config_Vendas_Imprimir_Transferencia_Item = True Then
                            ' The printed slip is numbered one above CDbl2(UsarCLS.NumeroInteiro).
                            If UsarCLS.ImprimeTransfereProduto(UsarCLS.ConexaoDadosLocal, txtMesa.Text, UsarCLS.FrmVenda, "CAIXA", UsarCLS.arqConfig, arzOperadorTransfere, UsarCLS.TerminalNumero, False, txtInputDado.Text, CDbl2(UsarCLS.NumeroInteiro) + 1, ECF_OK) Then
                                FrmEvento()
                            Else
                                MsgBox("Erro ao gerar impresso de transferência de item !", 48, UsarCLS.paf_nome)
                            End If

                            ' When ECF report text has been built, it is also printed as a
                            ' management report. A failure here is reported but does not stop the
                            ' transfer.
                            If Trim(UsarCLS.TextoCaixaECF) <> "" Then
                                If UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.TextoCaixaECF, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) = False Then
                                    MsgBox("Erro ao gerar impresso de transferência !", 48, UsarCLS.paf_nome)
                                End If
                            End If

                        End If
                    End If

                    ' This update runs whether or not the transfer call above succeeded. If it
                    ' fails, the method returns False with the form left as is.
                    If UsarCLS.ItemUpdateImpressoTransferido(UsarCLS.ConexaoDadosLocal, txtMesa.Text, txtInputDado.Text, True) = False Then
                        Return False
                    End If

                    'CalculaHappy
                    If UsarCLS.Config_Cartao_Happy_Hour = True Then
                        If UsarCLS.HappyCalculaDesconto(UsarCLS.ConexaoDados, txtMesa.Text, UsarCLS.ConfigLoja) = False Then
                            MsgBox("Erro ao calcular o abatimento happy hour !", 16, UsarCLS.paf_nome)
                            Exit Function
                        End If
                        If UsarCLS.HappyGroupProduto(UsarCLS.ConexaoDados, txtInputDado.Text, UsarCLS.ConfigLoja) = False Then
                            MsgBox("Erro ao calcular o abatimento happy hour !", 16, UsarCLS.paf_nome)
                            Exit Function
                        End If
                        If UsarCLS.HappyCalculaDesconto(UsarCLS.ConexaoDados, txtInputDado.Text, UsarCLS.ConfigLoja) = False Then
                            MsgBox("Erro ao calcular o abatimento happy hour !", 16, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If

                    ' In restaurant ECF mode without the special regime, the source's consumption
                    ' status is checked. When the check leaves zero in UsarCLS.Retorno1, the
                    ' source's open restaurant coupon is cancelled.
                    If UsarCLS.UsandoECF = True AndAlso UsarCLS.Config_Perifericos_ECF_Restaurante = True And UsarCLS.Config_Vendas_Regime_Especial = False Then
                        If UsarCLS.VerificaConsumoEncerrado(UsarCLS.ConexaoDados, txtMesa.Text.Trim, False) = False Then
                            AnalisaEnter = False
                            Exit Function
                        End If
                        If CDbl2(UsarCLS.Retorno1) = 0 Then
                            If UsarECF.CancelaCupomRestauranteECF(UsarCLS.Config_Perifericos_Modelo_ECF, txtMesa.Text.Trim, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal) = False Then
                                AnalisaEnter = False
                                Exit Function
                            End If
                        End If
                    End If

                    ' After reloading, a product list with other than exactly one entry returns
                    ' True; this is the only True result. Otherwise ListaAgrupadas is refilled,
                    ' and the form is cleared when that refill returns False.
                    If CarregaCompleto(False, False) = False Then
                        FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                        Exit Function
                    ElseIf CDbl2(lstProduto.Items.Count) <> 1 Then
                        AnalisaEnter = True
                        Exit Function
                    End If
                    If PropertyNumeroLista(ListaAgrupadas, txtMesa.Text, GroupSimple()) = True Then Exit Function
                    FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                Case "Senha"
                    ' Attendant "9999" is checked against the master password, but only when
                    ' IdentificaPelaDigital is 0.
                    If txtInputDado.Text = "" Then
                        MontaMsgBox("Senha em branco !", 2, UsarCLS.paf_nome)
                        Exit Function
                    End If
                    If ArmazenaAtendente = "9999" And IdentificaPelaDigital = 0 Then
                        If UsarCLS.RetornaMasterPassword(txtInputDado.Text) = True Then
                            GoTo 250
                        Else
                            MontaMsgBox("Senha inválida !", 2, UsarCLS.paf_nome)
                            Exit Function
                        End If

                    ElseIf UsarCLS.ProcuraCampoBD1("Senha", UsarCLS.ConexaoDados, "SELECT [Senha] FROM [Funcionários] WHERE [Código Funcionário] = " & CLng(CDbl2(ArmazenaAtendente)) & " AND [Loja] = " & UsarCLS.ConfigLoja, False) = False Then
                        MontaMsgBox("Erro ao procurar senha !", 3, UsarCLS.paf_nome)
                        Exit Function
                    ElseIf UsaCriptografia.CriptografaMisterChef(UsarCLS.Retorno1, False).ToUpper = Me.txtInputDado.Text.ToUpper Then
250:
                        ' Label 250 is reached after a correct password, the master password, or
                        ' an attendant step with no password. With tablita control on, the
                        ' attendant's tablita is prefilled and stored for the comparison at the
                        ' Tablita step. If it is not found, the form is cleared.
                        If UsarCLS.Config_Vendas_Habilitar_Controle_Tablita = True Then


                            If UsarCLS.ProcuraTablitaAtendente(UsarCLS.ConexaoDados, txtMesa.Text, ArmazenaAtendente, UsarCLS.ConfigLoja, False, False) = True Then
                                MudaStatusDigitacao(PBOperacoes, txtInputDado, "Tablita", 8, "")
                                Me.txtInputDado.Text = UsarCLS.Retorno1
                                ArmazenaTablita = UsarCLS.Retorno1
                            Else
                                FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                                Exit Function
                            End If
                        Else
                            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                        End If
                    Else
                        MontaMsgBox("Senha inválida !", 2, UsarCLS.paf_nome)
                        Exit Function
                    End If
            End Select


        Catch ex As Exception
            ' Any exception is shown to the user and logged, and the function then returns its
            ' default of False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

End Class
