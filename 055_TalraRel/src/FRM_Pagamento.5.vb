' Settles the open bill on the payment form. It checks the entered amounts, charges any card
' through TEF, issues the matching fiscal document and then writes the sale's records before
' closing the form. The path splits on the sale type and configuration: Crédito, Entrega, NFe,
' NFC-e, ECF coupon, or the NFD/BNF paper note. Labels and GoTo let the ECF fallbacks drop into
' the paper path, and every document path then meets at Finallycompachados for the shared closing
' steps. Form-level fields carry state between calls, which matters above all in split mode, where
' each call settles one [Divide Cupom] row and loads the next. Each failing step returns False,
' and the Finally block logs failed recording, undoes counter orders and clears the re-entry
' guard.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Finishes paying the current bill and returns True only when every step, fiscal and database,
    ''' has completed. In split mode each call settles one part and returns False while further
    ''' parts remain. Once past the EstouNoF2 check, every Exit Function passes through the Finally
    ''' block at the end. ModoBackGround, TEF and ValorCompletoTef go to the validation and drawer
    ''' steps; guidVendaGravarTexto (the form's GuidVendaGravar when not given) keys the records.
    ''' IDecf returns the G-ECF record's NSU when the coupon goes through a G-ECF, else keeps its value.
    ''' </summary>
    Public Function FinallyPagamento(ByVal CartaoDeleta As Boolean, Optional ByRef IDecf As String = Nothing, Optional ByVal ModoBackGround As Boolean = False, Optional ByVal guidVendaGravarTexto As String = Nothing, Optional ByVal ValorCompletoTef As Boolean = True, Optional ByVal TEF As Boolean = False) As Boolean

        ' Rows of [Divide Cupom] still open for this table, ordered by Contador. Row 0 is the part
        ' being settled by this call and row 1, when present, is the part loaded for the next
        ' call. It is only filled in the non-Crédito branch, which is the only branch that reaches
        ' the split handling at Finallycompachados.
        Dim dtsDesdobraMesa As DataSet
        ' Payment type the operator typed when it differs from the type planned for the current
        ' split part. It stays Nothing unless that mismatch is found.
        Dim TipoNegar As String
        Dim NegarTrocarForma As Boolean

        ' Starts as the discount text and, when non-zero, is turned into the discount as a
        ' fraction of the gross. That fraction goes to EmiteImpressoNFD2 as its discount argument.
        ' Servico, declared further down, holds the number of split parts used in that division.
        Dim ChecagemMesa As String
        ' Every record written below is keyed by this text. When the caller passes nothing, the
        ' form's own GuidVendaGravar is used, so foreground and background calls key the same sale
        ' the same way.
        If String.IsNullOrEmpty(guidVendaGravarTexto) Then guidVendaGravarTexto = GuidVendaGravar.ToString
        ' Re-entry guard. When a payment is already running, the call does nothing and returns the
        ' Boolean default, False. The guard is raised inside the Try so that the Finally block is
        ' sure to lower it again.
        If EstouNoF2 = False Then
            FinallyPagamento = False
            ComCLS.RotinaErro = "FinallyPagamento"
            Dim PontuouPorValor As Boolean
            Dim EncerrouECFOK As Boolean
            Dim ImprimeuCupom As Boolean
            Dim ValorComServico As Boolean
            Dim erroencerra As Boolean
            Dim FrmBalcao As Boolean
            Dim passouF3 As Boolean
            ' Set only when one of the record-writing steps fails. The Finally block then logs the
            ' coupon with the "ERRO NO RECEBIMENTO" reason through CupomDuplicadoPrevine.
            Dim FalhouGravacao As Boolean = False
            ' Stays Nothing unless an NFC-e is authorised. Whether it is Nothing is what
            ' PagamentoDefine and ProdutoInsertVendido receive as the NFC-e flag.
            Dim GuidNFCe As String = Nothing
            ' passouF3 marks that the counter order was finalised and printed, so the Finally
            ' block reopens it. FrmBalcao marks a counter sale that came without a coupon from the
            ' counter screen. erroencerra picks the ECF-error wording for the Finally block's
            ' cancellation. EncerrouECFOK and ImprimeuCupom are passed to PagamentoDefine and the
            ' G-ECF record, and PontuouPorValor goes to the G-ECF record.
            passouF3 = False
            FrmBalcao = False
            erroencerra = False
            EncerrouECFOK = False
            PontuouPorValor = False
            ImprimeuCupom = False

            Try
                Me.Focus()
                ' From here on, any exit, error or success, passes through the Finally block,
                ' which lowers this flag and unlocks the form.
                EstouNoF2 = True
                Dim Servico As String

                If ComCLS.FrmVenda = "Crédito" Then
                    ' For a credit top-up, the payment is the sum of the tender boxes, so subtotal
                    ' and total are rebuilt from them and there is no difference. For example, 30
                    ' in cash plus 20 on card gives a subtotal and total of 50. A zero or negative
                    ' sum stops the call.
                    txtSubtotal.Text = FormataPreco(C_dblCampo(txtDinheiro.Text) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtTicket.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtCortesia.Text))
                    txtTotal.Text = FormataPreco(txtSubtotal.Text)
                    txtTrocoDiferenca.Text = FormataPreco(0)
                    If C_dblCampo(txtTotal.Text) <= 0 Then
                        MsgBox("Coloque o valor do crédito !", MsgBoxStyle.Exclamation, ComCLS.paf_nome)
                        Exit Function
                    End If
                End If

                ' When a card operation was started and no tender box has anything in it,
                ' CarregaDiferenca fills the card box and focus is set to it. A card box that is
                ' still zero afterwards stops the call. The cheque branch below does the same for
                ' the cheque box.
                If TipoOperacaoTEF = "CARTAO" Then
                    If txtDinheiro.Text = "" And txtCheque.Text = "" And txtCartao.Text = "" And txtTicket.Text = "" And txtContraVale.Text = "" And txtAssinada.Text = "" And txtCortesia.Text = "" Then
                        CarregaDiferenca(txtCartao, False)
                        ObjFoco = "CARTAO"
                    End If
                    If C_dblCampo(txtCartao.Text) = 0 Then
                        MsgBox("Coloque algum valor em cartão!", MsgBoxStyle.Exclamation, ComCLS.paf_nome)
                        Exit Function
                    End If
                ElseIf TipoOperacaoTEF = "CHEQUE" Then
                    If txtDinheiro.Text = "" And txtCheque.Text = "" And txtCartao.Text = "" And txtTicket.Text = "" And txtContraVale.Text = "" And txtAssinada.Text = "" And txtCortesia.Text = "" Then
                        CarregaDiferenca(txtCheque, False)
                        ObjFoco = "CHEQUE"
                    End If
                    If C_dblCampo(txtCheque.Text) = 0 Then
                        MontaMsgBox("Coloque algum valor em cheque!", 2, ComCLS.paf_nome)
                        Exit Function
                    End If
                End If
                ' A failed general validation also resets QuantosF2 to 0, so the gate below starts
                ' again from zero on the next attempt.
                If ValidaCamposGeral(ModoBackGround, TEF) = False Then
                    QuantosF2 = 0
                    Exit Function
                End If

                ' Prepaid card sales raise QuantosF2 to 2, which skips the gate below.
                If ComCLS.FrmVenda = "Cartão" And ComCLS.Config_Cartao_Pre_Pago = True Then QuantosF2 = 2

                ' Below 2, choosing a cheque while cheque details are required, or choosing any
                ' card, ticket, signed or courtesy tender, ends the call here with False. Nothing
                ' has been printed or recorded at this point.
                If QuantosF2 < 2 Then
                    If EscolheuCheque = True Then
                        If ComCLS.Config_Conta_Pedir_Dados_Cheque = True Then
                            FinallyPagamento = False
                            Exit Function
                        End If
                    End If
                    If EscolheuCartao = True Or EscolheuTicket = True Or EscolheuAssinada = True Or EscolheuCortesia = True Then
                        FinallyPagamento = False
                        Exit Function
                    End If
                End If

                ' A card through the TEF by DLL is charged here, in its own dialogue, before anything
                ' is closed; its transactions stay pending until the document is out (or the screen
                ' closes and undoes them). Left unpaid, nothing goes on.
                If TipoTEF = "DLL" AndAlso Not ProcessarTefViaDll(arzCOOUsado, New Guid(guidVendaGravarTexto), CalculaTotalPago() - C_decCampo(txtCartao.Text)) Then Exit Function

                ' Consumer data is not asked for deliveries or credit top-ups. Without an ECF, the
                ' NFD consumer screen is shown, except on Balcão Touch, and refusing it stops the
                ' call.
                If ComCLS.FrmVenda <> "Entrega" And ComCLS.FrmVenda <> "Crédito" Then
                    If ComCLS.UsandoECF = False Then
                        If ComCLS.Config_Pedir_Dados_Consumidor_NFD = True And ComCLS.FrmVenda <> "Balcão Touch" Then
                            If TelaProcuraClienteECFNFD() = False Then
                                FinallyPagamento = False
                                Exit Function
                            End If
                        End If
                    Else
                        ' And binds tighter than Or, so the check reads: ask-for-data is on, and
                        ' either the sale is not Balcão or Balcão Touch, or special regime is on.
                        ' For example, a plain Balcão sale with special regime off asks for
                        ' nothing.
                        If ComCLS.Config_Pedir_Dados_Consumidor_ECF = True AndAlso (ComCLS.FrmVenda <> "Balcão" And ComCLS.FrmVenda <> "Balcão Touch" Or ComCLS.Config_Vendas_Regime_Especial = True) Then
                            ' On Balcão Touch the chosen dialog's result is ignored, so cancelling
                            ' it does not stop the payment. The "ClienteCompleto" setting picks
                            ' between the short touch dialog and the full search.
                            If ComCLS.FrmVenda = "Balcão Touch" Then
                                If ReadConfig("Caixa", "ClienteCompleto", "0", ComCLS.arqConfig) = "0" Then
                                    TelaClienteTouchECFNFD()
                                Else
                                    TelaProcuraClienteECFNFD()
                                End If
                            Else
                                If TelaProcuraClienteECFNFD() = False Then
                                    FinallyPagamento = False
                                    Exit Function
                                End If
                            End If
                        End If
                        ' With no CPF typed, the default "CPF ou CNPJ" value from the till's
                        ' configuration file is used. It may itself be empty.
                        If ClienteEcfNfe.CPF = "" Then ClienteEcfNfe.CPF = ComCLS.CampoRetornoINI("Caixa", "CPF ou CNPJ", "", ComCLS.arqConfig)

                    End If
                End If

                If ComCLS.Config_Perifericos_Display_Torre <> "" Then FrmDisplay()

                ' The drawer is opened before change and tip are validated. That is why both
                ' failure branches below call ControleGaveta before leaving.
                AbrirGaveta(TEF, ValorCompletoTef)

                If ValidaCampoTroco() = False Then
                    ControleGaveta()
                    LimpaeFoco(txtDinheiro, False)
                    Exit Function
                End If
                ' ControleGaveta runs whatever the tip check returns. Only a failed check also
                ' stops the call.
                If ValidaCampoRepique() = True Then
                    ControleGaveta()
                Else
                    ControleGaveta()
                    FinallyPagamento = False
                    Exit Function
                End If
                ' The service charge is left out of the account lookup only for table or card
                ' sales when service is charged. For example, "Mesa" with Cobrar_Servico on gives
                ' False, while "Balcão" gives True whatever the setting.
                If InStr(ComCLS.FrmVenda, "Cartão") = 0 And InStr(ComCLS.FrmVenda, "Mesa") = 0 Then
                    ValorComServico = True
                ElseIf ComCLS.Config_Vendas_Cobrar_Servico = False Then
                    ValorComServico = True
                Else
                    ValorComServico = False
                End If

                ' A counter sale whose counter screen passed no coupon number is marked. The
                ' Finally block then cancels that counter account when the query there finds a
                ' coupon for the table.
                If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Then
                    If C_dblCampo(ComCLS.CupomTelaBalcao) = 0 Then
                        FrmBalcao = True
                    End If
                End If

                ' Looks up and prepares the account using the table, people count, discount,
                ' service choice and the sale key. A False result stops the payment before any
                ' fiscal document is issued.
                If ComCLS.NumeroContaLocaliza(ComCLS.FrmVenda, ComCLS.ConexaoDados, arzNumero, nPessoasCartao, txtDesconto.Text, ValorComServico, ComCLS.ConfigUsuarioNome, ValorComplementoConsumo, arzImprime, ComCLS.UsandoECF, ExibeTextoPagamento(), ComCLS.TerminalNumero, ComCLS.ConfigEstado, ECF_OK, ComCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, TemBNF(), guidVendaGravarTexto) = False Then
                    FinallyPagamento = False
                    Exit Function
                End If

                If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Then
                    ' Counter tickets are printed one by one when configured. A failure stops the
                    ' call, and any ECF text for the tickets goes out through Ticket1a1NoECF.
                    If ComCLS.Config_Balcao_Imprimir_Tickets_1_a_1 = True Then
                        If ComCLS.ticket1a1(ComCLS.ConexaoDados, arzNumero, ComCLS.TerminalNumero, ComCLS.ConfigLoja, True, ComCLS.ConfigUsuarioNome) = False Then
                            FinallyPagamento = False
                            Exit Function
                        End If
                    End If
                    If ComCLS.TextoCaixaECF <> "" Then Ticket1a1NoECF()
                    If C_dblCampo(ComCLS.CupomTelaBalcao) = 0 Then
                        ' The flag is raised before the order is finalised. A failure inside
                        ' FinalizaImprimePedido still makes the Finally block reopen the order.
                        passouF3 = True
                        If ComCLS.FinalizaImprimePedido(ComCLS.ConexaoDados, arzNumero, True, 6, ComCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, ComCLS.Config_Vendas_Nao_Imprimir_ProdutosF3, ComCLS.TerminalNumero, ComCLS.FrmVenda, ComCLS.UsandoTouch, "", "", "", "", "", "", False, False, ComCLS.ConfigUsuarioNome, ComCLS.ConfigLoja, True, ComCLS.ComPrint, ComCLS.CupomPgto, 0, 0, ComCLS.NomeTelaBalcao) = False Then
                            FinallyPagamento = False
                            Exit Function
                        End If
                    End If
                End If

                ' Registers the coupon under the "RECEBIMENTO PREVINE DUPLICIDADE" reason before
                ' any fiscal step. Its twin in the Finally block uses "ERRO NO RECEBIMENTO" and a
                ' final True argument. A False result stops the call.
                If ComCLS.CupomDuplicadoPrevine(ComCLS.ConexaoDadosLocal, ComCLS.ConexaoDados, ComCLS.CupomPgto, ComCLS.CaixaNumero, ComCLS.ConfigDataCaixa, ComCLS.ConfigLoja, "RECEBIMENTO PREVINE DUPLICIDADE", False, ClienteEcfNfe.CPF, arzNumero, NumeroNFD, False, guidVendaGravarTexto) = False Then
                    FinallyPagamento = False
                    Exit Function
                End If

                ' The credit top-up path charges the card, prints the receipt or the ECF supply
                ' and the credit slip, and posts to the client's account. It then jumps to
                ' DefinePagamento, which skips the CPF, split, commission and product-record
                ' steps. The block after PagamentoDefine is also skipped for Crédito.
                If ComCLS.FrmVenda = "Crédito" Then
                    ' A card on a credit top-up is charged through TEF only when an ECF is in use,
                    ' the TEF licence is present, a TEF type is set and the ECF is marked working.
                    If C_dblCampo(txtCartao.Text) <> 0 And TipoOperacaoTEF = "CARTAO" And ComCLS.UsandoECF = True And Licenca_TEF And TipoTEF <> "" Then
                        If ECF_OK = True Then
                            If PagamentoTEF(CreditoPrimeiroCartao(), TipoTEF, TipoOperacaoTEF, txtCartao.Text, Me, lblAprovacaoTEF, txtCartao, txtTotal.Text, ComCLS.ConfigEstado) = True Then
                                EncerrouECFOK = True
                                ImprimeuCupom = True
                            Else
                                FinallyPagamento = False
                                Exit Function
                            End If
                            ' When the first chosen card's type is CHEQUE, the charged amount
                            ' moves from the card box into the cheque box. If no cheque
                            ' instalments exist, one instalment is created, due today, for the
                            ' whole cheque amount.
                            If CreditoPrimeiroCartao() = "CHEQUE" Then
                                txtCheque.Text = FormataPreco(C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text))
                                EmBranco(txtCartao)
                                If C_dblCampo(ChequeParcelaQTDE) = 0 Then
                                    ChequeParcelaQTDE = 1
                                    ChequeArray(1).ChequeVcto = Converters.CDate2(Now(), False)
                                    ChequeArray(1).ChequeValor = txtCheque.Text
                                    FrmEvento()
                                End If

                            End If
                        End If

                    End If

                    ' The TEF slip comes from a response file. On a shared TEF it is the INTPOS
                    ' file in the response folder, suffixed with the TEF terminal number fixed to
                    ' three places. On a dedicated TEF the file is named by the NSU and the till
                    ' number.
                    If ImprimirTEF = True Then
                        'imprimir na impressora do tef
                        Dim Doc_TEF As String
                        If ComCLS.Config_Perifericos_TEF_Dedicado = False Then
                            Doc_TEF = UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\INTPOS." & Util.Numero.fixo(UsarTEF.Terminal_TEF, 3, False)
                        Else
                            ' A zero NSU on a dedicated TEF skips slip printing and jumps to
                            ' SaltaFuncaoTEF. The Crédito sale then goes on with the ECF branch's
                            ' closing steps from that label instead of the account posting below.
                            If C_dblCampo(NSU) = 0 Then
                                GoTo SaltaFuncaoTEF
                            End If
                            Doc_TEF = UsarTEF.Config_Caminho_TEF & NSU & "." & Converters.Formata_Numero_Fixo(ComCLS.CaixaNumero, 3, 0)
                        End If

                        ' The transaction is confirmed only after its slip has printed on the ECF,
                        ' following a half-second pause. When the slip fails, the transaction is
                        ' not confirmed, any negative reply is shown and the call returns False.
                        If UsarECF.ImprimeTEFADMECF(ComCLS.Config_Perifericos_Modelo_ECF, Doc_TEF, UsarTEF.Config_Vias_TEF, ComCLS.CaixaNumero, ComCLS.comTempECF, ComCLS.ConexaoDadosLocal, ComCLS.Config_Perifericos_Serie_ECF, ComCLS.Config_Data_Movimento_ECF, ComCLS.ConfigLoja, ComCLS.Config_Perifericos_Numero_ECF) = True Then
                            Sleep(500)
                            UsarTEF.Confirma_TEF(False, TipoTEF, CreditoPrimeiroCartao(), NSU)
                        Else
                            UsarTEF.Nao_Confirma_TEF(TipoTEF, CreditoPrimeiroCartao(), NSU)
                            FrmDesbloqueia()
                            If UsarTEF.Resposta_Negativa_TEF <> "" Then
                                FrmEvento()
                                Me.Focus()
                                focoAplicativo("SelleRioNet")
                                MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                            End If
                            FinallyPagamento = False
                            EstouNoF2 = False
                            lblAprovacaoTEF.Visible = False
                            FrmEvento()
                            ImprimirTEF = False
                            Exit Function
                        End If
                    End If
                    If ComCLS.UsandoECF Then
                        ' In AL the payment is printed as a non-fiscal receipt split by tender,
                        ' using the cash amount saved before TEF. Other states print the total as
                        ' a cash supply. Either failure goes to the Finallysu prompt.
                        If ComCLS.ConfigEstado = "AL" Then
                            If UsarECF.ImprimeRecebimentoNaoFiscal(ComCLS.Config_Perifericos_Modelo_ECF, ComCLS.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, ComCLS.ConexaoDadosLocal, ComCLS.Config_Data_Movimento_ECF, ComCLS.CaixaNumero, ComCLS.ConfigLoja, ComCLS.Config_Perifericos_Numero_ECF, ComCLS.ConfigEstado, OriginalDinheiro, txtCheque.Text, txtCartao.Text, txtTicket.Text, txtContraVale.Text, txtAssinada.Text, txtCortesia.Text) = False Then
                                GoTo Finallysu
                            End If
                        Else
                            If UsarECF.SuprimentoImprimeECF(ComCLS.Config_Perifericos_Modelo_ECF, txtTotal.Text, "DINHEIRO", ComCLS.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, ComCLS.ConexaoDadosLocal, ComCLS.Config_Data_Movimento_ECF, ComCLS.CaixaNumero, ComCLS.ConfigLoja, ComCLS.Config_Perifericos_Numero_ECF, ComCLS.ConfigEstado) = False Then
                                GoTo Finallysu
                            End If
                        End If
                    End If

                    ' The credit slip is built first. When ECF text was produced, it is also
                    ' printed as a "CRED. ASSINADA" management report, and ECF_OK is raised when
                    ' that report succeeds.
                    If ComCLS.ImprimeCredito(ComCLS.ConexaoDados, "CAIXA", ComCLS.arqConfig, ModuloClienteCodigo, ComCLS.ConfigUsuarioNome, txtTotal.Text, ModuloClienteLoja) = True Then
                        If ComCLS.UsandoECF = True And ComCLS.TextoCaixaECF <> "" Then
                            If UsarECF.ImprimeRelatorioGerencialECF(ComCLS.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "CRED. ASSINADA", ComCLS.ConfigEstado, ComCLS.comTempECF, ComCLS.Config_Perifericos_Serie_ECF, ComCLS.ConexaoDadosLocal, ComCLS.Config_Data_Movimento_ECF, ComCLS.CaixaNumero, ComCLS.ConfigLoja, ComCLS.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto) = False Then
                                GoTo Finallysu
                            End If
                            ECF_OK = True
                        End If
                    Else
                        ' If the credit slip fails, the operator may go on anyway. Yes falls
                        ' through to the jump to Finallysucess.
                        If MsgBox("Ocorreu um erro ao imprimir o comprovante de crédito, deseja prosseguir mesmo assim ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") <> MsgBoxResult.Yes Then
                            FinallyPagamento = False
                            Exit Function
                        End If
                    End If
                    ' On success the ECF-problem prompt below is jumped over.
                    GoTo Finallysucess

