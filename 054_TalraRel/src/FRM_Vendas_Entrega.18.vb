' Closes or suspends a delivery order from the delivery form, taking it from validation through
' payment, printing and fiscal emission in one long routine. FinalizaEntrega first rejects orders
' that are not open, are waiting on the delivery central, or fail field checks. It then either
' puts the order on hold, or records the account, payments, change and card data through ComCLS
' and FuncoesDados. In the closing case it issues one fiscal document: an NFC-e, a CF-e, an NFD,
' an ECF coupon, a G-ECF queue entry or, in emergency mode, a manual note. Labels and GoTo jumps
' join these branches. Form-level state such as ProcessandoCupom, the ComCLS delivery fields and
' the print-button lock is set at the start and restored in the Finally block.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.Informacoes
Imports ClassesDraveDex.BancoDados.Util
Imports Util.Texto
Imports Util.Conversoes
Imports Util.Formulario
Imports EmissorEletronico
Imports BellaTo
Imports Controles
Imports SelleRioCombo.Venda.Combo
Imports RalreTix.Models
Imports PAFNFCE

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when execution reaches the end of the Try block, after suspending the
    ''' order or after the closing step at LFechaPedido; every failed check, refused prompt or
    ''' failed call returns False. TEFHipercard and TEFPadrao pick a card flow only when the
    ''' configured TEF name is "OUTROS". ModoBackGround only suppresses the order print on a
    ''' non-central terminal. guidVendaGravar identifies the sale for fiscal emission, combos,
    ''' fidelity points and the DLL TEF lookup. ApresentarTefDLL and OrigemAnalisaEnter are only
    ''' handed on to TelaFinalizaEntrega.
    ''' </summary>
    Private Function FinalizaEntrega(ByVal itemSuspende As Boolean,
                                     ByVal TEFHipercard As Boolean,
                                     ByVal TEFPadrao As Boolean,
                                     Optional ByVal ModoBackGround As Boolean = False,
                                     Optional ByVal guidVendaGravar As String = Nothing,
                                     Optional ByVal ApresentarTefDLL As Boolean = False,
                                     Optional ByVal OrigemAnalisaEnter As Boolean = False) As Boolean

        ' Holds conference text taken out of ComCLS.TextoCaixaECF for a new order when it is not
        ' printed at once; the MesaMagica/RestauranteWEB branch prints it after the NFC-e or CF-e
        ' through RelatorioGerencialImprime and then clears it.
        Dim TextoCaixa As String
        ' Set True only in the "OUTROS" card flow, and again after a TEF receipt prints on the
        ' ECF; it gates the TEF charge step below and is also passed to TelaFinalizaEntrega and
        ' GravaBancoGECF.
        Dim geraPagTEF_DLL As Boolean
        Dim CartaoSenha As String
        ' Set only when a non-G-ECF printer closed the coupon and its COO was written for the
        ' delivery; at LFinaliza it makes the routine skip EntregaImpressoFiscalUpdate, which runs
        ' on every other path that reaches that label.
        Dim FechadoECF As Boolean
        Dim guidNfeNFD As String
        Dim ContBNFNumero As String
        Dim guidComboNFD As Guid
        Dim RecebimentoASSINADA As String
        Dim RecebimentoCARTAO As String
        Dim RecebimentoCHEQUE As String
        Dim RecebimentoCONTRAVALE As String
        Dim RecebimentoCORTESIA As String
        Dim ClienteCNPJ As String
        ' Becomes True when the ticket contra-vale prints on the ECF; its only other use is as an
        ' argument to GravaBancoGECF.
        Dim FinalizaEntregaRecebido As Boolean
        Dim RecebimentoDINHEIRO As String
        Dim RecebimentoTICKET As String
        ' Marks that a TEF receipt or a ticket contra-vale printed on the ECF; the value is handed
        ' to GravaBancoGECF.
        Dim PagamentoTefImpresso As Boolean
        ' Footer text for the fiscal coupon. It is built from the MD5 line, state messages, the
        ' conference numbers and the delivery details, then converted by ExpandidoECF, and it
        ' finally goes to EmiteCupomECF or GravaBancoGECF.
        Dim StrCupomNF As String
        ' Each of these Guid variables is parsed from guidVendaGravar just before its own
        ' GravarCombosVendidos call, one per document path. Each one stays Guid.Empty when
        ' guidVendaGravar is null or empty.
        Dim guidComboECF As Guid
        Dim guidComboBNF As Guid
        Dim guidComboGECF As Guid

        ' Clears any TEF result left by an earlier call, so the receipt step after the manual note
        ' only prints a transaction approved during this run.
        _resultadoTransacao = Nothing

        ' Set to True only around GravarCupomCancelado, while a coupon left open on the ECF is
        ' being recorded as cancelled, and reset to False right after.
        Dim Encerrou As Boolean
        Dim EntregadorDataHoraAgendamento As String
        Dim Informacao As String
        Dim Hoje As Date
        ' Receives the outcome of the UPDATE that stores the conference counters or the G-ECF COO
        ' marker.
        Dim GravouConferenciaECF As Boolean
        Dim ConferenciaGeraString As String = ""
        Dim sqlConferencia As String = ""
        GravouConferenciaECF = False
        ' Decides whether the RS customer-identification rule makes the CPF/CNPJ mandatory for
        ' this coupon.
        Dim ComprasCliente As Boolean
        ' Printer number, CER and COO of the conference report, joined with underscores and stored
        ' in [Conferencia_Conta_ECF_CER_COO].
        Dim ecfCOO As String = ""
        ComprasCliente = False
        ' Today's date without the time part; it is only used for the RS customer-ID cutoff.
        Hoje = DateValue(FuncoesDados.CDate2(Now))
        EntregadorDataHoraAgendamento = ""
        Informacao = ""
        Encerrou = False
        ' The function-name variable starts as False. The Catch block does not return, so after an
        ' exception the caller receives whatever this holds at that moment.
        FinalizaEntrega = False
        ' Gives the ECF helper the same ComCLS instance that FuncoesDados uses. Values it fills,
        ' such as RetornoTexto or TextoCaixaECF, are then read back through either reference.
        FuncoesDados.UsarECF.ComCLS = FuncoesDados.ComCLS

        ' True when the table still has lines that are not closed or are waiting to print. It
        ' later decides whether the order print or Pdv.EncerrarPedido runs.
        Dim itemCPendente As Boolean
        Dim hora As String
        ' EncerrouCancela and MovimentoInvalido are chosen together from the printing
        ' configuration before the finalization screen opens; the step that sets them lists the
        ' combinations.
        Dim EncerrouCancela As Boolean
        Dim MovimentoInvalido As Boolean
        ' Last document number read from the ECF COO counter, passed to TelaFinalizaEntrega. It
        ' stays empty in Comanda mode or when the read fails.
        Dim COO_BD As String
        ' False only in MesaMagica with neither BNF generation nor the expedition coupon; it gates
        ' the contra-vale and the order print.
        Dim PodeImprimir As Boolean
        Dim ImprimeColetaFechamento As Boolean
        ' Password part typed after a slash in the order number, handed to FechaPedidoDelivery; it
        ' stays Nothing when there is no slash.
        Dim CupomSenhaDev As String
        ' Starts as the discount text and is replaced by a discount ratio before
        ' EmiteImpressoNFD2.
        Dim dscSql As String
        Dim TaxaServico As Decimal
        Dim TaxaDez As Decimal
        ' This flag and jrAcres carry the single adjustment sent to EmiteCupomECF and
        ' GravaBancoGECF. jrAcres always ends non-negative. The flag is True when the amount came
        ' from a zero or negative discount field, or from the fractional-products branch without a
        ' discount.
        Dim fso_DescontoAcrescimoUmVariavelECF As Boolean
        Dim jrAcres As Decimal
        Dim txtDescont As Decimal
        Dim ValorServi As Decimal
        Dim valorProdutoFracionado As Decimal
        Dim md5Arquivo As String
        Dim textoUFExigencia As String
        Dim g_tipo As String
        Dim EndecoTelaEntrega As String
        Dim enderecoClienteCupom As String
        ' COO read from the ECF just before the fiscal coupon. It keys combos, DLL TEF receipts,
        ' the cancellation record and EntregaFiscalInsertCOO.
        Dim Cupom_Bruto_ECF As String
        Dim NumeroCCF As String
        ' Set to "0" before the coupon; the TEF receipt step at LImprimeTEF runs only when this is
        ' empty.
        Dim BD_Teclado_Masc As String
        ' Fractional-product acréscimo returned by GetAcrescimoFracionado for the sale identifier,
        ' passed to the ECF and G-ECF emission calls.
        Dim dblDesconto As Decimal
        Dim pTextoTEF As String
        ' Number slot for the G-ECF path, handed to GravaBancoGECF and afterwards to
        ' GravarCombosVendidos.
        Dim Cupom_Bruto_GECF As Integer

        Try
            ' Raised for the whole run and lowered in Finally, so it reads True during every
            ' prompt and print made by this routine.
            ProcessandoCupom = True

            'Feito para bloquear multiclick para nao executar a venda 2 vezes.
            FuncoesDados.BloqueiaMenu(btnMenuImprimir)
            ' The input box is disabled together with the print menu. LimpaeFoco and
            ' DesbloqueiaMenu in Finally restore both, even after an early Return.
            txtInputDado.Enabled = False

            ' Stops at once when ComCLS reports that this table is no longer open; nothing has
            ' been written yet.
            If ComCLS.ValidaEmAberto(Config.ConexaoDados, itemNumero) = False Then
                Return False
            End If

            ' When the delivery central still has an update pending for this order, the operator
            ' is told to wait or to check the capture screen, and the close is abandoned.
            Dim existeCentalDelivery As Boolean = ChecaCentralDelivery()

            If existeCentalDelivery = True Then
                Dim aviso As String = "Aguarde atualização no pedido feita pela central !"
                aviso += vbNewLine + "Caso ainda não tenha atualizado o pedido, verifique Pedido Captura."

                MsgBox(aviso, MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)

                Return False
            End If

            ' Only an order being created can be put on hold; asking to suspend an existing order
            ' is refused.
            If itemSuspende = True And itemNovo = False Then
                MsgBox("Esse pedido nao pode ser colocado em espera !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)

                Return False
            End If

            ' Looks for any line of this table that is not closed or still waits to print. A hit
            ' sets itemCPendente, which later allows the order print (non-central) or
            ' Pdv.EncerrarPedido (central).
            If ComCLS.ProcuraCampos1("Código Produto", Config.ConexaoDados, "SELECT [Código Produto] FROM [Movimentação] WHERE [Mesa] = " + FuncoesDados.crtNumero(itemNumero) + " AND ([Encerrado] = 0 OR [Impresso Pendente] = 1)", False) = True Then
                itemCPendente = True
            Else
                itemCPendente = False
            End If

            ' With an ECF in use, a zero or negative subtotal is refused before any write, since
            ' no coupon can be issued for it.
            If (ComCLS.UsandoECF = True) And (C_decCampo(txtSubtotal.Text) <= 0) Then
                MsgBox("Subtotal do pedido igual a zero, nao e possivel finalizar !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)

                Return False
            End If

            ' A typed discount is kept only when combos or a fidelity exchange produce a discount.
            ' Otherwise the operator must accept that DescontoCancela clears it, or the close is
            ' abandoned.
            If C_decCampo(txtDesconto.Text) > 0 Then
                If (comboDesconto.Resumo.ValorCombos = 0) AndAlso (ComCLS.DescontoTrocaFidelidade = 0) Then

                    If MsgBox("O valor do desconto sera zerado, caso necessario aplique-o novamente!" & vbNewLine & " Deseja Continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Cancelamento") = MsgBoxResult.Yes Then
                        DescontoCancela(False)
                    Else
                        Return False
                    End If

                End If
            End If

            ' This configuration requires the address and the neighbourhood; an empty text in
            ' either field aborts with a message naming the missing field.
            If Config.Config_Geral_CIB = True Then
                If txtEndereco.Text = "" Then
                    MsgBox("Endereço do cliente em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    Return False
                End If

                If txtBairro.Text = "" Then
                    MsgBox("Bairro do cliente em branco !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    Return False
                End If

            End If

            ' Saves the customer data from the form; a failure aborts before the order is touched.
            If ClienteUpdate() = False Then
                Return False
            End If

            ' Without the operator prompt, the logged-in user is recorded as operator for the
            ' suspension, account and reprint records.
            If Config.Config_Entrega_Pedir_Operador = False Then
                ArmazenaOperador = Config.ConfigUsuarioNome
            End If

            ' A non-numeric or empty order tag is checked as "0". A True result means the order is
            ' open elsewhere, and the close stops.
            If VerificarPedidoAberto(IIf(IsNumeric(txtPedido.Tag) = False Or txtPedido.Tag = "", "0", txtPedido.Tag)) = True Then
                Return False
            End If

            ' Suspension path: SuspendeEntrega saves the order on hold and FrmErase clears the
            ' form. Execution then skips the whole closing branch and goes to the success and
            ' cash-limit checks.
            If itemSuspende Then

                'Suspende a Entrega
                If FuncoesDados.SuspendeEntrega(Config.ConexaoDados, itemNumero, False, ArmazenaOperador) = False Then
                    Return False
                End If
                FrmErase()

                '--- ##### ---- Fechando o Pedido ##### ---- #
            Else
                ' PedidoCompleto must accept the order before any payment, printing or fiscal
                ' step.
                If FuncoesDados.PedidoCompleto(itemNumero, ClasseFuncoesGerais.ConfigLoja) = False Then
                    Return False
                End If

                ' Without a card button, no TEF flow is chosen and LimpaTxtTEF clears leftover TEF
                ' text.
                If TEFHipercard = False And TEFPadrao = False Then
                    geraPagTEF_DLL = False
                    LimpaTxtTEF()
                Else  'TEF
                    ' Card flows are chosen only for the "OUTROS" TEF name: Hipercard or
                    ' GPDiscado, both as CARTAO. Any other name sets TipoTEF to "DLL" and leaves
                    ' geraPagTEF_DLL False. The TEF charge step below is then skipped, and DLL
                    ' receipts are handled after the ECF coupon.
                    If Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" Then
                        If TEFHipercard = True Then
                            geraPagTEF_DLL = True
                            TipoTEF = "Hipercard"
                            TipoOperacaoTEF = "CARTAO"
                        ElseIf TEFPadrao = True Then
                            geraPagTEF_DLL = True
                            TipoTEF = "GPDiscado"
                            TipoOperacaoTEF = "CARTAO"
                        End If
                    Else
                        TipoTEF = "DLL"
                        TipoOperacaoTEF = ""
                    End If
                End If

                ' On the central terminal, a new order must get a destination store from its
                ' neighbourhood and then pass TempoPedidoCE for that store; either refusal aborts.
                If Config.Config_Entrega_Central_de_Entrega_Habilitado = True And Config.Config_Entrega_Central_de_Entrega_Central = True Then
                    If itemNovo = True Then
                        If FuncoesDados.TelaEntregaLojaDestino(txtBairro.Text, EntregaCentralLoja) = False Then
                            Return False
                        End If

                        'verifica se deve prosseguir com a venda
                        If FuncoesDados.TempoPedidoCE(EntregaCentralLoja) = False Then
                            Return False
                        End If
                    End If
                End If

                ' With the expedition coupon, central delivery or licensed scheduled delivery:
                ' EncerrouCancela False, MovimentoInvalido True. Otherwise, with the deliverer
                ' coupon turned off: True, False. Otherwise both are True. MovimentoInvalido goes
                ' to NumeroContaInsert and gates the conference, reprint and contra-vale steps.
                ' EncerrouCancela gates the change receipt and the fiscal stage.
                If Config.Config_Entrega_Imprimir_Cupom_Expedicao = True Or _
                    Config.Config_Entrega_Central_de_Entrega_Habilitado = True And Config.Config_Entrega_Central_de_Entrega_Central = True Or _
                    Config.Config_Entrega_Habilitar_Entrega_Programada = True And FuncoesDados.Licenca_Entrega_Programada = True Then
                    EncerrouCancela = False
                    MovimentoInvalido = True
                Else
                    If Config.Config_Entrega_Nao_Imprimir_Cupom_Entregador = True Then
                        EncerrouCancela = True
                        MovimentoInvalido = False
                    Else
                        EncerrouCancela = True
                        MovimentoInvalido = True
                    End If
                End If

                'Obtém os valores dos produtos fracionados
                Dim InputServico As Decimal = 0
                Dim ValorProdutoFracionadoQueSeraCobrado As Decimal = 0
                ' Reads, for this table, the value to be charged for fractional products and
                ' InputServico, using the charge-by-highest-price setting.
                FuncoesDados.UsarECF.ObterValoresProdutosFracionados(itemNumero, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.ConexaoDados, True, ValorProdutoFracionadoQueSeraCobrado, InputServico, ComCLS.FrmVenda)

                ' The fractional charge may not exceed InputServico. For example, 30 charged
                ' against 25 aborts, and the order must be redone.
                If ValorProdutoFracionadoQueSeraCobrado > InputServico Then
                    MsgBox("O Acréscimo não pode superar o total dos produtos !" + vbNewLine + vbNewLine + "Volte e refaça o pedido.", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Return False
                End If

                ' Starts empty, so Comanda mode or a failed counter read passes an empty COO to
                ' the finalization screen.
                COO_BD = ""
                ' The COO counter is reduced by one to point at the last document. For example, a
                ' reading of "001235" gives 1235 - 1 = 1234, formatted "001234".
                If Config.MODO_SISTEMA <> ModoSistema.Comanda Then
                    'Obtém o COO do ECF
                    If FuncoesDados.UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) = True Then
                        COO_BD = (FuncoesDados.C_decCampo(FuncoesDados.UsarECF.RetornoTexto) - 1).ToString("000000")
                    End If
                End If

                ' Opens the finalization screen with fee, table, pickup flag, order tag, TEF mode,
                ' combos, COO, sale identifier and totals. A False result aborts; True runs
                ' evento() and continues.
                If TelaFinalizaEntrega(itemNaoAceitarPendura, _
                                      txtTaxaEntrega.Text, _
                                      itemNumero, _
                                      itemRetiradaBalcao, _
                                      txtPedido.Tag, _
                                      geraPagTEF_DLL,
                                      comboDesconto,
                                      COO_BD,
                                      guidVendaGravar,
                                      txtTotal, TipoTEF, txtSubtotal.Text, ApresentarTefDLL, OrigemAnalisaEnter) = True Then
                    evento()
                Else
                    Return False
                End If

                'Acerta a Taxa de Entrega conforme o central de entregas
                If CorrigeTaxaEntrega() = False Then
                    Return False
                End If

                '--- ##### ---- TEF ##### ---- #
                If Config.Config_Entrega_Central_de_Entrega_Habilitado = False Or Config.Config_Entrega_Central_de_Entrega_Central = False Then
                    If geraPagTEF_DLL = True _
                    AndAlso (C_decCampo(EntregaPagamento(1).Valor) > 0 _
                    And TipoOperacaoTEF = "CARTAO" _
                    And Licenca_TEF = True) Then

                        ' In MesaMagica and RestauranteWEB, only payment code 3 or a payment named
                        ' CHEQUE may use TEF; CHEQUE also switches the operation type.
                        If Config.MODO_SISTEMA = ModoSistema.MesaMagica Or Config.MODO_SISTEMA = ModoSistema.RestauranteWEB Then
                            If EntregaPagamento(1).Codigo <> 3 AndAlso EntregaPagamento(1).Pagamento <> "CHEQUE" Then
                                MsgBox(String.Format("A forma de pagamento {0} não permite transação com TEF.", EntregaPagamento(1).Pagamento), MsgBoxStyle.Exclamation, Config.paf_nome)
                                Return False
                            End If

                            If EntregaPagamento(1).Pagamento = "CHEQUE" Then
                                TipoOperacaoTEF = "CHEQUE"
                            End If

                            ' The NFC-e TEF result is kept in _resultadoTransacao so its receipt
                            ' can print with the manual note later. A missing or unapproved result
                            ' aborts.
                            _resultadoTransacao = PagamentoTEFNFCe(TipoOperacaoTEF, EntregaPagamento(1).Valor, txtTotal.Text)

                            If _resultadoTransacao IsNot Nothing AndAlso _resultadoTransacao.Sucesso Then
                                lblRespostaTEF.Text = _resultadoTransacao.MensagemOperador
                                lblRespostaTEF.Visible = True

                                ' Shows the operator message, returns focus to the system and lets
                                ' the form repaint before continuing.
                                FuncoesDados.focoSistema("")

                                Application.DoEvents()
                            Else
                                Return False
                            End If

                        Else
                            ' With an ECF, the card type for the first payment name in this store
                            ' is read from [Cartões Crédito] and passed as CartaoSenha to
                            ' PagamentoTEF. A missing card or a declined charge aborts. Without an
                            ' ECF, no charge is made here.
                            If ComCLS.UsandoECF Then
                                If ComCLS.ProcuraCampoBD1("Tipo Cartão", Config.ConexaoDados, "SELECT [Tipo Cartão] FROM [Cartões Crédito] WHERE [Nome Cartão] = '" + Replace(EntregaPagamento(1).Pagamento, "'", "''") + "' AND Loja = " + ClasseFuncoesGerais.ConfigLoja, False, True) = True Then
                                    CartaoSenha = ComCLS.Retorno1
                                Else
                                    Return False
                                End If

                                If PagamentoTEF(CartaoSenha, _
                                       TipoTEF, _
                                       TipoOperacaoTEF, _
                                       EntregaPagamento(1).Valor, Me, lblRespostaTEF, txtInputDado, txtTotal.Text, Config.ConfigEstado) = False Then
                                    Return False
                                End If
                            End If
                        End If

                    End If
                End If

                ' Copies the screen fields into ComCLS for later printing and fiscal calls. The
                ' address is built as street, then ", number", then " - complement": "Rua A",
                ' "10", "fundos" gives "Rua A, 10 - fundos".
                ComCLS.ClienteTelaEntrega = txtNome.Text
                ComCLS.EnderecoTelaEntrega = txtEndereco.Text
                If txtNumero.Text <> "" Then ComCLS.EnderecoTelaEntrega += ", " + txtNumero.Text
                If txtComplemento.Text <> "" Then ComCLS.EnderecoTelaEntrega += " - " + txtComplemento.Text

                ComCLS.BairroTelaEntrega = txtBairro.Text
                ComCLS.ObservacaoTelaEntrega = txtObs.Text
                ComCLS.TelefoneTelaEntrega = txtTelefone.Text
                ComCLS.NewPedidoTelaEntrega = itemNovo

                EntregadorDataHoraAgendamento = "" ' Usada para finalizar a entrega programada
                Informacao = ""

                ' With licensed scheduled delivery, an order without an appointment is due now
                ' plus the expected minutes. An order with an appointment uses it and also keeps
                ' the appointment text and its note for the account insert. Otherwise the due time
                ' is now plus TempoPrevistoTelaEntrega minutes; 40 gives 40 minutes from now.
                If Config.Config_Entrega_Habilitar_Entrega_Programada = True And FuncoesDados.Licenca_Entrega_Programada = True Then
                    If objEP.DataHoraAgendamento = "" Then
                        hora = DateAdd(DateInterval.Minute, C_decCampo(ComCLS.TempoPrevistoTelaEntrega), Now)
                    Else
                        hora = objEP.DataHoraAgendamento

                        EntregadorDataHoraAgendamento = objEP.DataHoraAgendamento
                        Informacao = objEP.Informacao
                    End If
                Else
                    hora = DateAdd(DateInterval.Minute, C_decCampo(ComCLS.TempoPrevistoTelaEntrega), Now)
                End If

                ' Becomes True only when the change receipt prints.
                ImprimeColetaFechamento = False

                ' New order: the account is inserted here; an existing order is updated in the
                ' Else branch.
                If itemNovo = True Then

                    ' A courtesy product on this order marks the customer's courtesy as delivered,
                    ' then clears the flag so a later run does not mark it again.
                    If ProdutoCortesia = True Then

                        DBUtil.QueryExecuteBD(Config.ConexaoDados, _
                        "UPDATE [Produto Cortesia Cliente] SET [Entregue] = 1 WHERE [Código Cliente] = " + _
                        FuncoesDados.ModuloClienteCodigo + " AND [Loja Cliente] = " + FuncoesDados.ModuloClienteLoja, _
                                             False, True, False)

                        ProdutoCortesia = False

                        FinalizaEntrega = False

                    End If

                    ' Creates the account with discount, a payment text built from the due time,
                    ' MovimentoInvalido, operator, fee, customer and address data, appointment,
                    ' combo discount and fidelity discount. A False result aborts before any
                    ' printing.
                    If ComCLS.NumeroContaInsert(Config.ConexaoDados, _
                                                itemNumero, _
                                                0, _
                                                txtDesconto.Text, _
                                                False, _
                                                VazioTxt, _
                                                0, _
                                                MontaTextoPagamento(hora), _
                                                MovimentoInvalido, _
                                                False, _
                                                "Rot: 2", _
                                                "C:\ms\dravedex\dravedex.ini", _
                                                ComCLS.OperadorDesconto, _
                                                ComCLS.ExpliqueDescontoImprimir, _
                                                ArmazenaOperador, _
                                                txtCodigo.Text, _
                                                "ENTREGA FECHADA", _
                                                txtTaxaEntrega.Text, _
                                                Config.TerminalNumero, _
                                                "", _
                                                Config.ConfigEstado, _
                                                FuncoesDados.ECF_OK, _
                                                Config.Config_Conta_Imprime_Cupom_Senha_Expandido, _
                                                Nothing, _
                                                txtNome.Text, _
                                                txtEndereco.Text, _
                                                txtBairro.Text, _
                                                txtTelefone.Text, _
                                                txtObs.Text, _
                                                ComCLS.RetiradaBalcaoTelaEntrega, _
                                                itemNovo, _
                                                FuncoesDados.TemBNF, _
                                                ComCLS.ValidadorDesconto, _
                                                txtNumero.Text, _
                                                txtComplemento.Text, 0, _
                                                EntregadorDataHoraAgendamento, _
                                                Informacao, _
                                                0, _
                                                comboDesconto.Resumo.ValorCombos,
                                                Nothing,
                                                ComCLS.DescontoTrocaFidelidade) = False Then
                        ' The account insert failed, so nothing else has been written for this
                        ' close.
                        Return False
                    End If
                    'acrescentado para que imprima o coo na conta
                    If FuncoesDados.UsarECF.AtualizaCOOCERConta(Config.ConexaoDados, itemNumero, "C:\ms\dravedex\dravedex.ini", _
                       Config.ConfigEstado, _
                       FuncoesDados.ECF_OK, _
                       FuncoesDados.TemBNF) = False Then
                        Return False
                    End If
                    ' The order time is kept in the tag and later handed to FechaPedidoDelivery.
                    txtHoraPedido.Tag = Now

                    ' A new order takes its coupon number from Config.CupomPgto; an existing order
                    ' uses the order tag instead.
                    ComCLS.CupomEntrega = Config.CupomPgto

                    ' For a new order, the conference prints only when text exists, conference at
                    ' finalization is on and getPed() is False. In MesaMagica, RestauranteWEB or
                    ' with cashier-printer reports, it prints at once when BNF, cashier reports or
                    ' the expedition coupon apply. Otherwise it is stashed in TextoCaixa and
                    ' printed after the NFC-e/CF-e.
                    If (Config.MODO_SISTEMA = ModoSistema.MesaMagica Or
                       Config.MODO_SISTEMA = ModoSistema.RestauranteWEB Or
                       ComCLS.ImprimirRelatoriosNaImpressoraCaixa = True) _
                    And
                       ComCLS.TextoCaixaECF <> "" _
                    And
                       Config.Config_Entrega_Imprimir_Conferencia_Finalizacao = True _
                    And
                       FuncoesDados.getPed() = False Then

                        If m_GerarBNF = True Or ComCLS.ImprimirRelatoriosNaImpressoraCaixa = True Or _
                        Config.Config_Entrega_Imprimir_Cupom_Expedicao = True Then

                            If ComCLS.RelatorioGerencialImprime(Config.ConexaoDados, _
                              ComCLS.TextoCaixaECF, _
                              "C:\ms\dravedex\dravedex.ini") Then
                                ' The buffer is cleared only on a successful print, so a failed
                                ' print leaves the text in TextoCaixaECF.
                                ComCLS.TextoCaixaECF = ""
                            End If
                        Else
                            ' The text moves to TextoCaixa and the shared buffer is emptied, so
                            ' later receipts do not append to it.
                            TextoCaixa = ComCLS.TextoCaixaECF

                            ComCLS.TextoCaixaECF = ""
                        End If
                    ElseIf ComCLS.TextoCaixaECF <> "" _
                       And
                       Config.Config_Entrega_Imprimir_Conferencia_Finalizacao = True _
                   And
                       FuncoesDados.getPed() = False Then

                        If FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, _
                              ComCLS.TextoCaixaECF, _
                              "Confer. de Mesa", _
                              Config.ConfigEstado, _
                              ComCLS.comTempECF, _
                              Config.Config_Perifericos_Serie_ECF, _
                              Config.ConexaoDadosLocal, _
                              Config.Config_Data_Movimento_ECF, _
                              Config.CaixaNumero, _
                              ClasseFuncoesGerais.ConfigLoja, _
                              Config.Config_Perifericos_Numero_ECF, _
                              True, _
                              ComCLS.Verifica_GECF_Remoto, _
                              True, _
                              "") = False Then
                            ' Failure rule repeated for every ECF report below. With BNF
                            ' available, the operator may switch to emergency mode, which sets
                            ' ECF_OK False, or abort. Without BNF, the operator may only continue
                            ' without the report or abort.
                            If TemBNF() = True Then
                                If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & _
                                   "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                                   MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.Yes Then
                                    FuncoesDados.ECF_OK = False
                                Else
                                    Return False
                                End If
                            Else
                                If MsgBox("Ocorreu um erro ao imprimir o comprovante de crédito no ECF, deseja prosseguir mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No Then
                                    Return False
                                End If
                            End If
                        Else
                            ' After a successful report, the counters point one past it, so one is
                            ' subtracted to get the report's own COO and CER. A failed read leaves
                            ' that part empty.
                            FuncoesDados.ECF_OK = True

                            'grava o COO da Conferencia para nao retornar COO 000000
                            If FuncoesDados.UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, False, False, True) = True Then
                                Config.NumeroConta_COO = (FuncoesDados.C_decCampo(FuncoesDados.UsarECF.RetornoTexto) - 1).ToString("000000")
                            Else
                                Config.NumeroConta_COO = ""
                            End If

                            If FuncoesDados.UsarECF.ChecaCERECF(Config.Config_Perifericos_Modelo_ECF, "Conf. Cta Clien", False) = True Then
                                Config.NumeroConta_CER = (FuncoesDados.C_decCampo(FuncoesDados.UsarECF.RetornoTexto) - 1).ToString("0000")
                            Else
                                Config.NumeroConta_CER = ""
                            End If

                            ' The printer number is formatted to three digits, for example 1
                            ' becomes "001".
                            If FuncoesDados.UsarECF.CapturaNumeroECF(Config.Config_Perifericos_Modelo_ECF) = True Then
                                Config.NumeroConta_ECF = FuncoesDados.C_decCampo(FuncoesDados.UsarECF.RetornoTexto).ToString("000")
                            Else
                                Config.NumeroConta_ECF = ""
                            End If

                            ' Joins printer, CER and COO: "001", "0042" and "001234" give
                            ' "001_0042_001234". It is saved only when all three parts were read,
                            ' with minus signs removed, so a COO read as 0 that became "-000001"
                            ' is stored as "000001".
                            ecfCOO = Config.NumeroConta_ECF & "_" & Config.NumeroConta_CER & "_" & Config.NumeroConta_COO

                            If Config.NumeroConta_ECF <> "" And Config.NumeroConta_CER <> "" And Config.NumeroConta_COO <> "" Then
                                ecfCOO = Replace(ecfCOO, "-", "")

                                sqlConferencia &= " UPDATE [Movimentação]                     " & _
                                                    vbNewLine
                                sqlConferencia &= "    SET [Conferencia_Conta_ECF_CER_COO] = '" & ecfCOO & "'" & _
                                                    vbNewLine
                                sqlConferencia &= " WHERE  [Mesa] = " & itemNumero

                                ' The stored value is later cut by Mid at positions 1, 5 and 10
                                ' into the conference line of the fiscal coupon footer.
                                GravouConferenciaECF = DBUtil.QueryExecuteBD(Config.ConexaoDados, sqlConferencia, False, True, False)
                            End If
                        End If
                    End If
                Else

                    ' Existing order: updates the account with operator, period, discount, combo
                    ' and fidelity discounts and fee. On success, the coupon number becomes the
                    ' order tag.
                    If ComCLS.NumeroContaUpdate(Config.ConexaoDados, _
                                                txtPedido.Tag, _
                                                itemNumero, _
                                                ArmazenaOperador, _
                                                Config.ConfigPeriodo, _
                                                txtDesconto.Text, _
                                                ComCLS.OperadorDesconto, _
                                                ComCLS.ExpliqueDescontoImprimir, _
                                                txtCodigo.Text, _
                                                "ENTREGA FECHADA", _
                                                ComCLS.ValidadorDesconto, _
                                                txtTaxaEntrega.Text, _
                                                comboDesconto.Resumo.ValorCombos, _
                                                ComCLS.DescontoTrocaFidelidade, _
                                                False) Then
                        ComCLS.CupomEntrega = txtPedido.Tag
                    Else
                        Return False
                    End If

                    ' The conference print, the COO/CER update and the reprint record run only
                    ' when MovimentoInvalido is set.
                    If MovimentoInvalido Then

                        If Config.Config_Entrega_Imprimir_Conferencia_Finalizacao Then

                            ' With licensed scheduled delivery, the order is marked as scheduled
                            ' under its coupon before the conference prints.
                            If Config.Config_Entrega_Habilitar_Entrega_Programada = True And FuncoesDados.Licenca_Entrega_Programada = True Then
                                objEP.ArmazenaPedido = ComCLS.CupomEntrega
                                objEP.MarcaEntregaProgramada()
                            End If

                            ' The conference prints only when getPed() is False, and a failed
                            ' print aborts.
                            If FuncoesDados.getPed() = False Then
                                If ImprimeConferenciaContaCliente() = False Then
                                    Return False
                                End If
                            End If

                        End If

                        ' Stores the COO and CER on the account; a failure aborts.
                        If FuncoesDados.UsarECF.AtualizaCOOCERConta(Config.ConexaoDados, itemNumero, "C:\ms\dravedex\dravedex.ini", _
                     Config.ConfigEstado, _
                     FuncoesDados.ECF_OK, _
                     FuncoesDados.TemBNF) = False Then
                            Return False
                        End If

                        '#### ---- REIMPRESSO ---- ####
                        If ComCLS.ReimpressoMesaInsert(Config.ConexaoDadosLocal, _
                                                txtPedido.Tag, _
                                                itemNumero, _
                                                Now, _
                                                ArmazenaOperador, _
                                                Config.ConfigPeriodo, "", txtTotal.Text, FuncoesDados.ModuloClienteCodigo, ClasseFuncoesGerais.ConfigLoja, True, Config.ConfigDataCaixa, FuncoesDados.ModuloClienteLoja) = False Then
                            Return False
                        End If
                        '#### ---- REIMPRESSO ---- ####
                    End If

                End If

                ' PodeImprimir is False only in MesaMagica with neither BNF generation nor the
                ' expedition coupon.
                PodeImprimir = Config.MODO_SISTEMA <> ModoSistema.MesaMagica Or m_GerarBNF Or Config.Config_Entrega_Imprimir_Cupom_Expedicao

                ' The contra-vale, change and card-number steps that follow run only when this
                ' terminal is not the delivery central.
                If Config.Config_Entrega_Central_de_Entrega_Habilitado = False Or Config.Config_Entrega_Central_de_Entrega_Central = False Then

                    'Imprime Contra-Vale
                    If MovimentoInvalido AndAlso _
                        ((Config.MODO_SISTEMA <> ModoSistema.MesaMagica And Config.MODO_SISTEMA <> ModoSistema.RestauranteWEB Or _
                        Not Config.Config_Entrega_Imprimir_Cupom_Expedicao) _
                        And PodeImprimir _
                        And (ComCLS.UsandoECF = False _
                        And C_decCampo(ComCLS.EntregaTrocoTICKET) <> 0 _
                        And ComCLS.EntregaREPIQUE = False _
                        And CDbl2(ComCLS.EntregaTICKET) > 0)) Then

                        If ComCLS.ContraValeImprime(Config.ConexaoDados, "CAIXA", "C:\ms\dravedex\dravedex.ini", _
                                                ArmazenaOperador, _
                                                ComCLS.CupomEntrega, _
                                                ComCLS.EntregaTrocoTICKET, _
                                                Config.Config_Perifericos_Modelo_ECF) = False Then
                            Return False
                        End If
                        ' Contra-vale text left in the buffer goes to the ECF as a gerencial
                        ' report. A failure may be accepted by the operator; the default answer is
                        ' No.
                        If Trim(ComCLS.TextoCaixaECF) <> "" Then
                            If FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, _
                                                                 ComCLS.TextoCaixaECF, _
                                                                 "Contra-Vale", _
                                                                 Config.ConfigEstado, _
                                                                 ComCLS.comTempECF, _
                                                                 Config.Config_Perifericos_Serie_ECF, _
                                                                 Config.ConexaoDadosLocal, _
                                                                 Config.Config_Data_Movimento_ECF, _
                                                                 Config.CaixaNumero, _
                                                                 ClasseFuncoesGerais.ConfigLoja, _
                                                                 Config.Config_Perifericos_Numero_ECF, _
                                                                 True, _
                                                                 ComCLS.Verifica_GECF_Remoto, _
                                                                 True, _
                                                                 "") = False Then
                                If MsgBox("Erro ao imprimir  Contra-Vale no ECF, deseja continuar mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                                    Return False
                                End If

                            End If

                        End If
                    End If

                    'Reimpressão de Troco
                    If (Config.Config_Entrega_Imprimir_Troco_Caixa = True _
                        And Config.Config_Entrega_Imprimir_Cupom_Expedicao = False) _
                        Or _
                        (Config.Config_Entrega_Imprimir_Troco_Caixa = True _
                        And Config.Config_Entrega_Imprimir_Conferencia_Finalizacao) Then

                        ' The buffer is emptied first, so only the change receipt ends up in it.
                        ComCLS.TextoCaixaECF = ""

                        ' A new order always prints the change. An existing one prints it only
                        ' when the INI key "Reimprime Troco" under [Entregas] is true, with
                        ' default "1"; otherwise the jump skips to the card-number loop.
                        If itemNovo Then

                        ElseIf Not CBool2(ComCLS.CampoRetornoINI("Entregas", "Reimprime Troco", "1", "C:\ms\dravedex\dravedex.ini")) Then
                            GoTo NaoImprimieRotTroco

                        End If

                        ' A G-ECF printer gets a 300 ms pause before the receipt.
                        If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then Sleep(300)

                        ' The change receipt prints when EncerrouCancela is set, or in
                        ' MesaMagica/RestauranteWEB without conference at finalization. A
                        ' scheduled order that has an appointment never gets one here.
                        If EncerrouCancela = True _
                        Or (Config.MODO_SISTEMA = ModoSistema.MesaMagica _
                            And Config.Config_Entrega_Imprimir_Conferencia_Finalizacao = False) _
                        Or (Config.MODO_SISTEMA = ModoSistema.RestauranteWEB _
                            And Config.Config_Entrega_Imprimir_Conferencia_Finalizacao = False) Then

                            'Nao imprime o troco quando a entrega programada tem agendamento
                            If Not (Config.Config_Entrega_Habilitar_Entrega_Programada _
                               And FuncoesDados.Licenca_Entrega_Programada = True _
                               And objEP.DataHoraAgendamento <> "") Then

                                If ComCLS.TrocoEntregaImprime(Config.ConexaoDados, _
                                                            "CAIXA", _
                                                            "C:\ms\dravedex\dravedex.ini", _
                                                            txtTelefone.Text, _
                                                            ComCLS.CupomEntrega, _
                                                            ComCLS.EntregaTrocoDINHEIRO, _
                                                            ComCLS.RetiradaBalcaoTelaEntrega, _
                                                            ComCLS.EntregaTrocoTICKET, _
                                                            ComCLS.EntregaDINHEIRO, _
                                                            ComCLS.EntregaCHEQUE, _
                                                            ComCLS.EntregaCARTAO, _
                                                            ComCLS.EntregaTICKET, _
                                                            ComCLS.EntregaCONTRAVALE, _
                                                            ComCLS.EntregaASSINADA, _
                                                            ComCLS.EntregaCORTESIA) = False Then
                                    Return False
                                Else
                                    ' ImprimeColetaFechamento records that the change receipt was
                                    ' printed.
                                    ImprimeColetaFechamento = True
                                End If

                            End If

                        End If

                        ' For a G-ECF, the order must be found in [G-ECF Comandos]. A missing row
                        ' aborts, and a non-zero returned value aborts with the print-queue
                        ' message. Otherwise the text goes out as an "Informativos" report.
                        If (ComCLS.TextoCaixaECF <> "" _
                            And Trim(Config.Config_Perifericos_Modelo_ECF) = "G-ECF" _
                            And Config.MODO_SISTEMA <> ModoSistema.Comanda) Then
                            If ComCLS.ProcuraCampoBD1("Nº Cupom", Config.ConexaoDados, "select [Nº Cupom] from [G-ECF Comandos] where [Nº Cupom] =  " + _
                            Converters.C_numCampo(ComCLS.CupomEntrega, False), False, True) = False Then
                                MontaMsgBox("Erro ao localizar o pedido [G-ECF Comandos] !", 2, Config.paf_nome)
                                Return False
                            End If
                            If C_decCampo(ComCLS.Retorno1) <> 0 Then
                                MontaMsgBox("Pedido esta na fila de impressão... Agaurde final da impressão!", 2, Config.paf_nome)
                                Return False
                            End If

                            If Not FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, _
                                                   ComCLS.TextoCaixaECF, _
                                                   "Informativos", _
                                                   Config.ConfigEstado, _
                                                   ComCLS.comTempECF, _
                                                   Config.Config_Perifericos_Serie_ECF, _
                                                   Config.ConexaoDadosLocal, _
                                                   Config.Config_Data_Movimento_ECF, _
                                                   Config.CaixaNumero, _
                                                   ClasseFuncoesGerais.ConfigLoja, _
                                                   Config.Config_Perifericos_Numero_ECF, _
                                                   True, _
                                                   ComCLS.Verifica_GECF_Remoto, _
                                                   True, _
                                                   "") Then
                                If TemBNF() Then
                                    If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & _
                                       "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                                       MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.Yes Then
                                        FuncoesDados.ECF_OK = False
                                    Else
                                        Return False
                                    End If
                                Else
                                    If MsgBox("Ocorreu um erro ao imprimir o comprovante de crédito no ECF, deseja prosseguir mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No Then
                                        Return False
                                    End If

                                End If
                            Else
                                FuncoesDados.ECF_OK = True
                            End If

                        ElseIf (ComCLS.TextoCaixaECF <> "" And _
                                ComCLS.ImprimirRelatoriosNaImpressoraCaixa = True) Then
                            ComCLS.RelatorioGerencialImprime(Config.ConexaoDados, _
                                                             ComCLS.TextoCaixaECF, _
                                                             "C:\ms\dravedex\dravedex.ini")
                        ElseIf (ComCLS.TextoCaixaECF <> "" And _
                                Config.MODO_SISTEMA <> ModoSistema.Comanda) Then

                            If FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, _
                                                  ComCLS.TextoCaixaECF, _
                                                  "Informativos", _
                                                  Config.ConfigEstado, _
                                                  ComCLS.comTempECF, _
                                                  Config.Config_Perifericos_Serie_ECF, _
                                                  Config.ConexaoDadosLocal, _
                                                  Config.Config_Data_Movimento_ECF, _
                                                  Config.CaixaNumero, _
                                                  ClasseFuncoesGerais.ConfigLoja, _
                                                  Config.Config_Perifericos_Numero_ECF, _
                                                  True, _
                                                  ComCLS.Verifica_GECF_Remoto, _
                                                  True, _
                                                  "") = False Then

                                If TemBNF() Then
                                    If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & _
                                       "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                                       MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.Yes Then
                                        FuncoesDados.ECF_OK = False
                                    Else
                                        Return False
                                    End If
                                Else
                                    If MsgBox("Ocorreu um erro ao imprimir o comprovante de crédito no ECF, deseja prosseguir mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No Then
                                        Return False
                                    End If
                                End If
                            Else
                                FuncoesDados.ECF_OK = True
                            End If

                        End If

                    End If

NaoImprimieRotTroco:

                    'Gravando numero de cartoes de credito para delivery
                    For i As Integer = 1 To 100
                        ' Card numbers stored for the delivery print in order until the first
                        ' empty value, at most 100 entries. Each print that leaves text in the
                        ' buffer is also sent to the ECF, with the usual failure rule.
                        If FuncoesDados.CartaoDelivery(i).Valor <> "" Then
                            If ComCLS.ImprimeNumeroCC(Config.ConexaoDados, "CAIXA", "C:\ms\dravedex\dravedex.ini", _
                                                      ComCLS.CupomEntrega, _
                                                      txtTelefone.Text, _
                                                      FuncoesDados.CartaoDelivery(i).Cartao, FuncoesDados.CartaoDelivery(i).nCartao, _
                                                      FuncoesDados.CartaoDelivery(i).Seguranca, FuncoesDados.CartaoDelivery(i).Validade, _
                                                      FuncoesDados.CartaoDelivery(i).Valor) = False Then
                                Return False
                            End If
                            If ComCLS.TextoCaixaECF <> "" Then
                                If FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, _
                                                                                     ComCLS.TextoCaixaECF, _
                                                                                     "Informativos", _
                                                                                     Config.ConfigEstado, _
                                                                                     ComCLS.comTempECF, _
                                                                                     Config.Config_Perifericos_Serie_ECF, _
                                                                                     Config.ConexaoDadosLocal, _
                                                                                     Config.Config_Data_Movimento_ECF, _
                                                                                     Config.CaixaNumero, _
                                                                                     ClasseFuncoesGerais.ConfigLoja, _
                                                                                     Config.Config_Perifericos_Numero_ECF, _
                                                                                     True, _
                                                                                     ComCLS.Verifica_GECF_Remoto, _
                                                                                     True, _
                                                                                     "") = False Then
                                    If TemBNF() Then
                                        If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & _
                                           "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                                           MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.Yes Then
                                            FuncoesDados.ECF_OK = False
                                        Else
                                            Return False
                                        End If
                                    Else
                                        If MsgBox("Ocorreu um erro ao imprimir o comprovante de crédito no ECF, deseja prosseguir mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No Then
                                            Return False
                                        End If
                                    End If
                                Else
                                    FuncoesDados.ECF_OK = True
                                End If
                            End If
                        Else
                            Exit For
                        End If
                    Next
                End If

                ' Reset to Nothing, so an order number without a slash gives no password. With
                ' "1234 / 56", the trimmed part after the slash is "56".
                CupomSenhaDev = Nothing

                '#### ---- Puxa Senha  ---- ####
                If txtPedido.Text.Contains("/") Then
                    CupomSenhaDev = txtPedido.Text.Split("/"c)(1).Trim
                End If
                '#### ---- Puxa Senha  ---- ####

                If ComCLS.FechaPedidoDelivery(Config.ConexaoDados, itemNumero, txtHoraPedido.Tag, ComCLS.RetiradaBalcaoTelaEntrega, hora, ComCLS.CupomEntrega, _
                                       ComCLS.EntregaDINHEIRO, ComCLS.EntregaCHEQUE, ComCLS.EntregaCARTAO, _
                                       ComCLS.EntregaTICKET, ComCLS.EntregaCONTRAVALE, ComCLS.EntregaASSINADA, ComCLS.EntregaCORTESIA, _
                                       ComCLS.EntregaTrocoDINHEIRO, ComCLS.EntregaTrocoTICKET, ComCLS.EntregaREPIQUE, ComCLS.EntregaPERGUNTO, _
                                       EntregaCentralLoja, CupomSenhaDev, False) = False Then
                    ' FechaPedidoDelivery stores the order time, pickup flag, due time, coupon,
                    ' the amount per payment kind, change, repique, central store and password; a
                    ' False result stops here.
                    Return False
                End If

                ' The delivery's payment rows are deleted and rewritten from EntregaPagamento, one
                ' row per entry until the first empty name, at most 100. The stored rows therefore
                ' match what the finalization screen left.
                If ComCLS.EntregaDeletePagamento(Config.ConexaoDados, ComCLS.CupomEntrega, False) = False Then
                    Return False
                End If

                For i As Integer = 1 To 100
                    If EntregaPagamento(i).Pagamento = "" Then
                        Exit For
                    End If

                    If ComCLS.EntregaInsertPagamento(Config.ConexaoDados, _
                                                    ComCLS.CupomEntrega, _
                                                    EntregaPagamento(i).Pagamento, _
                                                    EntregaPagamento(i).Valor, _
                                                    EntregaPagamento(i).Codigo, _
                                                    False, _
                                                    False, _
                                                    CBool(EntregaPagamento(i).PagamentoTef)) = False Then
                        Return False
                    End If
                Next

                ' With licensed scheduled delivery, the order is marked again under its coupon and
                ' the customer's order receipt is issued.
                If Config.Config_Entrega_Habilitar_Entrega_Programada = True And FuncoesDados.Licenca_Entrega_Programada = True Then

                    objEP.ArmazenaPedido = ComCLS.CupomEntrega
                    objEP.MarcaEntregaProgramada()

                    If objEP.emiteComprovanteEncomendaCliente(txtTelefone.Text, _
                                                              txtNome.Text, _
                                                              txtEndereco.Text, _
                                                              txtComplemento.Text, _
                                                              txtNumero.Text, _
                                                              txtBairro.Text, _
                                                              txtObs.Text, _
                                                              itemNumero) = False Then
                        Return False
                    End If

                    ' The deposit receipt must print. When it fails, the operator sees a message
                    ' about removing the deposit and checking the printer's credit index, and the
                    ' close aborts.
                    If objEP.emiteRecebimentoSinal() = False Then
                        MsgBox("Problemas com o ECF!" + vbNewLine + vbNewLine _
                               + "- Este pedido possui SINAL, para prosseguir você deve remove-lo!" _
                               + vbNewLine + vbNewLine _
                               + "- Verifique se a configuração IndiceCredito da etiqueta [ECF] é igual ao nº da configuração da sua Impressora Fiscal. " _
                               + vbNewLine + vbNewLine + "  Para verificar na impressora emita uma Leitura X e verifique o número do índice do Sinal nos Totalizadores Não Fiscais.", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Return False
                    End If
                End If

                ' On the central terminal, the order is only closed through Pdv.EncerrarPedido,
                ' and only when lines are pending. Elsewhere, outside background mode, the order
                ' is printed when PodeImprimir and pending lines both hold.
                If Config.Config_Entrega_Central_de_Entrega_Habilitado = True And Config.Config_Entrega_Central_de_Entrega_Central = True Then
                    If itemCPendente = True Then
                        'fechando o pedido
                        ClassesDraveDex.Pdv.Pdv.EncerrarPedido(Config.ConexaoDados, itemNumero, Config.TerminalNumero)
                    End If

                Else
                    If ModoBackGround = False Then
                        If PodeImprimir And itemCPendente Then
                            If ComCLS.FinalizaImprimePedido(Config.ConexaoDados, itemNumero, True, 6, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, False, Config.TerminalNumero, _
                                                            ComCLS.FrmVenda, _
                                                            ComCLS.UsandoTouch, txtNome.Text, txtEndereco.Text, txtBairro.Text, txtTelefone.Text, txtObs.Text, hora, ComCLS.RetiradaBalcaoTelaEntrega, itemNovo, Config.ConfigUsuarioNome, ClasseFuncoesGerais.ConfigLoja, False, ComCLS.ComPrint, 0, 0, ComCLS.CupomEntrega, "", txtNumero.Text, Nothing, True, "") = False Then
                                Return False
                            End If
                        End If
                    End If
                End If

                ' Fiscal stage. It runs when EncerrouCancela is set or the expedition coupon is
                ' off, and no launch-terminal license exists. Otherwise the order goes straight to
                ' LFechaPedido with no fiscal document.
                If (EncerrouCancela Or Not Config.Config_Entrega_Imprimir_Cupom_Expedicao) _
                        And _
                    Licenca_Terminal_Lancamento = False Then
                    ' MesaMagica and RestauranteWEB issue electronic documents. With BNF
                    ' generation, they jump to the manual note at LNotaFiscal. Otherwise
                    ' MesaMagica issues an NFC-e using the table's stored GuidNfe, and
                    ' RestauranteWEB a CF-e.
                    If Config.MODO_SISTEMA = ModoSistema.MesaMagica Or Config.MODO_SISTEMA = ModoSistema.RestauranteWEB Then
                        If m_GerarBNF = True Then
                            GoTo LNotaFiscal
                        End If

                        If Config.MODO_SISTEMA = ModoSistema.MesaMagica Then
                            Dim sqlGuid As String = "SELECT TOP 1 CAST(GuidNfe AS VARCHAR(100)) AS GuidNfe FROM [Movimentação] WHERE Mesa = " + itemNumero
                            Dim guidNfe As String = ""

                            If ComCLS.ProcuraCampoBD1("GuidNfe", Config.ConexaoDados, sqlGuid, False, True) Then
                                If ComCLS.Retorno1 <> "" Then
                                    guidNfe = ComCLS.Retorno1
                                End If
                            End If

                            If EmitirNFCe(guidNfe, guidVendaGravar.ToString()) = False Then
                                ' A failed emission reopens the table by clearing [Encerrado] and
                                ' [Impresso], so the order can be finalized again.
                                DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE [Movimentação] SET [Encerrado] = 0, [Impresso] = 0 WHERE [Mesa] = " + itemNumero, False, True, False)
                                Return False
                            End If
                        Else
                            If EmitirCFe(guidVendaGravar.ToString()) = False Then
                                DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE [Movimentação] SET [Encerrado] = 0, [Impresso] = 0 WHERE [Mesa] = " + itemNumero, False, True, False)
                                Return False
                            End If
                        End If

                        ' When either central flag is set, the rest of this branch is skipped and
                        ' the order goes to LFinaliza.
                        If Not (Config.Config_Entrega_Central_de_Entrega_Habilitado = False And Config.Config_Entrega_Central_de_Entrega_Central = False) Then GoTo LFinaliza

                        ' The stashed conference text prints now. Then, unless the order has an
                        ' appointment, the change receipt prints when cashier change printing and
                        ' the INI key both allow it.
                        If Config.Config_Entrega_Imprimir_Conferencia_Finalizacao Then
                            If String.IsNullOrWhiteSpace(TextoCaixa) = False AndAlso ComCLS.RelatorioGerencialImprime(Config.ConexaoDados, TextoCaixa, "C:\ms\dravedex\dravedex.ini") Then
                                TextoCaixa = ""
                            End If

                            If Not (Config.Config_Entrega_Habilitar_Entrega_Programada And _
                                    FuncoesDados.Licenca_Entrega_Programada And _
                                    objEP.DataHoraAgendamento <> "") Then

                                If Config.Config_Entrega_Imprimir_Troco_Caixa = True _
                                And CBool2(ComCLS.CampoRetornoINI("Entregas", "Reimprime Troco", "1", "C:\ms\dravedex\dravedex.ini")) Then

                                    '#### ---- Troco Contra Vale ---- ####
                                    If ComCLS.TrocoEntregaImprime(Config.ConexaoDados, "CAIXA", "C:\ms\dravedex\dravedex.ini", _
                                                           txtTelefone.Text, ComCLS.CupomEntrega, _
                                                           ComCLS.EntregaTrocoDINHEIRO, _
                                                           ComCLS.RetiradaBalcaoTelaEntrega, ComCLS.EntregaTrocoTICKET, _
                                                           ComCLS.EntregaDINHEIRO, ComCLS.EntregaCHEQUE, ComCLS.EntregaCARTAO, ComCLS.EntregaTICKET, ComCLS.EntregaCONTRAVALE, ComCLS.EntregaASSINADA, _
                                                           ComCLS.EntregaCORTESIA) = False Then
                                        Return False
                                    End If
                                End If
                            End If
                        End If

                        ' Contra-vale for ticket change without an ECF, under the same ticket and
                        ' repique conditions as the earlier contra-vale.
                        If ComCLS.UsandoECF = False _
                            And C_decCampo(ComCLS.EntregaTrocoTICKET) <> 0 _
                            And ComCLS.EntregaREPIQUE = False _
                            And CDbl2(ComCLS.EntregaTICKET) > 0 Then
                            If ComCLS.ContraValeImprime(Config.ConexaoDados, "CAIXA", "C:\ms\dravedex\dravedex.ini", _
                                                    ArmazenaOperador, _
                                                    ComCLS.CupomEntrega, _
                                                    ComCLS.EntregaTrocoTICKET, _
                                                    Config.Config_Perifericos_Modelo_ECF) = False Then
                                Return False
                            End If
                        End If

                        'Efetua a impressão do comprovante
                        If ComCLS.FinalizaImprimePedido(Config.ConexaoDados, itemNumero, True, 6, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, False, Config.TerminalNumero, _
                                                        ComCLS.FrmVenda, _
                                                        ComCLS.UsandoTouch, txtNome.Text, txtEndereco.Text, txtBairro.Text, txtTelefone.Text, txtObs.Text, hora, ComCLS.RetiradaBalcaoTelaEntrega, itemNovo, Config.ConfigUsuarioNome, ClasseFuncoesGerais.ConfigLoja, False, ComCLS.ComPrint, 0, 0, ComCLS.CupomEntrega, "", txtNumero.Text, Nothing, True, "") = False Then
                            Return False
                        End If
                        GoTo LFinaliza
                    End If

                    ' Without an ECF the sale gets an NFD. The discount becomes a fraction of
                    ' subtotal plus fee: 10 over 90 + 10 gives 0.1, while a zero discount stays as
                    ' typed.
                    If Not ComCLS.UsandoECF Then
                        dscSql = txtDesconto.Text

                        If C_decCampo(dscSql) <> 0 Then
                            dscSql = C_decCampo(txtDesconto.Text) / C_decCampo(C_decCampo(txtSubtotal.Text) + C_decCampo(txtTaxaEntrega.Text))
                        End If

                        ' Without a customer name for the document, the customer search opens
                        ' prefilled with the CPF and CNPJ fields; cancelling it aborts.
                        If ClienteEcfNfe.Nome = "" Then
                            Dim ProcurarClientePF As Boolean = False, ProcurarClientePJ As Boolean = False, ProcurarClienteNPI As Boolean = False, varNome As String = ""
                            Dim EditaCPF As String = txtCPF.Text, EditaCNPJ As String = txtCNPJ.Text, ComNumero As Boolean

                            ComNumero = True

                            If TelaProcuraClienteECFNFD(ProcurarClientePF, ProcurarClientePJ, ProcurarClienteNPI, varNome, EditaCPF, EditaCNPJ, ComNumero) = False Then
                                Return False
                            End If
                        End If

                        ' When ComCLS does not emit NF-e, an NFD number is generated first and
                        ' kept in ContBNFNumero.
                        If Not ComCLS.nfe_Emite Then
                            If ComCLS.GeraNumeroNFD(Config.ConexaoDados, False) = False Then
                                Return False
                            End If
                            ContBNFNumero = ComCLS.Retorno1
                        End If

                        If ComCLS.FrmVenda = "Entrega" Then
                            'Limpando valor GuidVenda para evitar duplicidade
                            GuidVenda = New GUIDVenda
                            TipoNfeEntrega = 1
                        End If

                        ' The table's GuidNfe is read and passed to EmiteImpressoNFD2; it stays
                        ' empty when no value is found.
                        Dim guidNfeSql As String = "SELECT TOP 1 CAST(GuidNfe AS VARCHAR(100)) AS GuidNfe FROM [Movimentação] WHERE Mesa = " + itemNumero

                        If ComCLS.ProcuraCampoBD1("GuidNfe", Config.ConexaoDados, guidNfeSql, False, True) Then
                            If ComCLS.Retorno1 <> "" Then
                                guidNfeNFD = ComCLS.Retorno1
                            End If
                        End If

                        ' Emits the NFD with the gross value of total plus discount (90 + 10 =
                        ' 100), the discount ratio, the product query for this table, fee,
                        ' customer data and the amount per payment kind.
                        If ComCLS.EmiteImpressoNFD2(ContBNFNumero, _
                                                  txtCodigo.Text, _
                                                  ClasseFuncoesGerais.ConfigLoja, _
                                                  dscSql, _
                                                  itemNumero, _
                                                  Config.ConexaoDados, _
                                                  "NFD", _
                                                  "C:\ms\dravedex\dravedex.ini", _
                                                  Config.TerminalNumero, _
                                                  FuncoesDados.QueryProdutoNFD(itemNumero, True, False, False), _
                                                  txtTaxaEntrega.Text, _
                                                  ClasseFuncoesGerais.ConfigLoja, _
                                                  False, _
                                                  False, _
                                                  C_decCampo(txtTotal.Text) + C_decCampo(txtDesconto.Text), _
                                                  ClienteEcfNfe.Nome, _
                                                  ClienteEcfNfe.CPF, _
                                                  ClienteEcfNfe.Endereco, _
                                                  ClienteEcfNfe.Bairro, _
                                                  ClienteEcfNfe.CEP, ClienteEcfNfe.Cidade, _
                                                  ClienteEcfNfe.Telefone, _
                                                  ClienteEcfNfe.Estado, _
                                                  ClienteEcfNfe.Inscricao, _
                                                  1, _
                                                  ComCLS.EntregaCORTESIA, _
                                                  ComCLS.FrmVenda, Config.ConexaoDadosLocal, _
                                                  Config.CaixaNumero, _
                                                  ComCLS.comTempECF, _
                                                  ComCLS.EntregaDINHEIRO, _
                                                  ComCLS.EntregaCHEQUE, _
                                                  ComCLS.EntregaCARTAO, _
                                                  ComCLS.EntregaTICKET, _
                                                  ComCLS.EntregaCONTRAVALE, _
                                                  ComCLS.EntregaASSINADA, "N", False, ClienteEcfNfe.TipoPessoa, _
                                                  ClienteEcfNfe.Numero, ClienteEcfNfe.Complemento, ClienteEcfNfe.DDD, ComCLS.nfe_Emite, ClienteEcfNfe.Email, "", 0, "", "", 0, 0, 0, 0, guidNfeNFD, 0, guidVendaGravar, Nothing) = False Then
                            Return False
                        End If

                        If Not String.IsNullOrEmpty(guidVendaGravar) Then
                            guidComboNFD = Guid.Parse(guidVendaGravar)
                        End If

                        ' Combos are recorded against the NFD number. The other
                        ' GravarCombosVendidos calls use the manual note, the ECF COO or the G-ECF
                        ' number in other argument slots.
                        FuncoesDados.GravarCombosVendidos(comboDesconto, "", ContBNFNumero, "", 0, guidComboNFD)

                        GoTo LFinaliza
                    End If

                    ' From here the sale goes to an ECF. Each payment amount that reads as zero is
                    ' replaced by 0, so the ECF calls receive "0" rather than an empty or
                    ' formatted zero.
                    If C_decCampo(ComCLS.EntregaDINHEIRO) = 0 Then
                        RecebimentoDINHEIRO = 0
                    Else
                        RecebimentoDINHEIRO = ComCLS.EntregaDINHEIRO
                    End If

                    If C_decCampo(ComCLS.EntregaCHEQUE) = 0 Then
                        RecebimentoCHEQUE = 0
                    Else
                        RecebimentoCHEQUE = ComCLS.EntregaCHEQUE
                    End If

                    If C_decCampo(ComCLS.EntregaCARTAO) = 0 Then
                        RecebimentoCARTAO = 0
                    Else
                        RecebimentoCARTAO = ComCLS.EntregaCARTAO
                    End If

                    If C_decCampo(ComCLS.EntregaTICKET) = 0 Then
                        RecebimentoTICKET = 0
                    Else
                        RecebimentoTICKET = ComCLS.EntregaTICKET
                    End If

                    If C_decCampo(ComCLS.EntregaCONTRAVALE) = 0 Then
                        RecebimentoCONTRAVALE = 0
                    Else
                        RecebimentoCONTRAVALE = ComCLS.EntregaCONTRAVALE
                    End If

                    If C_decCampo(ComCLS.EntregaASSINADA) = 0 Then
                        RecebimentoASSINADA = 0
                    Else
                        RecebimentoASSINADA = ComCLS.EntregaASSINADA
                    End If

                    If C_decCampo(ComCLS.EntregaCORTESIA) = 0 Then
                        RecebimentoCORTESIA = 0
                    Else
                        RecebimentoCORTESIA = ComCLS.EntregaCORTESIA
                    End If

                    ' Deliveries carry no service fee; the delivery fee goes to EmiteCupomECF and
                    ' GravaBancoGECF as TaxaDez.
                    TaxaServico = 0
                    TaxaDez = ComCLS.C_decCampo(txtTaxaEntrega.Text)

                    'Fecha a Venda Fiscal com Desconto / Acréscimo
                    fso_DescontoAcrescimoUmVariavelECF = False
                    jrAcres = 0
                    txtDescont = 0
                    ValorServi = ComCLS.C_decCampo(txtServico.Text)

                    ' Obter Desconto / Acréscimo total de produtos fracionados
                    valorProdutoFracionado = 0

                    txtDescont = ComCLS.C_decCampo(txtDesconto.Text)

                    ' When ObtemAcrescimoProdutosFracoes returns True for total, fee, table and
                    ' coupon (0 when the coupon is empty), a positive discount is sent as is and
                    ' any other value becomes zero with the flag True. Otherwise the discount
                    ' field decides: 8 gives 8 with the flag False, and -5 gives 5 with the flag
                    ' True.
                    If ObtemAcrescimoProdutosFracoes(ComCLS.C_decCampo(txtTotal.Text), valorProdutoFracionado, TaxaDez, crtNumero(itemNumero), IIf(Not ComCLS.CupomEntrega = "", Converters.C_numCampo(ComCLS.CupomEntrega, False), 0)) Then
                        If txtDescont > 0 Then
                            jrAcres = txtDescont
                            fso_DescontoAcrescimoUmVariavelECF = False
                        Else
                            jrAcres = 0
                            fso_DescontoAcrescimoUmVariavelECF = True
                        End If

                    Else
                        jrAcres = ComCLS.C_decCampo(txtDesconto.Text)

                        If jrAcres > 0 Then
                            fso_DescontoAcrescimoUmVariavelECF = False
                        Else
                            fso_DescontoAcrescimoUmVariavelECF = True
                            jrAcres = (-1) * (jrAcres)
                        End If
                    End If

                    'Verifica se imprime CPF na NFD
                    ClienteEcfNfe.CPF = txtCPF.Text
                    ClienteEcfNfe.PontosFidelidade = chkFidelidadeWeb.Checked
                    ClienteEcfNfe.CpfNoCupomFiscal = chkCpfNoCupomFiscal.Checked

                    ' With comTempECF, the coupon must carry the MD5 taken from the ECF.SEG file,
                    ' and an empty value aborts. DF adds a quoted NL marker. ELGIN LOGGER, used
                    ' directly or as the model behind the G-ECF, needs its quotes escaped.
                    If ComCLS.comTempECF Then
                        md5Arquivo = Config.paf_md5ArqTexto

                        If Trim(md5Arquivo) = "" Then
                            MessageBox.Show(Me, "O MD5 no arquivo ECF.SEG não foi encontrado. Favor verificar.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If

                        StrCupomNF = "<n>MD-5:" & md5Arquivo.Trim & IIf(Config.ConfigEstado = "DF", """NL""", "") & "</n>" & vbNewLine
                        If Config.Config_Perifericos_Modelo_ECF = "ELGIN LOGGER" Then
                            StrCupomNF = StrCupomNF.Replace("""", "\""")
                        ElseIf Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then

                            g_tipo = String.Empty
                            If ComCLS.ProcuraCampoBD1("Modelo ECF", Config.ConexaoDadosLocal, "SELECT TOP 1 [Modelo ECF] FROM [G-ECF Configurações]", False, True) Then
                                g_tipo = ComCLS.Retorno1
                            End If

                            If g_tipo = "ELGIN LOGGER" Then
                                StrCupomNF = StrCupomNF.Replace("""", "\""")
                            End If
                        End If

                        ' Paraíba adds its program message built with the customer CPF; Minas
                        ' Gerais adds its own without one. Both come from UFExigenciaMsg for the
                        ' printer model.
                        textoUFExigencia = ""
                        '---- ####### ---- Gerando exigencias estaduais ---- ####### #
                        If Config.ConfigEstado = "PB" Then
                            textoUFExigencia = UsarECF.UFExigenciaMsg("PARAÍBA LEGAL", Config.Config_Perifericos_Modelo_ECF, Trim(ClienteEcfNfe.CPF))

                            If textoUFExigencia <> "" Then
                                StrCupomNF &= textoUFExigencia
                            End If
                        ElseIf Config.ConfigEstado = "MG" Then
                            StrCupomNF &= UsarECF.UFExigenciaMsg("MINAS LEGAL", Config.Config_Perifericos_Modelo_ECF, "")
                        End If
                        '---- ####### ---- FIM Gerando exigencias estaduais ---- ####### #

                        If Config.MODO_SISTEMA <> ModoSistema.MesaMagica Or Config.MODO_SISTEMA <> ModoSistema.RestauranteWEB Then
                            ' The <LeiDaDilma> tag must start on its own line, so a missing line
                            ' break is added first.
                            If Not StrCupomNF.EndsWith(vbNewLine) Then StrCupomNF &= vbNewLine

                            StrCupomNF &= "<LeiDaDilma>" & vbNewLine
                        Else
                            StrCupomNF &= vbNewLine
                        End If
                    End If

                    ' The conference line defaults to a no-conference text. With a stored value
                    ' and either SC or comTempECF, "001_0042_001234" becomes "ECF:001 - Conf.Cta
                    ' Clien - CER:0042 - COO:001234".
                    ConferenciaGeraString = "SEM EMISSÃO DE CONFERENCIA DE MESA"
                    Dim GeraCOOCER As String = " SELECT TOP 1 [Conferencia_Conta_ECF_CER_COO] FROM [Movimentação] WHERE [Mesa] = " + itemNumero

                    If ComCLS.ProcuraCampoBD1("Conferencia_Conta_ECF_CER_COO", Config.ConexaoDados, GeraCOOCER, False, True) = True Then
                        If ComCLS.Retorno1 <> "" Then
                            If (Config.ConfigEstado = "SC") Or (ComCLS.comTempECF = True) Then
                                ConferenciaGeraString = "ECF:" & Mid(ComCLS.Retorno1, 1, 3) & " - Conf.Cta Clien - " & _
                                "CER:" & Mid(ComCLS.Retorno1, 5, 4) & " - COO:" & Mid(ComCLS.Retorno1, 10, 6)
                            End If
                        End If
                    End If

                    StrCupomNF = StrCupomNF & ConferenciaGeraString & vbNewLine

                    ' Footer lines are tagged and cut to size: order number up to 13 characters
                    ' unless internal codes are hidden, phone 11, deliverer 29 and customer name
                    ' 32.
                    If ComCLS.CupomEntrega <> "" And Config.Config_Perifericos_NaoImprimir_Codigo_Interno_NoCupom = False Then
                        StrCupomNF = StrCupomNF & "<e>Pedido:" + Mid(ComCLS.CupomEntrega, 1, 13) + "</e>"
                    End If
                    If StrCupomNF <> "" Then
                        StrCupomNF = StrCupomNF & vbNewLine & "<e>Telefone:" + Mid(txtTelefone.Text, 1, 11) + "</e>"
                    End If
                    If lblExibicao.Text <> "" Then
                        StrCupomNF = StrCupomNF & vbNewLine & "<n>Entregador:" + Mid(lblExibicao.Text, 1, 29) + "</n>"
                    End If
                    If StrCupomNF <> "" Then
                        StrCupomNF = StrCupomNF & vbNewLine & "<n>Cliente:" + Mid(txtNome.Text, 1, 32) + "</n>"
                    End If

                    ' The address with number and complement is wrapped by
                    ' FormatarMensagemRodapeEcf at 48 columns. The neighbourhood and the delivery
                    ' note are then appended after it.
                    If StrCupomNF <> "" Then
                        StrCupomNF &= vbNewLine & "<n>"
                        EndecoTelaEntrega = "Endereco:" + txtEndereco.Text

                        If txtNumero.Text <> "" Then EndecoTelaEntrega += ", " & txtNumero.Text & " "
                        If txtComplemento.Text <> "" Then EndecoTelaEntrega += "- " & txtComplemento.Text

                        EndecoTelaEntrega = ComCLS.FormatarMensagemRodapeEcf(EndecoTelaEntrega, 48, 2)

                        StrCupomNF &= EndecoTelaEntrega

                        StrCupomNF &= "</n>"
                    End If
                    If txtBairro.Text <> "" Then
                        StrCupomNF = StrCupomNF & " - Bairro:" + txtBairro.Text
                    End If

                    If txtObs.Text <> "" Then
                        StrCupomNF = StrCupomNF & " - Obs. Entr:" + txtObs.Text
                    End If

                    If StrCupomNF <> "" Then
                        ' ExpandidoECF converts the whole footer for the configured printer model
                        ' before it is printed.
                        StrCupomNF = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, StrCupomNF, Chr(148), Chr(8), "C:\ms\dravedex\dravedex.ini", "")
                    End If

                    ' Printers other than the G-ECF get a 300 ms pause before the coupon.
                    If Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                        Sleep(300)
                    End If

                    ClienteEcfNfe.PontosFidelidade = chkFidelidadeWeb.Checked
                    ClienteEcfNfe.CpfNoCupomFiscal = chkCpfNoCupomFiscal.Checked
                    ClienteEcfNfe.CPF = txtCPF.Text

                    ' The CPF takes priority over the CNPJ as the customer identifier for the
                    ' coupon.
                    If txtCPF.Text <> "" Then
                        ClienteCNPJ = txtCPF.Text
                    ElseIf txtCNPJ.Text <> "" Then
                        ClienteCNPJ = txtCNPJ.Text
                    End If

' Retry point for the coupon. COO and CCF are read again with short pauses, and a failed read of
' either goes to NaoGravouCOOETF without printing.
SegueECF:
                    If FuncoesDados.UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, False, False, True) = True Then
                        Sleep(200)

                        Cupom_Bruto_ECF = FuncoesDados.UsarECF.RetornoTexto

                        If FuncoesDados.UsarECF.ChecaCCFECF(Config.Config_Perifericos_Modelo_ECF, False, False, True) = False Then
                            GoTo NaoGravouCOOETF
                        End If

                        Sleep(200)

                        NumeroCCF = FuncoesDados.UsarECF.RetornoTexto

                        ' Without a configured printer serial, and not on a G-ECF, the ECF is
                        ' checked again. The empty loop keeps calling TelaChecaECF while it
                        ' returns True and the operator answers Yes.
                        If Config.Config_Perifericos_Serie_ECF.Trim = "" And Not Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then

                            'espera para gerar o COO
                            Do While FuncoesDados.TelaChecaECF(False, False) = True AndAlso _
                                (Config.Config_Perifericos_Serie_ECF.Trim = "" And _
                                Not Config.Config_Perifericos_Modelo_ECF = "G-ECF") AndAlso _
                                MsgBox("Erro ao verificar o ECF, tentar novamente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes
                            Loop
                        End If

                        BD_Teclado_Masc = "0"

                        ' For scheduled delivery, objEP is reset and prepares its payment lines
                        ' for this coupon from the receipt amounts.
                        If Config.Config_Entrega_Habilitar_Entrega_Programada = True And FuncoesDados.Licenca_Entrega_Programada = True Then
                            BD_Teclado_Masc = "0"

                            objEP.clearMe()
                            objEP.ArmazenaPedido = ComCLS.CupomEntrega
                            objEP.PreparaImprimiFormasdePagamento_EP(RecebimentoDINHEIRO, RecebimentoCHEQUE, RecebimentoCARTAO, RecebimentoTICKET, RecebimentoCONTRAVALE, RecebimentoASSINADA, RecebimentoCORTESIA, BD_Teclado_Masc)
                        End If

                        ClienteEcfNfe.PontosFidelidade = chkFidelidadeWeb.Checked
                        ClienteEcfNfe.CpfNoCupomFiscal = chkCpfNoCupomFiscal.Checked
                        ' The identifier chosen above replaces the CPF for the coupon.
                        ClienteEcfNfe.CPF = ClienteCNPJ

                        ' RS rule for DARUMA or BEMATECH models. Before the cutoff, only totals of
                        ' 200 or more require the ID, so 150 does not; after it, every sale does.
                        ' The search screen opens, and a required ID that is still empty aborts.
                        If ClienteEcfNfe.CPF = "" Then
                            'No RS, a partir de 01/01/2013 é obrigatório informar o CPF/CNPJ do cliente no Cupom Fiscal
                            If Config.Config_Vendas_RS_Obriga_ID_Consumidor = True And _
                                (InStr(Config.Config_Perifericos_Modelo_ECF, "DARUMA") > 0 Or InStr(Config.Config_Perifericos_Modelo_ECF, "BEMATECH") > 0) Then

                                If Hoje < DateValue("01/01/2013") Then
                                    ComprasCliente = (Convert.ToDecimal(txtTotal.Text) >= 200)
                                Else
                                    ComprasCliente = True
                                End If

                                FuncoesDados.TelaProcuraClienteECFNFD(False, ComprasCliente, False, "", "", "", True)

                                If ComprasCliente = True And ClienteEcfNfe.CPF = "" Then
                                    MontaMsgBox("Conforme legislação em vigor (RS), é obrigatório informar o CPF/CPNJ do cliente.", 2, Config.paf_nome)
                                    Return False
                                End If

                            End If

                            ClienteCNPJ = ClienteEcfNfe.CPF
                        End If

                        dblDesconto = 0

                        ' Cleared before emission; at NaoGravouCOOETF, a True value leads to
                        ' recording a cancelled coupon and a new sale identifier.
                        ComCLS.CupomAberto = False

                        dblDesconto = ComCLS.GetAcrescimoFracionado(guidVendaGravar)

                        ' Fidelity points use subtotal minus discount (100 - 10 = 90) and are
                        ' bound to the CCF and the sale identifier before the coupon prints.
                        If Config.Config_Fidelidade_FidelidadeWeb = True And ClienteEcfNfe.PontosFidelidade = True Then
                            'Calculo de pontos
                            Dim valorPontosCalculo As Decimal
                            valorPontosCalculo = FormataPreco(txtSubtotal.Text) - FormataPreco(txtDesconto.Text)
                            FidelidadeWeb.CalcularPontosGanhos(valorPontosCalculo)

                            FidelidadeWeb.TrataPontoFidelidade(NumeroCCF, Guid.Parse(guidVendaGravar), DateTime.Now)
                        End If

                        ' The identifier is left off the coupon unless the customer asked for it;
                        ' the fidelity step above has already used it.
                        If Not ClienteEcfNfe.CpfNoCupomFiscal Then
                            ClienteCNPJ = ""
                        End If
                        '------ CUPOM FISCAL ------
                        enderecoClienteCupom = ""

                        ' The address always keeps its separators: with no complement it reads
                        ' "Rua A, 10 -  - Bairro: Centro".
                        enderecoClienteCupom = txtEndereco.Text & ", " & txtNumero.Text & " - " & _
                            txtComplemento.Text & " - Bairro: " & txtBairro.Text

                        ' Emits the coupon for table "Mesa" with footer, adjustment, payment
                        ' amounts, fee, COO, CCF, total and sale identifier. True continues to
                        ' combos and TEF receipts; False falls through to NaoGravouCOOETF.
                        If FuncoesDados.UsarECF.EmiteCupomECF(ComCLS.FrmVenda, _
                                                Config.Config_Perifericos_Modelo_ECF, _
                                                ClasseFuncoesGerais.ConfigLoja, _
                                                ClienteCNPJ, _
                                                "Mesa", _
                                                itemNumero, _
                                                StrCupomNF, _
                                                FormataPreco(jrAcres), _
                                                fso_DescontoAcrescimoUmVariavelECF, _
                                                RecebimentoDINHEIRO, _
                                                RecebimentoCHEQUE, _
                                                RecebimentoCARTAO, _
                                                RecebimentoTICKET, _
                                                RecebimentoCONTRAVALE, _
                                                RecebimentoASSINADA, _
                                                RecebimentoCORTESIA, _
                                                Config.ConfigEstado, _
                                                Config.Config_Perifericos_Serie_ECF, _
                                                "997", _
                                                Config.Config_Perifericos_Checar_Venda_Bruta, _
                                                Config.Config_Perifericos_Imprimir_Conferencia_Produtos, _
                                                Config.Config_Vendas_Regime_Especial, _
                                                Config.ConfigServicoECF, _
                                                Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, _
                                                Config.TerminalNumero, _
                                                txtNome.Text, _
                                                enderecoClienteCupom, _
                                                "", _
                                                False, _
                                                "", _
                                                ComCLS.comTempECF, _
                                                Config.CaixaNumero, _
                                                Config.ConexaoDados, _
                                                Config.Config_Data_Movimento_ECF, _
                                                Config.Config_Perifericos_Numero_ECF, _
                                                Config.ConexaoDadosLocal, _
                                                Cupom_Bruto_ECF, _
                                                NumeroCCF, _
                                                False, _
                                                True, _
                                                FormataPreco(TaxaServico), _
                                                BD_Teclado_Masc, _
                                                "0", _
                                                FormataDecimal(txtTotal.Text, 2), False, 0, TaxaDez, "", False, CartoesCredito, _
                                                guidVendaGravar, dblDesconto, False, "Cartao") Then

                            If Not String.IsNullOrEmpty(guidVendaGravar) Then
                                guidComboECF = Guid.Parse(guidVendaGravar)
                            End If

                            ' Combos are recorded against the coupon's COO, the ECF is marked
                            ' available, and the alert screen runs.
                            FuncoesDados.GravarCombosVendidos(comboDesconto, "", "", Cupom_Bruto_ECF, 0, guidComboECF)

                            FuncoesDados.ECF_OK = True

                            frmAlerta()

                            'Comprovante TEF via DLL somente quando o TEF nao for "OUTROS"
                            If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" Then
                                GoTo FimSubmetodo
                            End If

                            ' Reads this sale's DLL TEF transactions through
                            ' [PagamentoTefDll_Seleciona]. When any exist, their receipts print
                            ' tied to the COO and are confirmed: AUTTAR once per row with indexes
                            ' "01", "02" and so on, other TEF names once with no index.
                            Dim pTextoSQLPagTEF As String = String.Format("[PagamentoTefDll_Seleciona] {0} ", banco(guidVendaGravar, 0, False))
                            Dim IndiceTEF As Integer
                            Dim dtDados As DataTable = ComCLS.GetDataTable(Config.ConexaoDados, pTextoSQLPagTEF, True)

                            If dtDados.Rows.Count > 0 Then

                                FuncoesDados.ImprimirComprovanteTefViaDll(dtDados, Cupom_Bruto_ECF, Config.Config_Perifericos_Modelo_ECF, Nothing)

                                If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "AUTTAR" Then

                                    IndiceTEF = 1

                                    For Each dr As DataRow In dtDados.Rows
                                        ConfirmarTransacaoTefViaDll(True, IndiceTEF.ToString("00"), Cupom_Bruto_ECF, FRM_Venda)

                                        IndiceTEF += 1
                                    Next

                                Else
                                    ConfirmarTransacaoTefViaDll(True, "", Cupom_Bruto_ECF, FRM_Venda)
                                End If
                            End If

                            GoTo FimSubmetodo
                        End If
                    End If

' Failure path for the coupon or its counter reads. The steps below decide between retrying,
' undoing the order and emergency mode.
NaoGravouCOOETF:
                    'Cancelamento do Cupom aberto
                    If ComCLS.CupomAberto = True Then
                        Encerrou = True

                        ' The open coupon is recorded as cancelled with its amounts. A new sale
                        ' identifier is then stored on the table, so a retry through SegueECF uses
                        ' a fresh one.
                        ComCLS.GravarCupomCancelado(Cupom_Bruto_ECF, ClienteEcfNfe.Nome, Encerrou, itemNumero, guidVendaGravar.ToString(), RecebimentoDINHEIRO, RecebimentoCHEQUE, RecebimentoCARTAO, RecebimentoTICKET, RecebimentoCONTRAVALE, RecebimentoASSINADA, RecebimentoCORTESIA, "0", txtSubtotal.Text, txtDesconto.Text)

                        '---- Grava o novo Guid_Venda
                        _GuidVendaGravar = Guid.NewGuid
                        guidVendaGravar = _GuidVendaGravar.ToString
                        Dim updateGuidVenda As String = String.Format("UPDATE [Movimentação] SET [GuidVenda] = '{0}' WHERE [Mesa] = {1}", guidVendaGravar, itemNumero)
                        DBUtil.QueryExecuteBD(Config.ConexaoDados, updateGuidVenda, Config.TemWEB, True, False)

                        Encerrou = False
                    End If

                    ' With a TEF receipt pending, the operator may retry the coupon. Otherwise the
                    ' transaction is left unconfirmed, the form refreshes, focus returns to the
                    ' application and any negative TEF reply is shown.
                    If ImprimirTEF = True Then
                        If MsgBox("Problemas com o ECF, deseja tentar imprimir o cupom novamente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                            GoTo SegueECF
                        End If

                        ImprimirTEF = False
                        UsarTEF.Nao_Confirma_TEF(TipoTEF, CartaoSenha, NSU)

                        FrmEvento()

                        Me.Focus()

                        FuncoesDados.focoAplicativo("DraveDex")

                        If UsarTEF.Resposta_Negativa_TEF <> "" Then
                            MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Critical, "TEF")
                        End If

                        FinalizaEntrega = False
                    End If

                    ' Without BNF, the order is undone and the close fails. With BNF, the ECF is
                    ' marked unavailable. A gross-sale error still undoes the order, and the
                    ' operator must accept emergency mode to go on.
                    If TemBNF() Then
                        FuncoesDados.ECF_OK = False
                    Else
                        PedidoDelete()
                        Return False
                    End If

                    If UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then
                        PedidoDelete()
                        Return False
                    End If

                    If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & _
                                 "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                                 MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No Then
                        PedidoDelete()
                        Return False
                    End If

' Manual note path, reached through BNF generation in MesaMagica/RestauranteWEB or after accepting
' emergency mode. The note number must be entered, otherwise PedidoDelete undoes the order.
LNotaFiscal:
                    If TelaNotaFiscalNumero(False, False) = False Then
                        'Desfazer a finalização do pedido.
                        PedidoDelete()
                        Return False
                    End If

                    'Gerar mesma nota do cupom fiscal caso emissor Emissor_BNF <> impressora ECF
                    If (ComCLS.comTempECF) AndAlso _
                       (ComCLS.EmiteImpressoBNF(itemNumero, _
                                                ClasseFuncoesGerais.ConfigLoja, _
                                                Config.ConexaoDados, _
                                                Config.ConexaoDadosLocal, _
                                                ComCLS.NumeroBNF, _
                                                txtTaxaEntrega.Text, _
                                                Config.CaixaNumero, _
                                                txtNome.Text, _
                                                ClienteCNPJ, _
                                                FormataPreco(C_decCampo(txtSubtotal.Text) + C_decCampo(txtTaxaEntrega.Text)), _
                                                txtDesconto.Text, _
                                                txtTotal.Text, _
                                                RecebimentoDINHEIRO, _
                                                RecebimentoCHEQUE, _
                                                RecebimentoCARTAO, _
                                                RecebimentoTICKET, _
                                                RecebimentoCONTRAVALE, _
                                                RecebimentoASSINADA, _
                                                RecebimentoCORTESIA, _
                                                997, "N", False, "") = False) Then
                        'Desfazer a finalização do pedido.
                        PedidoDelete()
                        Return False
                    End If

                    'Pontos Fidelidade Web
                    If Config.Config_Fidelidade_FidelidadeWeb = True And ClienteEcfNfe.PontosFidelidade = True Then
                        'Calculo de pontos
                        Dim valorPontosCalculo As Decimal
                        valorPontosCalculo = FormataPreco(txtSubtotal.Text) - FormataPreco(txtDesconto.Text)
                        FidelidadeWeb.CalcularPontosGanhos(valorPontosCalculo)

                        FidelidadeWeb.TrataPontoFidelidade(ComCLS.NumeroBNF, Guid.Parse(guidVendaGravar), DateTime.Now)
                    End If

                    ' An approved NFC-e TEF result prints its receipt against the note number and
                    ' series. The pending transaction is then concluded and the result cleared, so
                    ' it prints only once.
                    If _resultadoTransacao IsNot Nothing AndAlso _resultadoTransacao.Sucesso Then
                        ComCLS.ComprovanteTEFNaoFiscalImprime(Config.ConexaoDadosLocal, _
                           "CAIXA", _
                           "C:\ms\dravedex\dravedex.ini", _
                           _resultadoTransacao,
                           ComCLS.NumeroBNF, ComCLS.SerieBNF, 1, False)

                        TEFFactory.GetInstance().ConcluirTransacaoPendente()

                        _resultadoTransacao = Nothing
                    End If

                    ' Recording the note sends the order to LFechaPedido and bypasses LFinaliza; a
                    ' failure undoes the order.
                    If ComCLS.EntregaNotaFiscalInsert(Config.ConexaoDados, _
                                                    itemNumero, _
                                                    ComCLS.NumeroBNF, _
                                                    ComCLS.SerieBNF, _
                                                    ComCLS.SubserieBNF, _
                                                    False) = True Then
                        GoTo LFechaPedido
                    End If

                    'Desfazer a finalização do pedido.
                    PedidoDelete()
                    Return False

' Success path after the coupon. A COO that reads as zero is read again until it succeeds, which
' leads to LImprimeTEF, or the operator stops.
FimSubmetodo:
                    '#### ---- TEF Pagamento Cliente ---- ####
                    If C_decCampo(Cupom_Bruto_ECF) = 0 Then

                        Do
                            If UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) = True Then
                                Cupom_Bruto_ECF = UsarECF.RetornoTexto

                                GoTo LImprimeTEF
                            End If
                        Loop While MsgBox("Problemas com o ECF, deseja tentar novamente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes

                        ' When the operator stops retrying, the close fails. With a TEF receipt
                        ' pending, the transaction is also left unconfirmed and any negative reply
                        ' is shown.
                        If ImprimirTEF = False Then
                            Cupom_Bruto_ECF = Nullo
                            Return False
                        End If

                        ImprimirTEF = False
                        Cupom_Bruto_ECF = Nullo

                        UsarTEF.Nao_Confirma_TEF(TipoTEF, CartaoSenha, NSU)

                        FrmEvento()

                        Me.Focus()

                        focoAplicativo("DraveDex")

                        If UsarTEF.Resposta_Negativa_TEF <> "" Then
                            MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                        End If

                        Return False
                    End If

' The TEF receipt prints on the ECF only when one is pending and BD_Teclado_Masc is empty. The
' file is the INTPOS response file for the TEF terminal, or for dedicated TEF the NSU file with
' the cashier number; a zero NSU skips printing.
LImprimeTEF:
                    '--- #### --- Impressão do comprovante TEF --- #### ---
                    If ImprimirTEF = True And BD_Teclado_Masc = "" Then

                        If Config.Config_Perifericos_TEF_Dedicado = False Then
                            pTextoTEF = UsarTEF.Config_Caminho_TEF + UsarTEF.Config_TEF_RESP _
                                        + "\INTPOS." + Util.Numero.fixo(UsarTEF.Terminal_TEF, 3, False)

                        Else 'TEF Dedicado
                            If ComCLS.C_decCampo(NSU) = 0 Then
                                GoTo ImprimeTEF
                            End If

                            pTextoTEF = UsarTEF.Config_Caminho_TEF + NSU + _
                                        "." + Converters.Formata_Numero_Fixo(Config.CaixaNumero, 3, 0)
                        End If

                        If UsarECF.ImprimeTEFECF(Config.Config_Perifericos_Modelo_ECF, _
                                                 pTextoTEF, _
                                                 UsarTEF.Config_Vias_TEF, _
                                                 RecebimentoCARTAO, _
                                                 "Cartao", _
                                                 Config.CaixaNumero, _
                                                 ComCLS.comTempECF, _
                                                 Config.ConexaoDadosLocal, _
                                                 Config.Config_Perifericos_Serie_ECF, _
                                                 Config.Config_Data_Movimento_ECF, _
                                                 ClasseFuncoesGerais.ConfigLoja, _
                                                 Config.Config_Perifericos_Numero_ECF, _
                                                 True, _
                                                 Cupom_Bruto_ECF, _
                                                 RecebimentoCARTAO, _
                                                 CNPJCPF, _
                                                 ClienteEcfNfe.Nome, _
                                                 ClienteEcfNfe.Endereco) Then
                            ' A printed receipt confirms the TEF transaction after a 300 ms pause.
                            ' A failed print leaves it unconfirmed, refreshes the form and shows
                            ' any negative reply.
                            geraPagTEF_DLL = True
                            PagamentoTefImpresso = True
                            Sleep(300)
                            UsarTEF.Confirma_TEF(False, TipoTEF, CartaoSenha, NSU)
                        Else
                            UsarTEF.Nao_Confirma_TEF(TipoTEF, CartaoSenha, NSU)

                            FrmEvento()

                            Me.Focus()

                            focoAplicativo("DraveDex")

                            If UsarTEF.Resposta_Negativa_TEF <> "" Then
                                MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                            End If

                            ImprimirTEF = False
                        End If

                    End If

' Ticket change prints as a contra-vale on the ECF when the change is positive, there is no
' repique, the ticket amount is positive and there is no expedition coupon. A print failure
' aborts.
ImprimeTEF:
                    If C_decCampo(ComCLS.EntregaTrocoTICKET) > 0 _
                        And ComCLS.EntregaREPIQUE = False _
                        And CDbl2(ComCLS.EntregaTICKET) > 0 _
                        And Config.Config_Entrega_Imprimir_Cupom_Expedicao = False Then

                        If UsarECF.ContraValeImprimeECF(Config.Config_Perifericos_Modelo_ECF, _
                                            "Ticket", _
                                            ComCLS.EntregaTrocoTICKET, _
                                            RecebimentoTICKET, _
                                            ComCLS.comTempECF, _
                                            Config.ConexaoDadosLocal, _
                                            Config.Config_Perifericos_Serie_ECF, _
                                            Config.Config_Data_Movimento_ECF, _
                                            Config.CaixaNumero, _
                                            ClasseFuncoesGerais.ConfigLoja, _
                                            Config.Config_Perifericos_Numero_ECF, _
                                            Config.ConfigEstado, _
                                            True) = True Then

                            FinalizaEntregaRecebido = True
                            PagamentoTefImpresso = True
                        Else
                            MsgBox("Erro ao imprimir o contra-vale no ECF !", MsgBoxStyle.YesNoCancel, Config.paf_nome)
                            Return False
                        End If
                    End If

                    ' Other printers: with an ECF in use, the coupon's COO is saved for the
                    ' delivery and FechadoECF is set.
                    If Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                        If ComCLS.UsandoECF = True Then
                            FechadoECF = True

                            'GRAVA O COO Nº DA VENDA DE SAÍDA
                            ComCLS.EntregaFiscalInsertCOO(Config.ConexaoDados, ComCLS.CupomEntrega, True, False, Cupom_Bruto_ECF, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF, False, False, False, "")
                        End If

                        ' Marca o pagamento alterado para a central de entregas
                        If Config.Config_Entrega_Central_de_Entrega_Habilitado = True Then
                            ' With the delivery central enabled, closed and captured rows of this
                            ' order are flagged as having a changed payment; a failure aborts.
                            Dim sqlPagIni As String = "UPDATE [Movimentação] SET [PagamentoAlteradoCentralEntrega] = 1" & " WHERE [Nº Cupom Entrega] = " + Converters.C_numCampo(txtPedido.Tag, False) + " AND [Capturado] = 1 AND [Encerrado] = 1"

                            If DBUtil.QueryExecuteBD(Config.ConexaoDados, sqlPagIni, False, True, False) = False Then
                                Return False
                            End If
                        End If

                    Else ' G-ECF / G-TEF

                        ' G-ECF: the order must be in [G-ECF Comandos] and must not be waiting in
                        ' the print queue before the sale is written for it.
                        If Not ComCLS.ProcuraCampoBD1("Nº Cupom", _
                                                        Config.ConexaoDados, _
                                                        "select [Nº Cupom] from [G-ECF Comandos] where [Nº Cupom] =  " + Converters.C_numCampo(ComCLS.CupomEntrega, False), False, True) Then

                            MontaMsgBox("Erro ao localizar o pedido [G-ECF Comandos] !", 2, Config.paf_nome)
                            Return False
                        End If

                        If C_decCampo(ComCLS.Retorno1) <> 0 Then
                            MontaMsgBox("Pedido esta na fila de impressão... Agaurde final da impressão!", 2, Config.paf_nome)
                            Return False
                        End If

                        Cupom_Bruto_GECF = 0

                        dblDesconto = 0

                        dblDesconto = ComCLS.GetAcrescimoFracionado(guidVendaGravar)

                        ' GravaBancoGECF writes the coupon data for the G-ECF: payments,
                        ' adjustment, footer, the TEF request file named after the cashier
                        ' (cashier 2 gives "Arquivo.002"), total and sale identifier.
                        If Not ComCLS.GravaBancoGECF(Config.ConexaoDados, _
                                                    False, _
                                                    "0001", _
                                                    Now, _
                                                    "", _
                                                    ComCLS.CupomEntrega, _
                                                    Config.ConexaoDadosLocal, _
                                                    False, _
                                                    geraPagTEF_DLL, _
                                                    FinalizaEntregaRecebido, _
                                                    RecebimentoDINHEIRO, _
                                                    RecebimentoCHEQUE, _
                                                    RecebimentoCARTAO, _
                                                    RecebimentoTICKET, _
                                                    RecebimentoCONTRAVALE, _
                                                    RecebimentoASSINADA, _
                                                    RecebimentoCORTESIA, _
                                                    FormataPreco(jrAcres), _
                                                    fso_DescontoAcrescimoUmVariavelECF, _
                                                    itemNumero, _
                                                    "", _
                                                    ClienteCNPJ, _
                                                    "", _
                                                    "", _
                                                    ComCLS.FrmVenda, _
                                                    StrCupomNF, _
                                                    ComCLS.EntregaTrocoTICKET, _
                                                    False, _
                                                    "C:\Ms\DraveDex\TEF\Req\Arquivo." & C_decCampo(Config.CaixaNumero).ToString("000"), _
                                                    TipoTEF, _
                                                    PagamentoTefImpresso, _
                                                    0, _
                                                    0, _
                                                    False, _
                                                    "", _
                                                    False, _
                                                    "0", _
                                                    TaxaDez, _
                                                    txtTotal.Text, "", Cupom_Bruto_GECF, _
                                                    0, _
                                                    guidVendaGravar.ToString(), _
                                                    dblDesconto, _
                                                    False, _
                                                    False, _
                                                    True, _
                                                    Nothing, _
                                                    "0", _
                                                    Nothing, _
                                                    False, _
                                                    "Cartao", _
                                                    False) Then

                            ' Failure follows the same route as the ECF path: undo without BNF,
                            ' otherwise emergency mode, then the manual note and its BNF copy.
                            If TemBNF() Then
                                FuncoesDados.ECF_OK = False
                            Else
                                PedidoDelete()
                                Return False
                            End If

                            If MsgBox("Problemas com o G-ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & _
                                           "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                                           MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No Then

                                PedidoDelete()
                                Return False
                            End If

                            If TelaNotaFiscalNumero(False, False) = False Then
                                'Desfazer a finalização do pedido.
                                PedidoDelete()
                                Return False
                            End If

                            'Gerar mesma nota do cupom fiscal caso emissor Emissor_BNF <> impressora ECF
                            If ComCLS.comTempECF = True AndAlso _
                               ComCLS.EmiteImpressoBNF(itemNumero, ClasseFuncoesGerais.ConfigLoja, Config.ConexaoDados, Config.ConexaoDadosLocal, ComCLS.NumeroBNF, txtTaxaEntrega.Text, _
                                                        Config.CaixaNumero, txtNome.Text, ClienteCNPJ, _
                                                        FormataPreco(C_decCampo(txtSubtotal.Text) + C_decCampo(txtTaxaEntrega.Text)), _
                                                        txtDesconto.Text, txtTotal.Text, _
                                                        RecebimentoDINHEIRO, RecebimentoCHEQUE, RecebimentoCARTAO, RecebimentoTICKET, _
                                           RecebimentoCONTRAVALE, RecebimentoASSINADA, RecebimentoCORTESIA, _
                                                        997, "N", False, "" _
                                                        ) = False Then
                                'Desfazer a finalização do pedido.
                                PedidoDelete()
                                Return False
                            End If

                            'Pontos Fidelidade Web
                            If Config.Config_Fidelidade_FidelidadeWeb = True And ClienteEcfNfe.PontosFidelidade = True Then
                                'Calculo de pontos
                                Dim valorPontosCalculo As Decimal
                                valorPontosCalculo = FormataPreco(txtSubtotal.Text) - FormataPreco(txtDesconto.Text)
                                FidelidadeWeb.CalcularPontosGanhos(valorPontosCalculo)

                                FidelidadeWeb.TrataPontoFidelidade(ComCLS.NumeroBNF, Guid.Parse(guidVendaGravar), DateTime.Now)
                            End If

                            ' A recorded note gets its combos under the BNF number and goes to
                            ' LFechaPedido; a failure undoes the order.
                            If ComCLS.EntregaNotaFiscalInsert(Config.ConexaoDados, _
                                                    itemNumero, _
                                                    ComCLS.NumeroBNF, _
                                                    ComCLS.SerieBNF, _
                                                    ComCLS.SubserieBNF, _
                                                    False) = True Then

                                If Not String.IsNullOrEmpty(guidVendaGravar) Then
                                    guidComboBNF = Guid.Parse(guidVendaGravar)
                                End If

                                FuncoesDados.GravarCombosVendidos(comboDesconto, ComCLS.NumeroBNF, "", "", 0, guidComboBNF)

                                GoTo LFechaPedido
                            End If

                            'Desfazer a finalização do pedido.
                            PedidoDelete()
                            Return False
                        End If

                        ' A successful G-ECF write records combos with Cupom_Bruto_GECF and sets
                        ' [COO] to -1 for this table.
                        If Not String.IsNullOrEmpty(guidVendaGravar) Then
                            guidComboGECF = Guid.Parse(guidVendaGravar)
                        End If

                        FuncoesDados.GravarCombosVendidos(comboDesconto, "", "", "", Cupom_Bruto_GECF, guidComboGECF)

                        sqlConferencia = ""
                        sqlConferencia &= " UPDATE [Movimentação]                     " & vbNewLine
                        sqlConferencia &= "    SET [COO] = -1"
                        sqlConferencia &= " WHERE  [Mesa] = " & itemNumero

                        GravouConferenciaECF = DBUtil.QueryExecuteBD(Config.ConexaoDados, sqlConferencia, False, True, False)

                    End If

' Common end for the NFC-e, CF-e, NFD and G-ECF paths. Unless an ECF closed the coupon, the
' delivery's fiscal record is updated. Items cancelled on the ECF are then applied to the table,
' and a failure of either step aborts.
LFinaliza:
                    If FechadoECF = False Then
                        'Atualiza dados da entrega fiscal no bd
                        If ComCLS.EntregaImpressoFiscalUpdate(Config.ConexaoDados, _
                                                            ComCLS.CupomEntrega, _
                                                            False, _
                                                            False) = False Then
                            Return False
                        End If
                    End If

                    '--- #### --- ATUALIZA CANCELAMENTO APOS IMPRIMIR CANCELAMENTO --- #### ---
                    If ComCLS.CancelaProdutoCanceladoECF(itemNumero, Config.ConexaoDados, False) = False Then
                        Return False
                    End If

                End If

' Reached by every closing path. Only a True result from CupomDeliveryUpdate clears the form and
' lets the routine report success.
LFechaPedido:
                'Finaliza o pedido
                If ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, ComCLS.CupomEntrega, -8888, False) Then
                    FrmErase()
                Else
                    Return False
                End If

            End If

            ' Success is set before the cash-limit check, so the close counts even if the
            ' withdrawal message follows.
            FinalizaEntrega = True

            ' When cash in the drawer reaches the configured limit, the operator is told to make a
            ' withdrawal and CaixaRemove runs. The limit is shown with a decimal comma, so
            ' "500.00" appears as "500,00".
            If (Config.Config_Controle_Solicitar_Sangria = True) Then

                'Valida o recebimento em dinheiro no caixa
                If ComCLS.VerificaSaldoParaSangria(Config.ConexaoDados) >= CDbl(Config.Config_Controle_Valor_Sangria) Then
                    MsgBox("O Valor em recebimento em dinheiro no caixa é superior ao permitido !" & Chr(13) & Chr(13) & _
                           "O Valor Máximo de Recebimento em Dinheiro Permitido no Caixa é de R$ " & _
                           Replace(Config.Config_Controle_Valor_Sangria, ".", ",") & Chr(13) & Chr(13) & _
                           "Realize a RETIRADA DE CAIXA e deposite o dinheiro no cofre.", MsgBoxStyle.Exclamation, _
                           Config.paf_nome & " ..:: Retirada de Caixa ::..")

                    CaixaRemove()
                End If
            End If

        Catch ex As Exception

            ' Exceptions are logged with the form and not rethrown; the caller receives the
            ' current FinalizaEntrega value.
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)

        Finally
            ' Finally runs after every Return as well. It clears scheduled-delivery data, hides
            ' the TEF label, refocuses and unlocks the input, restores F3 on the print button
            ' through a local copy that is assigned back, and lowers the processing flag.
            If Config.Config_Entrega_Habilitar_Entrega_Programada = True And FuncoesDados.Licenca_Entrega_Programada = True Then
                objEP.clearMe()
            End If

            lblRespostaTEF.Visible = False

            'Feito para desbloquear e possa realizar pagamentos
            LimpaeFoco(Me.txtInputDado, False)

            Dim btnImprimir As DevExpress.XtraBars.BarButtonItem = btnMenuImprimir

            FuncoesDados.DesbloqueiaMenu(btnImprimir, Shortcut.F3)

            btnMenuImprimir = btnImprimir

            ProcessandoCupom = False

        End Try

    End Function
End Class