Finallysu:
                    ' ECF failure on a credit top-up. With BNF available, Yes switches to
                    ' emergency mode by clearing ECF_OK. Without it, the operator only chooses
                    ' whether to go on, and with a Yes/No box, No is the only way out.
                    If TemBNF() = True Then
                        If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then
                            ECF_OK = False
                        Else
                            FinallyPagamento = False
                            Exit Function
                        End If
                    Else
                        If MsgBox("Ocorreu um erro ao imprimir o comprovante de crédito no ECF, deseja prosseguir mesmo assim ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                            FinallyPagamento = False
                            Exit Function
                        End If
                    End If

Finallysucess:
                    ' Posts the credit to the client's current account, using the balance held in
                    ' ArrayFiado(1). A failure marks FalhouGravacao so the Finally block logs the
                    ' error.
                    If ComCLS.ContaCorrenteInsert(ComCLS.ConexaoDados, Now(), ComCLS.ConfigDataCaixa, ModuloClienteCodigo, txtTotal.Text, 0, ArrayFiado(1).Saldo, ComCLS.CupomPgto, ComCLS.CaixaNumero, ComCLS.ConfigLoja, ModuloClienteLoja, ComCLS.ConfigPeriodo, False, ComCLS.ConfigCxUnificado, "", ComCLS.Config_Data_Movimento_ECF, False, ComCLS.NumeroBNF) = False Then
                        FalhouGravacao = True
                        Exit Function
                    End If
                    GoTo DefinePagamento
                Else
                    ' Before the first part of a bill is settled, TableDivideTEF must succeed. Its
                    ' result decides whether open [Divide Cupom] rows exist for the table.
                    If Varios_ECF = False Then
                        If TableDivideTEF() = False Then
                            FinallyPagamento = False
                            Exit Function
                        End If
                    End If
                    dtsDesdobraMesa = New DataSet
                    ' Split mode is on exactly when at least one open part remains for the table.
                    ' Open parts are ordered by Contador and then Cartão, descending.
                    dtsDesdobraMesa = ComCLS.RetornaDataSet(ComCLS.ConexaoDados, "SELECT * FROM [Divide Cupom] WHERE [Mesa] = " & ComCLS.C_numCampo(arzNumero, False) & " AND [Encerrado] = 0 ORDER BY [Contador], [Cartão] DESC", False)
                    If dtsDesdobraMesa.Tables(0).Rows.Count > 0 Then
                        Varios_ECF = True
                    Else
                        Varios_ECF = False
                    End If

                    If Varios_ECF = True Then
                        ' On the first call of a split, row 0's amount is put in the box for its
                        ' type; any type other than DINHEIRO or CHEQUE goes to the card box. That
                        ' part is then paid in the same call.
                        If CarregouValor = False Then
                            FrmClear()
                            Select Case dtsDesdobraMesa.Tables(0).Rows(0).Item("Tipo Pagamento")
                                Case "DINHEIRO"
                                    txtDinheiro.Text = FormataPreco(dtsDesdobraMesa.Tables(0).Rows(0).Item("Valor"))
                                    ObjFoco = "DINHEIRO"
                                Case "CHEQUE"
                                    txtCheque.Text = FormataPreco(dtsDesdobraMesa.Tables(0).Rows(0).Item("Valor"))
                                    ObjFoco = "CHEQUE"
                                Case Else
                                    txtCartao.Text = FormataPreco(dtsDesdobraMesa.Tables(0).Rows(0).Item("Valor"))
                                    ObjFoco = "CARTAO"
                            End Select
                            ' The sum of the other parts plus the discount becomes this call's
                            ' discount, so the total equals this part. For example, subtotal 100,
                            ' service 10, other parts 70 and discount 0 give a discount of 70 and
                            ' a total of 40, which is row 0's value.
                            If ComCLS.ProcuraCampoBD("Valor", "Desconto", ComCLS.ConexaoDados, "SELECT SUM(Valor) 'Valor', [Desconto] FROM [Divide Cupom] WHERE [Contador] NOT IN (" & dtsDesdobraMesa.Tables(0).Rows(0).Item("Contador") & ") AND [Mesa] = " & ComCLS.C_numCampo(arzNumero, False) & " GROUP BY [Desconto]", False) = False Then
                                MsgBox("Erro ao calcular desconto !", MsgBoxStyle.Critical, ComCLS.paf_nome)
                                Exit Function
                            End If
                            txtDesconto.Text = FormataPreco(C_dblCampo(ComCLS.Retorno1) + C_dblCampo(ComCLS.Retorno2))
                            txtTotal.Text = FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtServico.Text) - C_dblCampo(txtDesconto.Text))
                            FrmTroco()
                            Call Application.DoEvents()
                        Else
                            ' On later calls the part was preloaded by the previous call. When the
                            ' card box is zero but cash or cheque was typed against a part planned
                            ' as another type, the operator is asked whether to switch the part's
                            ' payment type.
                            If C_dblCampo(txtCartao.Text) = 0 Then
                                If C_dblCampo(txtDinheiro.Text) > 0 Then
                                    If dtsDesdobraMesa.Tables(0).Rows(0).Item("Tipo Pagamento") <> "DINHEIRO" Then
                                        TipoNegar = "DINHEIRO"
                                        NegarTrocarForma = True
                                    End If
                                ElseIf C_dblCampo(txtCheque.Text) > 0 Then
                                    If dtsDesdobraMesa.Tables(0).Rows(0).Item("Tipo Pagamento") <> "CHEQUE" Then
                                        TipoNegar = "CHEQUE"
                                        NegarTrocarForma = True
                                    End If
                                End If
                                If NegarTrocarForma = True Then
                                    Dim RespostaSupervisor As String
                                    ' The answer is kept as a String. With Option Strict Off it
                                    ' still compares as the number of the MsgBoxResult values
                                    ' below.
                                    RespostaSupervisor = MsgBox("Trocar a forma de pagamento " & dtsDesdobraMesa.Tables(0).Rows(0).Item("Tipo Pagamento") & " por " & TipoNegar & " ?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, ComCLS.paf_nome)
                                    ' Cancel aborts. No keeps the planned type. Yes stores the new
                                    ' type and rebuilds the card list from every part, in row order.
                                    If RespostaSupervisor = MsgBoxResult.Cancel Then
                                        FinallyPagamento = False
                                        Exit Function
                                    ElseIf RespostaSupervisor = MsgBoxResult.Yes Then

                                        If UpdateTipoPgtoDivideECF(ComCLS.ConexaoDados, arzNumero, dtsDesdobraMesa.Tables(0).Rows(0).Item("Contador"), TipoNegar) = False Then
                                            MsgBox("Erro ao trocar forma de pagamento !", MsgBoxStyle.Critical, ComCLS.paf_nome)
                                            Exit Function
                                        End If

                                        ListViewCartaoTicket.Items.Clear()
                                        Dim ObjDivide As DataSet
                                        Dim ID As Integer
                                        ObjDivide = New DataSet
                                        ' The card list is rebuilt from every row of the table,
                                        ' closed ones included, in Contador order. The grid is
                                        ' then refilled from that list through
                                        ' AddCartoesTicketsEscolhidos.
                                        ObjDivide = ComCLS.RetornaDataSet(ComCLS.ConexaoDados, "SELECT * FROM [Divide Cupom] WHERE Mesa = " & ComCLS.C_numCampo(arzNumero, False) & " ORDER BY [Contador]", False)
                                        CartoesCredito = New List(Of CartaoCredito)()
                                        For ID = 0 To ObjDivide.Tables(0).Rows.Count - 1
                                            Dim cartao As New CartaoCredito()
                                            cartao.CartaoCod = ObjDivide.Tables(0).Rows(ID).Item("Código Pagamento")
                                            cartao.CartaoNome = ObjDivide.Tables(0).Rows(ID).Item("Tipo Pagamento")
                                            cartao.CartaoValor = ObjDivide.Tables(0).Rows(ID).Item("Valor")
                                            cartao.Credito = ObjDivide.Tables(0).Rows(ID).Item("Tipo Cartão")
                                            CartoesCredito.Add(cartao)
                                        Next
                                        If AddCartoesTicketsEscolhidos(ListViewCartaoTicket, "Cartão", False) = False Then
                                            FinallyPagamento = False
                                            Exit Function
                                        End If
                                        Call Application.DoEvents()
                                    End If
                                End If

                            End If
                        End If
                        ' Keeps the cash text as it was before any TEF charge. The ECF close, the
                        ' coupon, the AL receipt and the G-ECF record all use this copy as the
                        ' cash tender.
                        OriginalDinheiro = txtDinheiro.Text

                        If C_dblCampo(txtCartao.Text) > 0 And TipoOperacaoTEF = "CARTAO" And ComCLS.UsandoECF = True And Licenca_TEF = True And TipoTEF <> "" And ComCLS.FrmVenda <> "Entrega" Then
                            ' In split mode the card type comes from this part's row. Outside
                            ' split mode it comes from the first chosen card.
                            If PagamentoTEF(dtsDesdobraMesa.Tables(0).Rows(0).Item("Tipo Cartão"), TipoTEF, TipoOperacaoTEF, txtCartao.Text, Me, lblAprovacaoTEF, txtCartao, txtTotal.Text, ComCLS.ConfigEstado) = True Then
                                EncerrouECFOK = True
                                ImprimeuCupom = True
                            Else
                                FinallyPagamento = False
                                Exit Function
                            End If
                            ' After the charge, the move of the amount into cheque checks the
                            ' first chosen card's type, not the split row's type.
                            If CreditoPrimeiroCartao() = "CHEQUE" Then
                                txtCheque.Text = FormataPreco(C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text))
                                txtCartao.Text = ""
                                If C_dblCampo(ChequeParcelaQTDE) = 0 Then
                                    ChequeParcelaQTDE = 1
                                    ChequeArray(1).ChequeVcto = Converters.CDate2(Now(), False)
                                    ChequeArray(1).ChequeValor = txtCheque.Text
                                    Call Application.DoEvents()
                                End If
                            End If
                        End If

                    Else

                        ' Outside split mode, a TEF card charge needs the same conditions as in
                        ' split mode: card amount, CARTAO operation, an ECF, the licence, a TEF
                        ' type, and a sale that is not a delivery.
                        If C_dblCampo(txtCartao.Text) > 0 And TipoOperacaoTEF = "CARTAO" And ComCLS.UsandoECF = True And Licenca_TEF = True And TipoTEF <> "" And ComCLS.FrmVenda <> "Entrega" Then

                            If PagamentoTEF(CreditoPrimeiroCartao(), TipoTEF, TipoOperacaoTEF, txtCartao.Text, Me, lblAprovacaoTEF, txtCartao, txtTotal.Text, ComCLS.ConfigEstado) = True Then
                                EncerrouECFOK = True
                                ImprimeuCupom = True
                            Else
                                FinallyPagamento = False
                                Exit Function
                            End If
                            If CreditoPrimeiroCartao() = "CHEQUE" Then
                                txtCheque.Text = FormataPreco(C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text))
                                txtCartao.Text = ""
                                If C_dblCampo(ChequeParcelaQTDE) = 0 Then
                                    ChequeParcelaQTDE = 1
                                    ChequeArray(1).ChequeVcto = Converters.CDate2(Now(), False)
                                    ChequeArray(1).ChequeValor = txtCheque.Text
                                    Call Application.DoEvents()
                                End If
                            End If
                        End If

                    End If
                End If

                ' Picks the fiscal document. A delivery reuses the COO already stored on its
                ' [Movimentação] rows and fails when none is found. NFe only records the payment.
                ' NFC-e mode, or hybrid mode with the NFC-e licence (And binds first), goes to
                ' FiscalManager. With an ECF the coupon is printed. Otherwise the NFD paper note
                ' is issued.
                If ComCLS.FrmVenda = "Entrega" Then
                    If ComCLS.ProcuraCampoBD1("COO", ComCLS.ConexaoDados, "SELECT [COO] FROM [Movimentação] WHERE [Mesa] = " & ComCLS.C_numCampo(arzNumero, False), False) Then
                        arzCOOUsado = ComCLS.Retorno1
                        GoTo Finallycompachados
                    Else
                        FinallyPagamento = False
                        Exit Function
                    End If
                ElseIf ComCLS.FrmVenda = "NFe" Then
                    ' NF-e: the NF-e screen issues the note once paid; the payment is only recorded.
                    GoTo Finallycompachados
                ElseIf Config.MODO_SISTEMA = ModoSistema.NFCe Or Config.MODO_SISTEMA = ModoSistema.Hibrido And Config.Licenca_NFCe Then
                    ' NFC-e: the note goes out through FiscalManager (m_NFCe), as the delivery
                    ' screen's EmitirNFCe sends it; its number is the sale's COO. A card through TEF
                    ' is charged first (PagamentoTEFNFCe), its slip printed on the till's printer
                    ' once the note is authorised and the transaction then confirmed, as the
                    ' delivery screen does; a refused note undoes it.
                    Dim resultadoTEF As ResultadoTransacaoTEF = Nothing
                    ' Only a card amount on a CARTAO operation with the TEF licence and type is
                    ' charged here. A missing or failed result stops the call before any note is
                    ' sent.
                    If C_dblCampo(txtCartao.Text) <> 0 And TipoOperacaoTEF = "CARTAO" And Licenca_TEF And TipoTEF <> "" Then
                        resultadoTEF = PagamentoTEFNFCe(TipoOperacaoTEF, txtCartao.Text, txtTotal.Text)
                        If resultadoTEF Is Nothing OrElse Not resultadoTEF.Sucesso Then
                            FinallyPagamento = False
                            Exit Function
                        End If
                        lblAprovacaoTEF.Text = resultadoTEF.MensagemOperador
                        lblAprovacaoTEF.Visible = True
                        EncerrouECFOK = True
                        ImprimeuCupom = True
                    End If
                    Dim EmissaoNFCe As New EmissaoNFCe
                    ' A fresh key is made for each emission attempt and is only copied to GuidNFCe
                    ' once the note is authorised.
                    EmissaoNFCe.GuidNFCe = Guid.NewGuid.ToString
                    EmissaoNFCe.ValorDinheiro = txtDinheiro.Text
                    EmissaoNFCe.ValorCheque = txtCheque.Text
                    EmissaoNFCe.ValorCartoes = CartoesCredito
                    EmissaoNFCe.ValorTicket = txtTicket.Text
                    EmissaoNFCe.ValorContraVale = txtContraVale.Text
                    EmissaoNFCe.ValorAssinada = txtAssinada.Text
                    EmissaoNFCe.ValorCortesia = txtCortesia.Text
                    EmissaoNFCe.DescontoSubtotal = txtDesconto.Text
                    EmissaoNFCe.Servico = txtServico.Text
                    EmissaoNFCe.GuidVendaGravar = guidVendaGravarTexto
                    ' The note's items come from the same product query the NFD paper note uses.
                    EmissaoNFCe.Itens = ComCLS.RetornaDataSet(ComCLS.ConexaoDados, QueryProdutoNFD(arzNumero, True, False), False, False)
                    EmissaoNFCe.Diferenca = txtTrocoDiferenca.Text
                    Dim retEmissaoNFCe = m_NFCe.EmitirNFCe(EmissaoNFCe, True)
                    If retEmissaoNFCe.DadosSefaz.Sucesso = False Then
                        MessageBox.Show(retEmissaoNFCe.DadosSefaz.MensagemErro, ComCLS.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' A refused note undoes a pending TEF charge, so the customer is not
                        ' charged for a sale that was never issued.
                        If resultadoTEF IsNot Nothing Then TEFFactory.GetInstance().AnularTransacaoPendente()
                        FinallyPagamento = False
                        Exit Function
                    End If
                    GuidNFCe = EmissaoNFCe.GuidNFCe
                    ' The authorised note's number stands in the sale's COO for the records below.
                    arzCOOUsado = retEmissaoNFCe.NumeroNota.ToString
                    ImprimirTefNaoFiscalPorDll(guidVendaGravarTexto)
                    If resultadoTEF IsNot Nothing Then
                        ' The card slip is printed with the note's number and series before the
                        ' pending transaction is confirmed.
                        ComCLS.ComprovanteTEFNaoFiscalImprime(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", resultadoTEF, retEmissaoNFCe.NumeroNota, retEmissaoNFCe.NumeroSerie, 1, False)
                        TEFFactory.GetInstance().ConcluirTransacaoPendente()
                    End If
                    GoTo Finallycompachados
                ElseIf ComCLS.UsandoECF = True Then
                    Dim ValorASubtrair As Decimal = 0
                    Dim Negativo As Boolean = False
                    ' Subtracao is what was paid beyond subtotal minus discount. Up to the service
                    ' amount, ValorASubtrair is complement plus Subtracao minus discount. Above
                    ' it, the excess over service is taken off, which leaves complement plus
                    ' service minus discount.
                    Dim Subtracao As Decimal = CalculaTotalPago() - C_dblCampo(C_dblCampo(txtSubtotal.Text) - C_dblCampo(txtDesconto.Text))
                    If Subtracao <= C_dblCampo(txtServico.Text) Then
                        ValorASubtrair = C_dblCampo(ValorComplementoConsumo) + Subtracao - C_dblCampo(txtDesconto.Text)
                    Else
                        ValorASubtrair = C_dblCampo(ValorComplementoConsumo) + Subtracao - C_dblCampo(txtDesconto.Text) - C_dblCampo(Subtracao - C_dblCampo(txtServico.Text))
                    End If

                    ' A positive amount is sent as Negativo True. Zero or less is sent with
                    ' Negativo False after its sign is flipped. For example, subtotal 100,
                    ' discount 5, service 10, complement 0 and paid 95 give Subtracao 0 and
                    ' ValorASubtrair −5, which becomes 5 with Negativo False.
                    If ValorASubtrair > 0 Then
                        Negativo = True
                    Else
                        Negativo = False
                        ValorASubtrair = -ValorASubtrair
                    End If

                    Dim TextoCupom As String

                    ' The coupon footer has its "<e>" markers turned into the model's
                    ' expanded-print form.
                    TextoCupom = ComCLS.ExpandidoECF(ComCLS.Config_Perifericos_Modelo_ECF, CupomRodapeECF(), "<e>", "")

                    ' COO and CCF are read before a full coupon is printed, for any sale that is
                    ' not a counter sale or that runs under special regime. Under that condition,
                    ' a failed read leads to the ErroEmiteCupom retry prompt.
                    If ComCLS.Config_Vendas_Regime_Especial = True Or InStr(ComCLS.FrmVenda, "Balcão") = 0 Then
ChecandoCOO:
                        If UsarECF.ChecaCOOECF(ComCLS.Config_Perifericos_Modelo_ECF, False, False) = True Then
                            arzCOOUsado = UsarECF.RetornoTexto
                        ElseIf InStr(ComCLS.FrmVenda, "Balcão") = 0 OrElse ComCLS.Config_Vendas_Regime_Especial = True Then
                            GoTo ErroEmiteCupom
                        ElseIf ECF_OK = True Then
                            GoTo ErroEncerraCupom
                        Else
                            GoTo ImprimindoNFD
                        End If

                        If UsarECF.ChecaCCFECF(ComCLS.Config_Perifericos_Modelo_ECF, False, False) = True Then
                            arzCCFUsado = UsarECF.RetornoTexto
                        ElseIf InStr(ComCLS.FrmVenda, "Balcão") = 0 OrElse ComCLS.Config_Vendas_Regime_Especial = True Then
                            GoTo ErroEmiteCupom
                        ElseIf ECF_OK = True Then
                            GoTo ErroEncerraCupom
                        Else
                            GoTo ImprimindoNFD
                        End If
                    End If

                    ' Counter sales outside special regime only close a coupon. When the ECF is
                    ' already marked as not working, they fall back to the paper path at
                    ' ImprimindoNFD.
                    If InStr(ComCLS.FrmVenda, "Balcão") <> 0 AndAlso ComCLS.Config_Vendas_Regime_Especial = False Then
                        If ECF_OK = False Then
                            GoTo ImprimindoNFD
                        End If
EncerrandoCupom:
                        ' A successful close leaves the COO to be read at EsperandoCOO.
                        If UsarECF.EncerraCupom(ComCLS.Config_Perifericos_Modelo_ECF, "", TextoCupom, FormataPreco(ValorASubtrair), Negativo, OriginalDinheiro, txtCheque.Text, txtCartao.Text, txtTicket.Text, txtContraVale.Text, txtAssinada.Text, txtCortesia.Text, ComCLS.ConfigLoja, ClienteEcfNfe.CPF, ComCLS.ConfigEstado, ComCLS.Config_Perifericos_Serie_ECF, "999", ComCLS.Config_Perifericos_Checar_Venda_Bruta, ComCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, ComCLS.Config_Vendas_Regime_Especial, ComCLS.ConfigServicoECF, ClienteEcfNfe.Nome, ClienteEcfNfe.Endereco, ComCLS.comTempECF, ComCLS.CaixaNumero, ComCLS.ConexaoDados, ComCLS.Config_Data_Movimento_ECF, ComCLS.Config_Perifericos_Numero_ECF, ComCLS.ConexaoDadosLocal, 0, 0, 0, False) = True Then
                            erroencerra = False
                            GoTo EsperandoCOO
                        End If
ErroEncerraCupom:
                        ' The operator may retry the close as many times as wanted. Declining with
                        ' no TEF slip pending returns False with erroencerra set, so the Finally
                        ' block uses the ECF-error wording. With a slip pending, the transaction
                        ' is not confirmed before leaving.
                        If MsgBox("Problemas com o ECF, deseja tentar encerrar o cupom novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, ComCLS.paf_nome) = MsgBoxResult.Yes Then
                            GoTo EncerrandoCupom
                        End If
                        If ImprimirTEF = False Then
                            FinallyPagamento = False
                            erroencerra = True
                            Exit Function
                        End If
                        ImprimirTEF = False
                        UsarTEF.Nao_Confirma_TEF(TipoTEF, CreditoPrimeiroCartao(), NSU)
                        FrmDesbloqueia()
                        If UsarTEF.Resposta_Negativa_TEF <> "" Then
                            FrmEvento()
                            Me.Focus()
                            focoAplicativo("SelleRioNet")
                            MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                        End If
                        lblAprovacaoTEF.Visible = False
                        erroencerra = True
                        Exit Function
                    End If

                    ' Prints the whole coupon with the COO and CCF read above. Success marks the
                    ' ECF as working.
                    If UsarECF.EmiteCupomECF(ComCLS.FrmVenda, ComCLS.Config_Perifericos_Modelo_ECF, ComCLS.ConfigLoja, ClienteEcfNfe.CPF, "Mesa", arzNumero, TextoCupom, FormataPreco(ValorASubtrair), Negativo, OriginalDinheiro, txtCheque.Text, txtCartao.Text, txtTicket.Text, txtContraVale.Text, txtAssinada.Text, txtCortesia.Text, ComCLS.ConfigEstado, ComCLS.Config_Perifericos_Serie_ECF, "999", ComCLS.Config_Perifericos_Checar_Venda_Bruta, ComCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, ComCLS.Config_Vendas_Regime_Especial, ComCLS.ConfigServicoECF, ComCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, ComCLS.TerminalNumero, ClienteEcfNfe.Nome, ClienteEcfNfe.Endereco, "", False, "", ComCLS.comTempECF, ComCLS.CaixaNumero, ComCLS.ConexaoDados, ComCLS.Config_Data_Movimento_ECF, ComCLS.Config_Perifericos_Numero_ECF, ComCLS.ConexaoDadosLocal, arzCOOUsado, arzCCFUsado) = True Then
                        ECF_OK = True
                        erroencerra = False
                        GoTo EsperandoCOO
                    End If

ErroEmiteCupom:
                    ' With a TEF slip pending, a retry goes back to ChecandoCOO to read COO and
                    ' CCF again. Declining undoes the pending transaction.
                    If ImprimirTEF = True Then
                        If MsgBox("Problemas com o ECF, deseja tentar imprimir o cupom novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, ComCLS.paf_nome) = MsgBoxResult.Yes Then
                            GoTo ChecandoCOO
                        End If
                        ImprimirTEF = False
                        UsarTEF.Nao_Confirma_TEF(TipoTEF, CreditoPrimeiroCartao(), NSU)

                        FrmDesbloqueia()
                        If UsarTEF.Resposta_Negativa_TEF <> "" Then
                            FrmEvento()
                            Me.Focus()
                            focoAplicativo("SelleRioNet")
                            MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                        End If
                        lblAprovacaoTEF.Visible = False
                    End If

                    ' Without BNF there is no fallback and the call fails. With it, ECF_OK is
                    ' cleared first; a gross-sales error still stops the call, and any other error
                    ' asks about emergency mode.
                    If TemBNF() = True Then
                        ECF_OK = False
                    Else
                        FinallyPagamento = False
                        erroencerra = True
                        Exit Function
                    End If
                    If UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then
                        FinallyPagamento = False
                        erroencerra = True
                        Exit Function
                    End If
                    If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then
                        FrmNullo()
                        FrmEvento()
                    Else
                        FrmEvento()
                        FinallyPagamento = False
                        erroencerra = True
                        Exit Function
                    End If
                    ' Emergency mode needs a note number from TelaNotaFiscalNumero. PassouPeloBNF
                    ' then marks the sale and the paper path at ImprimindoNFD takes over.
                    If TelaNotaFiscalNumero() = False Then
                        FrmEvento()
                        FinallyPagamento = False
                        erroencerra = True
                        Exit Function
                    End If

                    FrmEvento()
                    PassouPeloBNF = True
                    GoTo ImprimindoNFD

EsperandoCOO:
                    ' A coupon closed on the counter path has no COO yet, so the ECF is polled
                    ' until it answers or the operator gives up. Giving up clears the COO, undoes
                    ' any pending TEF, and returns the default False.
                    If C_dblCampo(arzCOOUsado) = 0 Then
                        Do
                            If UsarECF.ChecaCOOECF(ComCLS.Config_Perifericos_Modelo_ECF, True, False) = True Then
                                arzCOOUsado = UsarECF.RetornoTexto
                                Exit Do
                            ElseIf MsgBox("Problemas com o ECF, deseja tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, ComCLS.paf_nome) <> MsgBoxResult.Yes Then
                                arzCOOUsado = ""
                                If ImprimirTEF = True Then
                                    ImprimirTEF = False
                                    UsarTEF.Nao_Confirma_TEF(TipoTEF, CreditoPrimeiroCartao(), NSU)

                                    FrmDesbloqueia()
                                    If UsarTEF.Resposta_Negativa_TEF <> "" Then
                                        FrmEvento()
                                        Me.Focus()
                                        focoAplicativo("SelleRioNet")
                                        MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                                    End If
                                    lblAprovacaoTEF.Visible = False
                                End If
                                Exit Function
                            End If

                        Loop
                    End If

                    ' The slip is printed tied to the coupon's COO. When the card box is zero, the
                    ' cheque box and the "Cheque" label are used.
                    If ImprimirTEF = True Then
                        'imprimir na impressora do tef
                        Dim Doc_TEF As String
                        Dim CartaoTICKET As String
                        Dim ValorCartao As String

                        If ComCLS.Config_Perifericos_TEF_Dedicado = False Then
                            Doc_TEF = UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\INTPOS." & Util.Numero.fixo(UsarTEF.Terminal_TEF, 3, False)
                        Else
                            If C_dblCampo(NSU) = 0 Then
                                GoTo SaltaFuncaoTEF
                            End If
                            Doc_TEF = UsarTEF.Config_Caminho_TEF & NSU & "." & Converters.Formata_Numero_Fixo(ComCLS.CaixaNumero, 3, 0)
                        End If

                        If C_dblCampo(txtCartao.Text) <> 0 Then
                            ValorCartao = txtCartao.Text
                            CartaoTICKET = "Cartao"
                        Else
                            CartaoTICKET = "Cheque"
                            ValorCartao = txtCheque.Text
                        End If

                        If UsarECF.ImprimeTEFECF(ComCLS.Config_Perifericos_Modelo_ECF, Doc_TEF, UsarTEF.Config_Vias_TEF, ValorCartao, CartaoTICKET, ComCLS.CaixaNumero, ComCLS.comTempECF, ComCLS.ConexaoDadosLocal, ComCLS.Config_Perifericos_Serie_ECF, ComCLS.Config_Data_Movimento_ECF, ComCLS.ConfigLoja, ComCLS.Config_Perifericos_Numero_ECF, True, arzCOOUsado, ValorCartao) = True Then
                            Sleep(500)
                            ' A failed confirmation whose reply is ENCERRA APLICATIVO or GP NAO
                            ' ENCONTRADO ends the whole application with End.
                            If UsarTEF.Confirma_TEF(False, TipoTEF, CreditoPrimeiroCartao(), NSU) = False Then
                                If UsarTEF.Resposta_Negativa_TEF = "ENCERRA APLICATIVO" Then
                                    MsgBox("O aplicativo será encerrado, ative o gerenciador padrão e tente novamente !", MsgBoxStyle.Information, "TEF")
                                    End
                                    Exit Function
                                ElseIf UsarTEF.Resposta_Negativa_TEF = "GP NAO ENCONTRADO" Then
                                    MsgBox("O gerenciador padrão não foi encontrado, o aplicativo será encerrado !", MsgBoxStyle.Critical, "TEF")
                                    End
                                    Exit Function
                                End If


                            End If

                            ' A dedicated TEF keeps focus. A shared one needs the form refreshed
                            ' and the application brought back to the front after its dialogues.
                            If ComCLS.Config_Perifericos_TEF_Dedicado = False Then
                                FrmEvento()
                                Me.Focus()
                                focoAplicativo("SelleRioNet")
                            End If

                        Else

                            ' When the slip could not be printed the transaction is not confirmed.
                            ' The same two replies end the application.
                            If UsarTEF.Nao_Confirma_TEF(TipoTEF, CreditoPrimeiroCartao(), NSU) = False Then

                                If UsarTEF.Resposta_Negativa_TEF = "ENCERRA APLICATIVO" Then
                                    MsgBox("O aplicativo será encerrado, ative o gerenciador padrão e tente novamente !", MsgBoxStyle.Information, "TEF")
                                    End
                                    Exit Function
                                ElseIf UsarTEF.Resposta_Negativa_TEF = "GP NAO ENCONTRADO" Then
                                    MsgBox("O gerenciador padrão não foi encontrado, o aplicativo será encerrado !", MsgBoxStyle.Critical, "TEF")
                                    End
                                    Exit Function

                                End If
                            End If
                            FrmDesbloqueia()
                            If UsarTEF.Resposta_Negativa_TEF <> "" Then
                                FrmEvento()
                                Me.Focus()
                                focoAplicativo("SelleRioNet")
                                MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                            End If
                            ' This branch does not leave the function. Execution goes on at
                            ' SaltaFuncaoTEF with the return value at False until later steps set
                            ' it.
                            FinallyPagamento = False
                            EstouNoF2 = False
                            lblAprovacaoTEF.Visible = False

                            FrmEvento()
                            ImprimirTEF = False
                        End If
                    End If

SaltaFuncaoTEF:
                    ' the TEF by DLL's slips go to the ECF after the coupon, then it is confirmed
                    FinalizarTefDll(guidVendaGravarTexto, True)
                    ' A newly enrolled loyalty client must validate the code and finish
                    ' registration. A failure ends the call with the return value still False,
                    ' after the coupon was already issued.
                    If ComFDLE.clOkFidelidade = True And ComFDLE.newClienteFidelidade = True Then
                        ComFDLE.newClienteFidelidade = False
                        If ComFDLE.ValidaCodigo = False Then
                            MsgBox("Erro ao ativar o cartão !", MsgBoxStyle.Critical, "Fidelidade")
                            Exit Function
                        End If
                        If ComFDLE.FrmCadastro() = False Then
                            MsgBox("Erro ao ativar o cartão !", MsgBoxStyle.Critical, "Fidelidade")
                            Exit Function
                        End If
                    End If
                    ' The loyalty activation slip is built with the card password and expiry, then
                    ' printed as a management report when ECF text was produced.
                    If ComFDLE.clOkFidelidade = True And ComFDLE.clPwdFidelidade <> "" Then
                        If ComCLS.FidelidadePrintPWD(ComCLS.ConexaoDados, "CAIXA", ComCLS.arqConfig, ComCLS.TerminalNumero, ComCLS.Config_Perifericos_Modelo_ECF, clFldCodigo, ComFDLE.clPwdFidelidade, ComFDLE.clExpFidelidade) = False Then
                            MsgBox("Erro ao gerar o comprovante de ativacao do cartão fideliade !", MsgBoxStyle.Critical, ComCLS.paf_nome)
                            Exit Function
                        End If
                        If ComCLS.TextoFidelidadeECF <> "" AndAlso UsarECF.ImprimeRelatorioGerencialECF(ComCLS.Config_Perifericos_Modelo_ECF, ComCLS.TextoFidelidadeECF, "GERAL", ComCLS.ConfigEstado, ComCLS.comTempECF, ComCLS.Config_Perifericos_Serie_ECF, ComCLS.ConexaoDadosLocal, ComCLS.Config_Data_Movimento_ECF, ComCLS.CaixaNumero, ComCLS.ConfigLoja, ComCLS.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto) = False Then
                            MsgBox("Erro ao imprimir o comprovante de ativação do cartão fideliade !", MsgBoxStyle.Critical, ComCLS.paf_nome)
                            Exit Function
                        End If
                    End If

                    ' Change owed as a voucher is handled only when it is not given as a tip and
                    ' the sale is not a delivery. At or above the configured minimum, the voucher
                    ' is printed on the ECF.
                    If TrocoEmRepique = False And C_dblCampo(ValorCV) <> 0 And ComCLS.FrmVenda <> "Entrega" Then
                        If C_dblCampo(ComCLS.Config_Conta_Valor_Minimo_Contra_Vale) <= C_dblCampo(ValorCV) Then
ImprimeContraValeECF:
                            Dim TipoCaixaTicket As String
                            Dim ValorCaixaTicket As String
                            ' A non-zero ticket box labels the voucher as Ticket and uses the
                            ' ticket amount; otherwise it is labelled Contra-Vale.
                            If C_dblCampo(txtTicket.Text) <> 0 Then
                                TipoCaixaTicket = "Ticket"
                                ValorCaixaTicket = txtTicket.Text
                            Else
                                TipoCaixaTicket = "Contra-Vale"
                                ValorCaixaTicket = txtContraVale.Text
                            End If

                            ' Non-G-ECF printers get three seconds before the voucher is sent. A
                            ' failed voucher print only warns and does not stop the payment.
                            If ComCLS.Config_Perifericos_Modelo_ECF <> "G-ECF" Then Sleep(3000)
                            If UsarECF.ContraValeImprimeECF(ComCLS.Config_Perifericos_Modelo_ECF, TipoCaixaTicket, ValorCV, ValorCaixaTicket, ComCLS.comTempECF, ComCLS.ConexaoDadosLocal, ComCLS.Config_Perifericos_Serie_ECF, ComCLS.Config_Data_Movimento_ECF, ComCLS.CaixaNumero, ComCLS.ConfigLoja, ComCLS.Config_Perifericos_Numero_ECF, ComCLS.ConfigEstado, True) = True Then
                                PontuouPorValor = True
                                ImprimeuCupom = True
                            Else
                                MsgBox("Erro ao imprimir o contra vale no ECF !", MsgBoxStyle.Critical, ComCLS.paf_nome)
                            End If

                        Else
                            ' Below the minimum the change is paid in cash through a drawer
                            ' withdrawal. If the till lacks that cash, the voucher is printed
                            ' instead. After a withdrawal ValorCV becomes 0, so the voucher record
                            ' further down is skipped. For example, with a minimum of 5 and change
                            ' of 3 the 3 is withdrawn.
                            If ComCLS.CaixaTemSaldo(ComCLS.ConexaoDadosLocal, ValorCV) = False Then
                                MsgBox("O valor de R$ " & FormataPreco(ValorCV) & " não está disponível no caixa para troco em dinheiro, o conta-vale será emitido !", MsgBoxStyle.Exclamation, ComCLS.paf_nome)
                                GoTo ImprimeContraValeECF
                            Else
                                If CaixaRealizaSangria(ComCLS.ConexaoDadosLocal, ComCLS.ConexaoDados, ValorCV, ComCLS.FrmVenda, True, "DINHEIRO", True) = False Then
                                    FinallyPagamento = False
                                    Exit Function
                                Else
                                    arzValorMaior = arzValorMaior + ValorCV
                                    ValorCV = 0
                                End If
                            End If
                        End If
                    End If


                    ' Text produced for the counter is printed on the ECF as a general management
                    ' report. A failure ends the call.
                    If ComCLS.TextoBoquetaBalcaoFiscal <> "" Then
                        If UsarECF.ImprimeRelatorioGerencialECF(ComCLS.Config_Perifericos_Modelo_ECF, ComCLS.TextoBoquetaBalcaoFiscal, "GERAL", ComCLS.ConfigEstado, ComCLS.comTempECF, ComCLS.Config_Perifericos_Serie_ECF, ComCLS.ConexaoDadosLocal, ComCLS.Config_Data_Movimento_ECF, ComCLS.CaixaNumero, ComCLS.ConfigLoja, ComCLS.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto) = False Then
                            MsgBox("Erro ao imprimir boqueta no ECF !", MsgBoxStyle.Critical, "ECF")
                            Exit Function
                        End If
                    End If

                    If ComCLS.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                        Dim nsuGECF As Integer
                        ' On a G-ECF the whole sale is written as a record for it, and the
                        ' record's NSU comes back in nsuGECF. When that fails with BNF available,
                        ' the operator may switch to emergency mode and the paper path. Otherwise
                        ' the call fails with erroencerra set.
                        If ComCLS.GravaBancoGECF(ComCLS.ConexaoDados, False, "0001", Now(), ComCLS.ConsultaNomePC(), ComCLS.CupomPgto, ComCLS.ConexaoDadosLocal, False, EncerrouECFOK, PontuouPorValor, OriginalDinheiro, txtCheque.Text, txtCartao.Text, txtTicket.Text, txtContraVale.Text, txtAssinada.Text, txtCortesia.Text, FormataPreco(ValorASubtrair), Negativo, arzNumero, "", ClienteEcfNfe.CPF, ClienteEcfNfe.Nome, ClienteEcfNfe.Endereco, "Mesa", TextoCupom, ValorCV, False, "C:\Ms\SelleRioNet\TEF\Req\Arquivo." & C_dblCampo(ComCLS.CaixaNumero).ToString("000"), TipoTEF, ImprimeuCupom, 0, 0, False, "", nsuUsado:=nsuGECF) = False Then

                            If TemBNF() = True Then
                                ECF_OK = False
                                If MsgBox("Problemas com o G-ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                                    FinallyPagamento = False
                                    erroencerra = True
                                    Exit Function
                                Else
                                    If TelaNotaFiscalNumero() = False Then
                                        FinallyPagamento = False
                                        erroencerra = True
                                        Exit Function
                                    End If
                                    PassouPeloBNF = True
                                    GoTo ImprimindoNFD
                                End If
                            Else
                                FinallyPagamento = False
                                erroencerra = True
                                Exit Function
                            End If
                        End If
                        ' The G-ECF record's NSU is the caller's ECF id.
                        IDecf = nsuGECF.ToString
                    End If
                    ' The ECF path is done and joins the shared closing steps.
                    PassouECF = True
                    GoTo Finallycompachados
                Else
                    ' For the paper note, Servico counts the split parts. It is 1 unless Galetos
                    ' mode is on with a split bill, in which case it comes from counting [Divide
                    ' Cupom] rows, and a count of zero becomes 1.
                    If ComCLS.Config_Geral_Galetos = False Then
                        ChecagemMesa = txtDesconto.Text
                        Servico = 1
                    ElseIf Varios_ECF = False Then
                        ChecagemMesa = txtDesconto.Text
                        Servico = 1
                    Else
                        If ComCLS.CampoOptional(Util.Banco.redeServer, "SELECT COUNT([Mesa]) as [Quantidade] FROM [Divide Cupom] WHERE [Mesa] = " & Util.Numero.banco(arzNumero, False), False, True, "Quantidade") = False Then
                            FinallyPagamento = False
                            Exit Function
                        End If
                        If Util.Numero.c_double(ComCLS.Retorno1) = 0 Then
                            ChecagemMesa = txtDesconto.Text
                            Servico = 1
                        Else
                            ChecagemMesa = txtDesconto.Text
                            Servico = ComCLS.Retorno1
                        End If
                    End If
                End If

                ' With one part the ratio is discount over subtotal plus service. For example, 11
                ' over 100 plus 10 gives 0.1. With n parts the gross is divided by n and n − 1 is
                ' taken off. For example, n = 2 gives 11 over 54, about 0.204.
                If Util.Numero.c_double(ChecagemMesa) <> 0 Then
                    If Util.Numero.c_double(Servico) = 1 Then
                        ChecagemMesa = (Util.Numero.c_double(txtDesconto.Text)) / (Util.Numero.c_double((Util.Numero.c_double(txtSubtotal.Text) + Util.Numero.c_double(txtServico.Text))))
                    Else
                        ChecagemMesa = (Util.Numero.c_double(txtDesconto.Text)) / (((Util.Numero.c_double((Util.Numero.c_double(txtSubtotal.Text) + Util.Numero.c_double(txtServico.Text)))) / (Util.Numero.c_double(Servico))) - (Servico - 1))

                    End If
                End If


                ' The paper note needs a client name, so an empty one opens the search. Cancelling
                ' it stops the call.
                If ClienteEcfNfe.Nome = "" Then
                    If TelaProcuraClienteECFNFD() = False Then
                        FinallyPagamento = False
                        Exit Function
                    End If
                End If

                ' When NFe is not enabled, a new NFD number is drawn first. Otherwise NumeroNFD is
                ' used as it stands and must convert with CLng.
                If Util.ConfigFile.Ler("NFe", "Habilitado", "0", Util.ConfigFile.file) = "0" Then
                    If ComCLS.GeraNumeroNFD(Util.Banco.redeServer, False) = False Then
                        FinallyPagamento = False
                        Exit Function
                    Else
                        NumeroNFD = ComCLS.Retorno1
                    End If
                End If
                ' The note is given the total plus discount as its gross. On success NumeroNFD
                ' takes the number it returns.
                If ComCLS.EmiteImpressoNFD2(CLng(NumeroNFD), ModuloClienteCodigo, ModuloClienteLoja, ChecagemMesa, arzNumero, ComCLS.ConexaoDados, "NFD", ComCLS.arqConfig, ComCLS.TerminalNumero, QueryProdutoNFD(arzNumero, True, False), txtServico.Text, ComCLS.ConfigLoja, False, False, C_dblCampo(txtTotal.Text) + C_dblCampo(txtDesconto.Text), ClienteEcfNfe.Nome, ClienteEcfNfe.CPF, ClienteEcfNfe.Endereco, ClienteEcfNfe.Bairro, ClienteEcfNfe.CEP, ClienteEcfNfe.Cidade, ClienteEcfNfe.Telefone, ClienteEcfNfe.Estado, ClienteEcfNfe.Inscricao, Servico, txtCortesia.Text, ComCLS.FrmVenda, ComCLS.ConexaoDadosLocal, ComCLS.CaixaNumero, ComCLS.comTempECF, txtDinheiro.Text, txtCheque.Text, txtCartao.Text, txtTicket.Text, txtContraVale.Text, txtAssinada.Text, "N", False, ClienteEcfNfe.TipoPessoa, ClienteEcfNfe.Numero, ClienteEcfNfe.Complemento, ClienteEcfNfe.DDD) Then
                    NumeroNFD = ComCLS.Retorno1
                Else
                    FinallyPagamento = False
                    Exit Function
                End If
ImprimindoNFD:

                ' Reached also from the ECF fallbacks. With a BNF number the COO is cleared, and
                ' the BNF print is made only when comTempECF is set.
                If ComCLS.NumeroBNF <> "" Then
                    arzCOOUsado = ""
                    If ComCLS.comTempECF Then
                        If ComCLS.EmiteImpressoBNF(arzNumero, ComCLS.ConfigLoja, ComCLS.ConexaoDados, ComCLS.ConexaoDadosLocal, ComCLS.NumeroBNF, txtServico.Text, ComCLS.CaixaNumero, ClienteEcfNfe.Nome, ClienteEcfNfe.CPF, FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtServico.Text)), txtDesconto.Text, txtTotal.Text, txtDinheiro.Text, txtCheque.Text, txtCartao.Text, txtTicket.Text, txtContraVale.Text, txtAssinada.Text, txtCortesia.Text, 999, "N") = False Then
                            FinallyPagamento = False
                            Exit Function
                        End If
                    End If
                End If

                If ComCLS.TextoBoquetaBalcaoFiscal <> "" Then
                    Dim NOMEDAPASTA As String
                    Dim linha As String
                    Dim NOMEARQ As String
                    Dim Caminho As String

                    ' The counter text is written to a spool file. When the destination is this
                    ' machine (compared trimmed and upper-cased) the local spool folder is used;
                    ' otherwise the Spool share on that machine. The file name is the machine name
                    ' plus the next print number.
                    Caminho = ComCLS.MontaDestinoArquivoImpressao(ComCLS.arqConfig, "CAIXA", ComCLS.TerminalNumero)

                    NOMEDAPASTA = ComCLS.ConsultaNomePC()
                    linha = ComCLS.ControleImpressaoRetornaNumero(NOMEDAPASTA)
                    If Trim(UCase(Caminho)) = Trim(UCase(NOMEDAPASTA)) Then
                        NOMEARQ = "C:\Ms\Spool\" & NOMEDAPASTA & linha & ".txt"
                    Else
                        NOMEARQ = "\\" & Caminho & "\Spool\" & NOMEDAPASTA & linha & ".txt"
                    End If
                    If ComCLS.WriteFileIO(NOMEARQ, ComCLS.TextoBoquetaBalcaoFiscal, True) = False Then
                        FinallyPagamento = False
                        Exit Function
                    End If
                End If

                ' Same voucher rules as in the ECF branch, but here a failed voucher print stops
                ' the call instead of only warning.
                If TrocoEmRepique = False And C_dblCampo(ValorCV) <> 0 And ComCLS.FrmVenda <> "Entrega" Then
                    If C_dblCampo(ComCLS.Config_Conta_Valor_Minimo_Contra_Vale) <= C_dblCampo(ValorCV) Then
ImprimeContraVale:
                        If ComCLS.ContraValeImprime(ComCLS.ConexaoDados, "CAIXA", ComCLS.arqConfig, ComCLS.ConfigUsuarioNome, ComCLS.CupomPgto, ValorCV, ComCLS.Config_Perifericos_Modelo_ECF) = True Then
                            PontuouPorValor = True
                            ImprimeuCupom = True
                        Else
                            FinallyPagamento = False
                            Exit Function
                        End If
                    Else
                        If ComCLS.CaixaTemSaldo(ComCLS.ConexaoDadosLocal, ValorCV) = False Then
                            MsgBox("O valor de R$ " & FormataPreco(ValorCV) & " não está disponível no caixa para troco em dinheiro, o conta-vale será emitido !", MsgBoxStyle.Exclamation, ComCLS.paf_nome)
                            GoTo ImprimeContraVale
                        Else
                            If CaixaRealizaSangria(ComCLS.ConexaoDadosLocal, ComCLS.ConexaoDados, ValorCV, ComCLS.FrmVenda, True, "DINHEIRO", True) = False Then
                                FinallyPagamento = False
                                Exit Function
                            Else
                                arzValorMaior = arzValorMaior + ValorCV
                                ValorCV = 0
                            End If
                        End If
                    End If
                End If
                ImprimirTefNaoFiscalPorDll(guidVendaGravarTexto)

Finallycompachados:

                ' The CPF is stored against the table and then cleared, so the next split part
                ' starts without one. The records step below reads it back from that table.
                If ClienteEcfNfe.CPF <> "" Then
                    If ComCLS.CPFCNPJDivideInsert(ComCLS.ConexaoDados, arzNumero, ClienteEcfNfe.CPF, False) = True Then
                        ClienteEcfNfe.CPF = ""
                    Else
                        MsgBox("Erro ao inserir CPF ou CNPJ do cliente !", 16, ComCLS.paf_nome)
                        Exit Function
                    End If
                End If
                If Varios_ECF = True Then
                    ' The settled part is closed with the document number used. The TEF state is
                    ' then reset, so the next part begins with no pending operation.
                    If UpdateEncerradoDivideECF(ComCLS.ConexaoDados, arzNumero, dtsDesdobraMesa.Tables(0).Rows(0).Item("Contador"), True, arzCOOUsado) = False Then
                        MsgBox("Erro ao encerrar pagamento !", MsgBoxStyle.Critical, "ECF")
                        Exit Function
                    End If

                    TipoOperacaoTEF = Nothing
                    ImprimirTEF = False

                    If dtsDesdobraMesa.Tables(0).Rows.Count > 1 Then
                        ' A next row without a Contador is treated as no next part, and the sale
                        ' is finished here.
                        If IsDBNull(dtsDesdobraMesa.Tables(0).Rows(1).Item("Contador")) Then
                            GoTo FinallyDeuCertoIra
                        End If
                        ' The next part is loaded and its discount worked out as for the first
                        ' one. CarregouValor makes the next call check the entered payment type
                        ' against it. Clearing passouF3 and FrmBalcao keeps the Finally block from
                        ' reopening or cancelling, and the call returns False to wait for that
                        ' part.
                        FrmClear()
                        limpaVendaConsumidor()
                        Select Case dtsDesdobraMesa.Tables(0).Rows(1).Item("Tipo Pagamento")
                            Case "DINHEIRO"
                                txtDinheiro.Text = FormataPreco(dtsDesdobraMesa.Tables(0).Rows(1).Item("Valor"))
                                ObjFoco = "DINHEIRO"
                            Case "CHEQUE"
                                txtCheque.Text = FormataPreco(dtsDesdobraMesa.Tables(0).Rows(1).Item("Valor"))
                                ObjFoco = "CHEQUE"
                            Case Else
                                txtCartao.Text = FormataPreco(dtsDesdobraMesa.Tables(0).Rows(1).Item("Valor"))
                                ObjFoco = "CARTAO"
                        End Select

                        'PARA CALCULO DO DESCONTO
                        If ComCLS.ProcuraCampoBD("Valor", "Desconto", ComCLS.ConexaoDados, "SELECT SUM(Valor) 'Valor', [Desconto] FROM [Divide Cupom] WHERE [Contador] NOT IN (" & dtsDesdobraMesa.Tables(0).Rows(1).Item("Contador") & ") AND [Mesa] = " & ComCLS.C_numCampo(arzNumero, False) & " GROUP BY [Desconto]", False) = False Then
                            MsgBox("Erro ao calcular desconto !", MsgBoxStyle.Critical, ComCLS.paf_nome)
                            Exit Function
                        End If
                        txtDesconto.Text = FormataPreco(C_dblCampo(ComCLS.Retorno1) + C_dblCampo(ComCLS.Retorno2))
                        txtTotal.Text = FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtServico.Text) - C_dblCampo(txtDesconto.Text))
                        FrmTroco()
                        CarregouValor = True
                        passouF3 = False
                        FrmBalcao = False
                        lblAprovacaoTEF.Visible = False
                        Call Application.DoEvents()
                        Exit Function

                    Else
                        dtsDesdobraMesa.Dispose()
                        ' After the last part, every row of the table is reloaded and the form is
                        ' rebuilt as one payment. Both arms add each row's value to the card box;
                        ' for example, parts of 40 and 70 give 110 on card.
                        dtsDesdobraMesa = ComCLS.RetornaDataSet(ComCLS.ConexaoDados, "SELECT * FROM [Divide Cupom] WHERE [Mesa] = " & ComCLS.C_numCampo(arzNumero, False) & " ORDER BY [Contador]", False)
                        FrmClear()

                        Dim CounterView As Integer
                        For CounterView = 0 To dtsDesdobraMesa.Tables(0).Rows.Count - 1
                            Select Case dtsDesdobraMesa.Tables(0).Rows(CounterView).Item("Tipo Cartão")
                                Case "CRÉDITO", "DÉBITO"
                                    txtCartao.Text = FormataPreco(C_dblCampo(txtCartao.Text) + C_dblCampo(dtsDesdobraMesa.Tables(0).Rows(CounterView).Item("Valor")))
                                Case Else
                                    txtCartao.Text = FormataPreco(C_dblCampo(txtCartao.Text) + C_dblCampo(dtsDesdobraMesa.Tables(0).Rows(CounterView).Item("Valor")))
                            End Select

                        Next

                        ' The discount is taken from the first row's Desconto, and the cash copy
                        ' is taken again after the form is cleared.
                        txtDesconto.Text = FormataPreco(dtsDesdobraMesa.Tables(0).Rows(0).Item("Desconto"))
                        OriginalDinheiro = txtDinheiro.Text
                        txtTotal.Text = FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtServico.Text) - C_dblCampo(txtDesconto.Text))

                    End If
                End If
FinallyDeuCertoIra:

                ' For signed accounts, a slip is printed for each ArrayFiado entry from index 1
                ' until an empty code is reached, all stamped with one date and time. When the ECF
                ' is working, each slip is also printed as a report.
                If C_dblCampo(txtAssinada.Text) <> 0 Then
                    If ComCLS.Config_Conta_Imprimir_Via_Cliente_Pendura = True Then
                        If ComCLS.FrmVenda <> "Entrega" Then
                            If ComCLS.FrmVenda <> "Cartão" Or ComCLS.Config_Cartao_Pre_Pago = False Then

                                Dim X9 As Integer
                                Dim DTHProcessado As String
                                X9 = 1
                                DTHProcessado = CDate2(Now()) & Space(1) & CHora2(Now())
                                Do While ArrayFiado(X9).Codigo <> ""
                                    If ComCLS.ImprimeComprovanteFiado(ComCLS.ConexaoDados, "CAIXA", ComCLS.arqConfig, ArrayFiado(X9).Codigo, ComCLS.ConfigUsuarioNome, ArrayFiado(X9).Preco, ArrayFiado(X9).Loja, DTHProcessado, ArrayFiado(X9).Saldo) = True Then
                                        FrmNullo()
                                        X9 = X9 + 1
                                    Else
                                        FinallyPagamento = False
                                        Exit Function
                                    End If
                                    If ComCLS.UsandoECF = True And ComCLS.TextoCaixaECF <> "" AndAlso ECF_OK = True Then
                                        If UsarECF.ImprimeRelatorioGerencialECF(ComCLS.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "CONTA ASSINADA", ComCLS.ConfigEstado, ComCLS.comTempECF, ComCLS.Config_Perifericos_Serie_ECF, ComCLS.ConexaoDadosLocal, ComCLS.Config_Data_Movimento_ECF, ComCLS.CaixaNumero, ComCLS.ConfigLoja, ComCLS.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto) = False Then
                                            FinallyPagamento = False
                                            Exit Function
                                        End If
                                    End If
                                Loop
                            End If
                        End If
                    End If
                End If

                If ComCLS.Config_Conta_Imprimir_Recibo_Pagamento = True Then
                    imprimeComprovante()
                End If

                ' Commission is worked out for the sale key. A failure counts as a recording
                ' failure for the Finally block.
                If CalculoComissao(guidVendaGravarTexto, False) = True Then
                    FrmOkComissao = True
                Else
                    FalhouGravacao = True
                    Exit Function
                End If

DefinePagamento:
                ' The Crédito path joins here. The payment is recorded with the ECF and coupon
                ' flags, and the NFC-e key and flag.
                If PagamentoDefine(EncerrouECFOK, ImprimeuCupom, guidVendaGravarTexto, ModoBackGround, GuidNFCe, vendaNfCe:=GuidNFCe IsNot Nothing) = True Then
                    FrmOkCaixa = True
                Else
                    FalhouGravacao = True
                    Exit Function
                End If

                If ComCLS.FrmVenda <> "Crédito" Then

                    Dim ECFNum As String
                    Dim ECFSerial As String
                    ' ECF serial and number are recorded only when an ECF is in use and still
                    ' working; in emergency mode both are empty.
                    If ComCLS.UsandoECF = True Then
                        If ECF_OK = True Then
                            ECFSerial = ComCLS.Config_Perifericos_Serie_ECF
                            ECFNum = ComCLS.Config_Perifericos_Numero_ECF
                        Else
                            ECFSerial = ""
                            ECFNum = ""
                        End If
                    Else
                        ECFSerial = ""
                        ECFNum = ""
                    End If

                    Dim dtsPendura As DataSet
                    dtsPendura = New DataSet
                    ' TOP 1 returns at most the latest CPF row for the table. It is appended after
                    ' a "|" when a CPF is already held; for example, "A" and a row with "B" give
                    ' "A|B".
                    dtsPendura = ComCLS.RetornaDataSet(ComCLS.ConexaoDados, "SELECT TOP 1 * FROM [Divide Cupom CPF CNPJ] WHERE [Mesa] = " & ComCLS.C_numCampo(arzNumero, False) & " ORDER BY [Inteiro] DESC", False)

                    Dim V As Integer
                    For V = 0 To dtsPendura.Tables(0).Rows.Count - 1

                        If IsDBNull(dtsPendura.Tables(0).Rows(V).Item("CPF ou CNPJ")) = False Then
                            If ClienteEcfNfe.CPF = "" Then
                                ClienteEcfNfe.CPF = dtsPendura.Tables(0).Rows(V).Item("CPF ou CNPJ")
                            Else
                                ClienteEcfNfe.CPF = ClienteEcfNfe.CPF + ("|" & dtsPendura.Tables(0).Rows(V).Item("CPF ou CNPJ"))
                            End If
                        End If
                    Next

                    Try
                        dtsPendura.Dispose()

                    Catch ex As Exception

                    End Try

                    If ComCLS.FrmVenda = "Entrega" Then

                        If ComCLS.QueryExecuteBD(ComCLS.ConexaoDados, "DELETE FROM [Entrega Ultimo Pedido] WHERE [Código Cliente] = " & ComCLS.C_numCampo(ModuloClienteCodigo, False) & " AND [Loja Cliente] = " & ComCLS.C_numCampo(ModuloClienteLoja, False), False) = False Then
                            FinallyPagamento = True
                            Exit Function
                        End If
                    End If

                    Dim Dividido As Boolean
                    Dim Count As String
                    ' A bill counts as divided only with two or more [Divide Cupom] rows. Count is
                    ' a String, so 0 is stored as "0".
                    If ComCLS.ProcuraCampoBD1("Dividido", ComCLS.ConexaoDados, "SELECT COUNT([Mesa]) as [Dividido] FROM [Divide Cupom] WHERE [Mesa] = " & ComCLS.C_numCampo(arzNumero, False), False) = False Then
                        FinallyPagamento = False
                        Exit Function
                    Else
                        If C_dblCampo(ComCLS.Retorno1) <= 1 Then
                            Dividido = False
                            Count = 0
                        Else
                            Dividido = True
                            Count = ComCLS.Retorno1
                        End If
                    End If

                    ' The product record is keyed by the NFe sale key for NFe. Any other sale uses
                    ' GuidNFCe, which is Nothing outside NFC-e.
                    If ComCLS.ProdutoInsertVendido(ComCLS.ConexaoDadosLocal, arzNumero, ComCLS.CupomPgto, ComCLS.FrmVenda, ComCLS.ConfigUsuarioNome, ComCLS.ConfigLoja, ComCLS.ConfigDataCaixa, ComCLS.CaixaNumero, txtCortesia.Text, txtDinheiro.Text, txtCheque.Text, txtCartao.Text, txtTicket.Text, txtContraVale.Text, txtAssinada.Text, arzCOOUsado, ValorComplementoConsumo, ComCLS.ConfigPeriodo, ClienteEcfNfe.CPF, ECFSerial, ECFNum, NumeroNFD, clFldCodigo, Dividido, Count, ComCLS.NumeroBNF, ComCLS.SerieBNF, ComCLS.SubserieBNF, ComCLS.Config_Data_Movimento_ECF, False, If(ComCLS.FrmVenda = "NFe", GuidVenda(TipoNfeEntrega), GuidNFCe), CodigoClienteDestinatario, CodigoFornecedorDestinatario, CodigoLojaCliente, valorDesconto:=C_decCampo(txtDesconto.Text), valorSubTotal:=C_decCampo(txtSubtotal.Text), valorAcrescimoServico:=C_decCampo(txtServico.Text), VendaNFCe:=GuidNFCe IsNot Nothing) = True Then
                        FrmOkProduto = True
                    Else
                        FalhouGravacao = True
                        Exit Function
                    End If

                    If C_dblCampo(txtDesconto.Text) <> 0 Then
                        If ComCLS.DescontoInsert(ComCLS.ConexaoDadosLocal, ComCLS.ConexaoDados, txtDesconto.Text, txtTotal.Text, Nullo, ComCLS.ConfigPeriodo, arzNumero, Nullo, ComCLS.ConfigLoja, ComCLS.ConfigDataCaixa, ComCLS.CaixaNumero, False, ComCLS.FrmVenda, False) = True Then
                            FrmOkDesconto = True
                        Else
                            FalhouGravacao = True
                            Exit Function
                        End If
                    End If

                    If ReadConfig("Live", "Sim", "0", ComCLS.arqConfig) = "1" Then
                        If ComCLS.TableLiveInsert(ComCLS.ConexaoDados, ComCLS.CupomPgto, ComCLS.ConfigNomeRede(True), False, False, ComCLS.ConfigDataCaixa, ComCLS.CaixaNumero, ComCLS.ConfigLoja, False, ComCLS.ConfigCxUnificado) = True Then
                            FrmOkLive = True
                        Else
                            FalhouGravacao = True
                            Exit Function
                        End If
                    End If

                    If C_dblCampo(txtDesconto.Text) <> 0 Then
                        If ComCLS.Config_Geral_Galetos = True Then
                            ' In Galetos mode a discount is also recorded as loyalty, with total
                            ' plus discount as the gross value.
                            If ComCLS.FidelidadeInsert(ComCLS.ConexaoDadosLocal, ComCLS.ConexaoDados, Now(), ComCLS.ConfigDataCaixa, ComCLS.ConfigLoja, FormataPreco(C_dblCampo(txtTotal.Text) + C_dblCampo(txtDesconto.Text)), txtDesconto.Text, ComCLS.CupomPgto, ComCLS.CaixaNumero, True, guidVendaGravarTexto) = True Then
                                FrmOkFidelidade = True
                            Else
                                FalhouGravacao = True
                                Exit Function
                            End If
                        End If
                    End If


                    ' The voucher is recorded only when the change was not paid out in cash above,
                    ' since a withdrawal sets ValorCV to 0.
                    If TrocoEmRepique = False And C_dblCampo(ValorCV) <> 0 Then
                        If ComCLS.ContraValeInsert(ComCLS.ConexaoDadosLocal, Now(), ComCLS.ConfigUsuarioNome, ValorCV, ComCLS.ConfigPeriodo, ComCLS.ConfigDataCaixa, ComCLS.ConfigLoja, ComCLS.FrmVenda, ComCLS.CupomPgto, ComCLS.CaixaNumero, False) = True Then
                            FrmOkContravale = True
                        Else
                            FalhouGravacao = True
                            Exit Function
                        End If
                    End If

                    If ComCLS.FrmVenda = "Cartão" Then
                        If ComCLS.Config_Cartao_Bloquear_Apos_Venda = True Or ComCLS.Config_Cartao_Cadastro_Portaria = True Or ComCLS.Config_Cartao_Necessario_Gerar_Cartoes = True Then
                            If ComCLS.CartaoPagoInsert(ComCLS.ConexaoDados, arzNumero, ComCLS.CaixaNumero, ComCLS.CupomPgto, ComCLS.ConfigDataCaixa, ComCLS.ConfigLoja, ComCLS.ConfigPeriodo, guidVendaGravarTexto) = True Then
                                FrmOkCartao = True
                            Else
                                FalhouGravacao = True
                                Exit Function
                            End If
                        End If
                    End If

                    'fidelidade
                    If ComFDLE.clOkFidelidade = True Then
                        ' Points earned are Pontos times the quantity not yet used for points. For
                        ' example, 2 items worth 5 points with 1 already used give 5. The balance
                        ' is changed only when points were used or earned.
                        If ComCLS.CampoOptional(ComCLS.ConexaoDados, "SELECT SUM([Pontos] * ([Quantidade] - [Abateu Ponto])) as [Pontos] FROM [Movimentação] WHERE [Mesa] = " & ComCLS.C_numCampo(arzNumero, False), False, True, "Pontos") = False Then
                            FalhouGravacao = True
                            Exit Function
                        End If
                        Dim PontosGanhos As String
                        FrmNullo()
                        PontosGanhos = ComCLS.Retorno1
                        If C_dblCampo(clFldUsado) <> 0 Or C_dblCampo(PontosGanhos) <> 0 Then
                            If ComFDLE.AlteraPt(clFldCodigo, PontosGanhos, clFldUsado, Now(), ComCLS.ConfigLoja) = False Then
                                FalhouGravacao = True
                                Exit Function
                            End If
                        End If

                    End If

                    'Inserting Cliente

                    If ComCLS.PontoColocaCliente(ComCLS.ConexaoDadosLocal, ComCLS.ConexaoDados, ComCLS.CupomPgto, ComCLS.CaixaNumero, ComCLS.ConfigDataCaixa, ComCLS.ConfigLoja, True, True, ComCLS.ServidorDados, False) = True Then
                        FrmOkCliente = True
                    Else
                        FalhouGravacao = True
                        Exit Function
                    End If

                    If ComCLS.FrmVenda = "Mesa" Or ComCLS.FrmVenda = "Cartão" Then
                        If ComCLS.GiroMesaInsert(ComCLS.ConexaoDadosLocal, ComCLS.ConfigLoja, ComCLS.ConfigDataCaixa, ComCLS.ConfigPeriodo, ComCLS.CaixaNumero, arzNumero, ComCLS.CupomPgto, CalculaTotalPago(), False, True, guidVendaGravarTexto) = True Then
                            FrmOkGiro = True
                        Else
                            FalhouGravacao = True
                            Exit Function
                        End If
                    End If

                    ' Free passes are printed for the table and then for each grouped table. After
                    ' a failure, answering Yes stops any further passes and goes on; answering No
                    ' ends the call.
                    If ComCLS.FrmVenda = "Cartão" And ComCLS.Config_Cartao_Imprimi_Free_Pass = True Then
                        Dim Vagrupada As Integer
                        Vagrupada = 0
                        If ComCLS.PassImprimeFREE(ComCLS.ConexaoDados, "CAIXA", ComCLS.arqConfig, arzNumero, ComCLS.Config_Perifericos_Modelo_ECF, ComCLS.TerminalNumero) = True Then
                            If ComCLS.UsandoECF = True And ComCLS.TextoCaixaECF <> "" AndAlso ECF_OK = True Then
                                If UsarECF.ImprimeRelatorioGerencialECF(ComCLS.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "GERAL", ComCLS.ConfigEstado, ComCLS.comTempECF, ComCLS.Config_Perifericos_Serie_ECF, ComCLS.ConexaoDadosLocal, ComCLS.Config_Data_Movimento_ECF, ComCLS.CaixaNumero, ComCLS.ConfigLoja, ComCLS.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto) = False Then
                                    If MsgBox("Ocorreu um erro ao imprimir o free pass no ECF, deseja prosseguir mesmo assim ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") <> MsgBoxResult.Yes Then
                                        FinallyPagamento = False
                                        Exit Function
                                    End If
                                    GoTo FimFreePass
                                End If
                            End If
                        Else
                            If MsgBox("Ocorreu um erro ao imprimir o free pass, deseja prosseguir mesmo assim ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") <> MsgBoxResult.Yes Then
                                FinallyPagamento = False
                                Exit Function
                            End If
                            GoTo FimFreePass
                        End If


                        Dim dtsMesasAgrupad As DataSet
                        dtsMesasAgrupad = New DataSet
                        dtsMesasAgrupad = ComCLS.RetornaDataSet(ComCLS.ConexaoDados, "Execute Vendas_Seleciona_Mesa_Agrupada " & ComCLS.C_numCampo(arzNumero, False), False)
                        For Vagrupada = 0 To dtsMesasAgrupad.Tables(0).Rows.Count - 1
                            If IsDBNull(dtsMesasAgrupad.Tables(0).Rows(Vagrupada).Item("Mesa Agrupada")) = False Then
                                If ComCLS.PassImprimeFREE(ComCLS.ConexaoDados, "CAIXA", ComCLS.arqConfig, dtsMesasAgrupad.Tables(0).Rows(Vagrupada).Item("Mesa Agrupada"), ComCLS.Config_Perifericos_Modelo_ECF, ComCLS.TerminalNumero) = True Then
                                    If ComCLS.UsandoECF = True And ComCLS.TextoCaixaECF <> "" AndAlso ECF_OK = True Then
                                        If UsarECF.ImprimeRelatorioGerencialECF(ComCLS.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "GERAL", ComCLS.ConfigEstado, ComCLS.comTempECF, ComCLS.Config_Perifericos_Serie_ECF, ComCLS.ConexaoDadosLocal, ComCLS.Config_Data_Movimento_ECF, ComCLS.CaixaNumero, ComCLS.ConfigLoja, ComCLS.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto) = False Then
                                            If MsgBox("Ocorreu um erro ao imprimir o free pass no ECF, deseja prosseguir mesmo assim ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then
                                                Exit For
                                            End If
                                            FinallyPagamento = False
                                            Exit Function
                                        End If
                                    End If
                                Else
                                    If MsgBox("Ocorreu um erro ao imprimir o free pass, deseja prosseguir mesmo assim ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then
                                        Exit For
                                    End If
                                    FinallyPagamento = False
                                    Exit Function
                                End If
                            End If
                        Next Vagrupada
                        If Not dtsMesasAgrupad Is Nothing Then
                            dtsMesasAgrupad.Dispose()
                        End If

                    End If
FimFreePass:

                    If ComCLS.FrmVenda = "Entrega" Then
                        If ComCLS.Config_Entrega_Central_de_Entrega_Habilitado = True And ComCLS.Config_Entrega_Central_de_Entrega_Central = False Then
                            If ComCLS.PedidoRecediboCEInsert(ComCLS.ConexaoDados, ComCLS.CupomPgto, False, guidVendaGravarTexto) = False Then
                                FinallyPagamento = False
                                Exit Function
                            End If
                        End If

                    End If

                    ' The order is removed last; CartaoDeleta decides how card data is handled in
                    ' that removal.
                    If ComCLS.RecebimentoPedidoDelete(ComCLS.ConexaoDados, arzNumero, CartaoDeleta, ComCLS.CupomPgto, False) = False Then
                        FinallyPagamento = False
                        Exit Function
                    End If

                End If

                PedidoRecebidoOk = True
                If ComCLS.FrmVenda = "NFe" Then nfeFinalizouPagamento = True
                ' Only this point returns True. The display update that follows swallows any
                ' error, and the form is then allowed to close.
                FinallyPagamento = True

                Try
                    If ComCLS.Config_Perifericos_Display_Torre <> "" Then
                        PreparaDisplay2()
                    End If
                Catch ex As Exception

                End Try

                Timer1.Enabled = False

                AllowClose = True
                Me.Close()
            Catch ex As Exception
                ' An unexpected error shows its message and returns the value held at that point.
                MsgBox(ex.Message)
            Finally
                If FalhouGravacao = True Then
                    ComCLS.CupomDuplicadoPrevine(ComCLS.ConexaoDadosLocal, ComCLS.ConexaoDados, ComCLS.CupomPgto, ComCLS.CaixaNumero, ComCLS.ConfigDataCaixa, ComCLS.ConfigLoja, "ERRO NO RECEBIMENTO", FrmOkCliente, ClienteEcfNfe.CPF, arzNumero, NumeroNFD, True, guidVendaGravarTexto)
                End If

                ' Runs on every exit, success included. A finalised counter order is reopened
                ' before the cancellation and again after it with True. Whether the counter
                ' account is cancelled depends on what CampoOptional finds in [Contas Fechadas]
                ' for the table at this point.
                If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Then
                    If passouF3 = True Then
                        Pdv.Pdv.DesencerrarPedido(ComCLS.ConexaoDados, arzNumero, ComCLS.TerminalNumero, False)
                    End If

                    Dim W As Integer
                    W = 0
                    ' With Option Strict Off the current time is stored as text. The cancellation
                    ' and every reprint share one timestamp.
                    Dim DataSubQuery As String = Now()
                    If FrmBalcao = True Then
                        If ComCLS.CampoOptional(ComCLS.ConexaoDados, "SELECT [Nº Cupom] FROM [Contas Fechadas] WHERE [Mesa] = " & ComCLS.C_numCampo(arzNumero, False), False, False, "Nº Cupom") = True Then

                            If erroencerra = False Then
                                ComCLS.NumeroCancelaConta(ComCLS.ConexaoDadosLocal, ComCLS.ConexaoDados, arzNumero, "ERRO NO RECEBIMENTO DA CONTA", ComCLS.ConfigUsuarioNome, ComCLS.ConfigLoja, DataSubQuery, ComCLS.ConfigDataCaixa, False, ComCLS.CaixaNumero, ComCLS.FrmVenda, True)
                            Else
                                ComCLS.NumeroCancelaConta(ComCLS.ConexaoDadosLocal, ComCLS.ConexaoDados, arzNumero, "ERRO NO ECF: VERIFIQUE PAPEL; CABO; ENERGIA.", ComCLS.ConfigUsuarioNome, ComCLS.ConfigLoja, DataSubQuery, ComCLS.ConfigDataCaixa, False, ComCLS.CaixaNumero, ComCLS.FrmVenda, True)
                            End If

                            Dim dtsFrmBalcao As DataSet
                            dtsFrmBalcao = New DataSet
                            ' Each distinct order group still open on the table is reprinted as
                            ' cancelled. The reason given depends on whether the ECF failed.
                            dtsFrmBalcao = ComCLS.RetornaDataSet(ComCLS.ConexaoDados, "SELECT DISTINCT([Contador Inteiros]) FROM [Movimentação] WHERE [Mesa] = " & ComCLS.C_numCampo(arzNumero, False) & " AND [Encerrado] = 0", False)

                            For W = 0 To dtsFrmBalcao.Tables(0).Rows.Count - 1
                                If erroencerra = False Then
                                    ComCLS.CancelamentoPedidoImprime(ComCLS.ConexaoDados, "CAIXA", ComCLS.arqConfig, arzNumero, dtsFrmBalcao.Tables(0).Rows(W).Item("Contador Inteiros"), ComCLS.ConfigUsuarioNome, DataSubQuery, ComCLS.FrmVenda, "ERRO NO RECEBIMENTO DA CONTA", 0, False, False, ComCLS.CupomPgto, ComCLS.NomeTelaBalcao, ComCLS.TerminalNumero, False, Licenca_Terminal_Lancamento, False)
                                Else
                                    ComCLS.CancelamentoPedidoImprime(ComCLS.ConexaoDados, "CAIXA", ComCLS.arqConfig, arzNumero, dtsFrmBalcao.Tables(0).Rows(W).Item("Contador Inteiros"), ComCLS.ConfigUsuarioNome, DataSubQuery, ComCLS.FrmVenda, "ERRO NO ECF", 0, False, False, ComCLS.CupomPgto, ComCLS.NomeTelaBalcao, ComCLS.TerminalNumero, False, Licenca_Terminal_Lancamento, False)
                                End If

                            Next W
                            If passouF3 = True Then
                                Pdv.Pdv.DesencerrarPedido(ComCLS.ConexaoDados, arzNumero, ComCLS.TerminalNumero, True)
                            End If
                        End If

                    End If
                End If
                FrmDesbloqueia()

                EstouNoF2 = False
            End Try
        End If
    End Function

    ''' <summary>
    ''' The first chosen card's credit type (slot 1 of the older card array); empty when no card was
    ''' chosen, as a cheque-only TEF payment has none.
    ''' </summary>
    Private Function CreditoPrimeiroCartao() As String
        ' Nothing and an empty list both give "". Callers compare the result to "CHEQUE", so an
        ' empty result takes the card path.
        If CartoesCredito Is Nothing OrElse CartoesCredito.Count = 0 Then Return ""
        Return CartoesCredito(0).Credito
    End Function
End Class
