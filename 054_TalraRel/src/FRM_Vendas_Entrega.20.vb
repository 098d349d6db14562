' Finishes dispatching a delivery order. It records the courier's departure, totals the order's
' stored payments into shared ComCLS fields and works out the change. It then issues whichever
' fiscal document the mode and settings call for: NFCe, CFe, NFD, an ECF coupon, a queued G-ECF
' print or a BNF whose number the user types in. Control moves through numbered GoTo labels: 40
' rechecks the printer, 41 handles a failed coupon, 50 takes the BNF route, 9, 10 and 11 complete
' a printed coupon, 65 updates fiscal flags, 70 marks the order sent or received, and 30 is the
' successful return. Lookups share the ComCLS.Retorno1 to Retorno5 slots, so each value is read
' right after the call that filled it. The ComCLS.Entrega* totals and change fields are reset and
' recomputed here before any print step reads them.
Imports System.Data.SqlClient
Imports RenroNex
Imports System.Windows.Forms
Imports System.Web.Services.Protocols
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Util.Conversoes

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Finaliza a expedição do delivery
    ''' </summary>
    Public Function DeliveryExpede(Optional ByVal ModoBackGround As Boolean = False, Optional ByVal guidVendaGravar As String = Nothing) As Boolean

        ' Set before the Try so that the Finally block, which runs on every exit including early
        ' returns and caught exceptions, always lowers it again.
        keyF5Pressionado = True

        Dim NumeroCupomNaoFiscal As String
        Dim NumeroCupomFiscal As String

        ' Holds the COO first from the Seleciona_Pedido_Entrega result. It is later overwritten
        ' with the value read from the printer, which is what the coupon, TEF receipts and COO
        ' insert receive.
        Dim retornoCOO As String
        ' Filled only from the printer and only outside background mode; it is the number under
        ' which loyalty points are registered after a coupon.
        Dim retornoCCF As String

        ' Becomes True only when a non-G-ECF coupon's COO has been stored against the order, and
        ' then label 65 skips EntregaImpressoFiscalUpdate.
        Dim cupomFiscalJaEmitido As Boolean

        ' Table COO read from Movimentação when the order already has fiscal history. Internet
        ' delivery tests it to decide whether an NFCe is still needed, and it is Nothing, which
        ' counts as blank, when that read is skipped.
        Dim cooConta As String

        ' Both flags are set only after a successful ECF contra-vale and are then handed to
        ' GravaBancoGECF.
        Dim trocoDinheiro As Boolean
        Dim RecebimentoRecebido As Boolean
        Dim pagouPelaFidelidade As Boolean
        Dim conta
        Dim sqlEntregaPagamento As String
        Dim dtsqlVerificaCarto As String
        Dim dtsqlEntregaPagamento As DataSet

        Dim CPFCliente As String
        Dim ecfSeguranca As String
        ' Local copies of the payment totals, held as text. Each becomes "0" when the shared
        ' ComCLS total is zero and the total otherwise; these copies go to the ECF, G-ECF, BNF and
        ' scheduled-delivery calls.
        Dim EntregaDINHEIRO, EntregaTICKET, EntregaCHEQUE, _
            EntregaCARTAO, EntregaCONTRAVALE, EntregaASSINADA, EntregaCORTESIA As String
        Dim guidVendaCupom As Guid
        Dim guidComboGECF As Guid

        ' Passed to GravarCupomCancelado when an open coupon is found after a failure, and set
        ' back to False if the user chooses emergency mode.
        Dim cupomAberto As Boolean = False

        Dim cCupom_Fim_DataValue As DateTime

        ' Today's date without time, compared only with a fixed cutoff in the RS customer-ID rule
        ' further down.
        cCupom_Fim_DataValue = DateValue(FuncoesDados.CDate2(Now))

        Dim ClienteNumeroCPF2 As Boolean
        ' Whether the RS rule demands a customer ID for this sale; passed to
        ' TelaProcuraClienteECFNFD and checked after it returns.
        ClienteNumeroCPF2 = False

        ' Decides whether a G-ECF printer gets the sale queued through GravaBancoGECF; it starts
        ' False and is set only on the G-ECF branch.
        Dim expedite_G_ECF As Boolean
        expedite_G_ECF = False

        ' SelecionaAtendenteDigitado runs before any validation, so it runs even when the checks
        ' below reject the order.
        SelecionaAtendenteDigitado()

        ' Receives the PB state message so it can be tested for emptiness before it is appended to
        ' the footer.
        Dim msgBnFormat As String = ""

        Try
            ' Cleared in the Finally block on every exit path, together with keyF5Pressionado.
            ProcessandoCupom = True

            ' Stops when ValidaEmAberto reports nothing open for table itemNumero. Nothing has
            ' been written yet, so returning here leaves the order untouched.
            If Not FuncoesDados.ComCLS.ValidaEmAberto(Configuracoes.Config.ConexaoDados, itemNumero) Then
                MsgBox("O pedido não tem nenhum produto !", 48, Configuracoes.Config.paf_nome)
                Return False
            End If

            ' A True result means the delivery central is still changing the order, so dispatch
            ' stops before the courier departure is recorded.
            If ChecaCentralDelivery() Then
                MsgBox("Aguarde atualização no pedido feita pela central !" & vbNewLine &
                       "Caso ainda não tenha atualizado o pedido, verifique Pedido Captura.", 48, Configuracoes.Config.paf_nome)
                Return False
            End If

            ' Courier departure is handled only for orders not picked up at the counter; those
            ' need a filled courier label.
            If Not itemRetiradaBalcao Then
                ' Departure time is captured once, as text, at the start, so the recorded time is
                ' when dispatch began and not when the slower fiscal steps end.
                Dim timeSaiu As String = Now

                Dim marcarEntregouCodigo As Boolean

                ' Decides whether the departure and central calls mark the courier as having left.
                ' In dispatch mode (Recebimento False) this is always the case. In receiving mode
                ' it happens only while itemEntregadorSaiu is still False, so a courier already
                ' marked out is not marked again.
                marcarEntregouCodigo = False
                'Entregador Digitado?
                If lblExibicao.Text = "" Then
                    MsgBox("Entregador nao cadastrado !", 48, Configuracoes.Config.paf_nome)
                    Return False
                End If

                If Recebimento = False Then
                    marcarEntregouCodigo = True
                Else
                    'Marcado como já devolvido?
                    If itemEntregadorSaiu = False Then
                        marcarEntregouCodigo = True
                    Else
                        'Ir a tela "Confirma Senha" para troca do entregador
                        'Caso não confirme, interromper a saida.
                        marcarEntregouCodigo = False
                    End If
                End If

                ' A stored courier code in txtEntregador.Tag that differs from the typed one means
                ' the courier is being swapped. The swap needs either access through
                ' acessoConfirma for that right or a password on TelaPassword. Declining clears
                ' the input and leaves through Exit Function, which returns False because no
                ' return value was set.
                If C_dblCampo(txtEntregador.Tag) <> 0 Then
                    If C_dblCampo(txtInputDado.Text) <> C_dblCampo(txtEntregador.Tag) Then
                        'Agora passa pelo controle de acesso pela funçao acessoConfirma.
                        If Not ComCLS.acessoConfirma("CANCELAMENTO SAIDA ENTREGADOR",
                                                     Configuracoes.Config.ConfigUsuarioCodigo,
                                                     VazioTxt,
                                                     0,
                                                     0,
                                                     0,
                                                     1,
                                                     False) Then

                            MsgBox("Entre com a senha para a troca do entregador !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)

                            If Not TelaPassword(False, "CANCELAMENTO SAIDA ENTREGADOR", "Visualizar", True) Then
                                LimpaeFoco(txtInputDado, False)
                                Exit Function
                            End If

                        End If

                    End If
                End If

                ' Records departure for order txtPedido.Tag with the typed courier code and the
                ' time taken above. A failure ends the method with False before any payment or
                ' fiscal work.
                If Not ComCLS.EntregaRealizaSaida(Configuracoes.Config.ConexaoDados, txtPedido.Tag, txtInputDado.Text, marcarEntregouCodigo, "0", timeSaiu, False) Then
                    Exit Function
                End If

                '' -- // Central de entregas ->
                If Configuracoes.Config.Config_Entrega_Central_de_Entrega_Habilitado And Not Configuracoes.Config.Config_Entrega_Central_de_Entrega_Central _
                    Then
                    ' Only a store that has the delivery central enabled but is not the central
                    ' itself reports to it, and only when the courier is being marked out.
                    ' OperacaoCEInsert and then StatusCapturaCE must both succeed, or the method
                    ' ends with False after the departure above has already been written.
                    If marcarEntregouCodigo Then
                        If Not ComCLS.OperacaoCEInsert(Configuracoes.Config.ConexaoDados, txtPedido.Tag, ConfigLoja, True, False, False, False, False, False, False, False, False) Then
                            Exit Function
                        End If

                        If Not StatusCapturaCE(False) Then
                            Exit Function
                        End If

                    End If
                End If
                '' -- < Central de entregas

            End If

            Dim SQL As String

            ' Call to the Seleciona_Pedido_Entrega procedure with table number, customer code,
            ' store and order number, each passed through C_numCampo before being joined by
            ' commas.
            SQL = "Execute Seleciona_Pedido_Entrega "
            SQL = SQL & Converters.C_numCampo(itemNumero)
            SQL = SQL & "," & Converters.C_numCampo(txtCodigo.Text)
            SQL = SQL & "," & Converters.C_numCampo(ConfigLoja)
            SQL = SQL & "," & Converters.C_numCampo(txtPedido.Tag)

            ' The shared totals are built with += in the payment loop, so they must be zeroed
            ' first; otherwise amounts left from a previously dispatched order would add into this
            ' one. Repique and already-asked flags are reset too, and CartaoArrayDeletaPos is
            ' called alongside.
            FuncoesDados.ComCLS.EntregaDINHEIRO = 0
            FuncoesDados.ComCLS.EntregaCHEQUE = 0
            FuncoesDados.ComCLS.EntregaCARTAO = 0
            FuncoesDados.ComCLS.EntregaTICKET = 0
            FuncoesDados.ComCLS.EntregaCONTRAVALE = 0
            FuncoesDados.ComCLS.EntregaASSINADA = 0
            FuncoesDados.ComCLS.EntregaCORTESIA = 0
            FuncoesDados.ComCLS.EntregaTrocoDINHEIRO = 0
            FuncoesDados.ComCLS.EntregaTrocoTICKET = 0
            FuncoesDados.ComCLS.EntregaREPIQUE = False
            FuncoesDados.ComCLS.EntregaPERGUNTO = False
            FuncoesDados.CartaoArrayDeletaPos()

            'Troco 02/07
            If ModoBackGround Then
                ' Background mode never reads the payment rows: the whole order total in txtTotal
                ' counts as cash. The change test below then finds tendered equal to total and
                ' leaves no change.
                FuncoesDados.ComCLS.EntregaDINHEIRO = txtTotal.Text
            End If


            ' Reads five named columns from the procedure. Retorno1 is COO, Retorno2 the Nº NFD
            ' value kept in conta, Retorno4 the repique flag and Retorno5 the already-asked flag.
            ' The empty names that follow are blank field slots. A failed call ends the dispatch.
            If FuncoesDados.ComCLS.CampoOptional(Configuracoes.Config.ConexaoDados, SQL, False, True, "COO", "Nº NFD", "Horario Previsto", "Repique Entrega", "Ja Perguntou", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then
                Return False
            Else
                retornoCOO = FuncoesDados.ComCLS.Retorno1
                conta = FuncoesDados.ComCLS.Retorno2
                FuncoesDados.ComCLS.EntregaREPIQUE = CBool2(FuncoesDados.ComCLS.Retorno4)
                FuncoesDados.ComCLS.EntregaPERGUNTO = CBool2(FuncoesDados.ComCLS.Retorno5)
            End If

            'Tratamento de Parcelamento
            Dim EntregaPagNome As String
            ' Snapshot of the stored COO taken before retornoCOO is replaced by printer reads.
            ' After label 20 this snapshot decides whether the order already has a coupon.
            NumeroCupomFiscal = retornoCOO

            'numero de registros
            dtsqlEntregaPagamento = New DataSet

            'zerando variavel de array
            Dim ContadorPag As Integer
            ContadorPag = 0

            ''Buscando codigo relacionado ao cartao
            sqlEntregaPagamento = " SELECT DISTINCT p.*, c.[Tipo Cartão] FROM [Entrega Pagamento] p " &
                                  " LEFT JOIN [Cartões Crédito] c " &
                                  " " & vbTab & "ON p.Codigo = 3 AND c.[Nome Cartão] = RTRIM(REPLACE(p.[Forma de Pagamento], '(SINAL)', ''))" &
                                  "        AND c.loja = " & Converters.C_numCampo(ConfigLoja) &
                                  " WHERE [Nº Pedido] = " & Converters.C_numCampo(txtPedido.Tag) &
                                  " ORDER BY [Ordenador]"

            ' Loads the order's payment rows in Ordenador order. The card table is joined only for
            ' rows with Codigo 3, matching the card name after (SINAL) is removed and the name
            ' trimmed, and only for this store, so Tipo Cartão is null for every other row. A
            ' failed query ends the dispatch.
            If ComCLS.RetornaConsulta(dtsqlEntregaPagamento, Configuracoes.Config.ConexaoDados, sqlEntregaPagamento, False, True) = False Then
                Return False
            Else
                'LAÇO AQUI
                If ModoBackGround = False Then
                    ' A row with a null payment name, value or code adds to no total. Each kept
                    ' row is copied into the 1-based EntregaPagamento array at its row index plus
                    ' one; skipped rows still use up an index, so that array can have gaps.
                    For ContadorPag = 0 To dtsqlEntregaPagamento.Tables(0).Rows.Count - 1

                        If Not IsDBNull(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Forma de Pagamento")) And
                             Not IsDBNull(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Valor")) And
                             Not IsDBNull(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Codigo")) Then

                            EntregaPagamento(ContadorPag + 1).Pagamento = dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Forma de Pagamento")
                            EntregaPagamento(ContadorPag + 1).Valor = dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Valor")
                            EntregaPagamento(ContadorPag + 1).Codigo = dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Codigo")

                            EntregaPagNome = IIf(IsDBNull(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Forma de Pagamento")), "", dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Forma de Pagamento"))

                            ' Normalises the name for matching: upper-cased first, then (SINAL)
                            ' removed and the text trimmed, so "Card X (sinal) " becomes "CARD X".
                            ' The card name stored below uses this normalised form.
                            EntregaPagNome = EntregaPagNome.ToUpper.Replace("(SINAL)", "").Trim

                            'Devido a Bug antiga do C++ que não gravava o nome direito.
                            Select Case CInt(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Codigo"))
                                Case 1 'Dinheiro
                                    If EntregaPagNome = "DINHEIRO" Then
                                        FuncoesDados.ComCLS.EntregaDINHEIRO += FuncoesDados.C_dblCampo(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Valor"))
                                    ElseIf EntregaPagNome = "CHEQUE" Then
                                        FuncoesDados.ComCLS.EntregaCHEQUE += FuncoesDados.C_dblCampo(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Valor"))
                                    ElseIf EntregaPagNome = "CONTRA-VALE" Then
                                        FuncoesDados.ComCLS.EntregaCONTRAVALE += FuncoesDados.C_dblCampo(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Valor"))
                                    ElseIf EntregaPagNome = "ASSINADA" Then
                                        FuncoesDados.ComCLS.EntregaASSINADA += FuncoesDados.C_dblCampo(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Valor"))
                                    ElseIf EntregaPagNome = "CORTESIA" Then
                                        FuncoesDados.ComCLS.EntregaCORTESIA += FuncoesDados.C_dblCampo(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Valor"))
                                    Else
                                        FuncoesDados.ComCLS.EntregaDINHEIRO += FuncoesDados.C_dblCampo(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Valor"))
                                    End If

                                ' Every code 2 row adds to the ticket total whatever its name
                                ' says.
                                Case 2 'Ticket
                                    FuncoesDados.ComCLS.EntregaTICKET += FuncoesDados.C_dblCampo(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Valor"))

                                Case 3 'Boleto // Cartao
                                    Dim objCartaoCredito As New ClassesMisterChefNet.CartaoCredito
                                    ' A card row adds to the card total and also becomes a
                                    ' CartaoCredito entry holding the normalised name, the joined
                                    ' card type when present and the row value.
                                    FuncoesDados.ComCLS.EntregaCARTAO += FuncoesDados.C_dblCampo(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Valor"))

                                    objCartaoCredito.CartaoNome = EntregaPagNome

                                    If Not IsDBNull(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Tipo Cartão")) Then
                                        objCartaoCredito.Credito = dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Tipo Cartão")
                                    End If
                                    objCartaoCredito.CartaoValor = FuncoesDados.C_dblCampo(dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Valor"))

                                    ' Deposit detection depends on the mode. The two delivery
                                    ' modes look for SINAL anywhere in the raw payment name; any
                                    ' other mode treats a non-empty COOSinal column as a deposit.
                                    If Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.DELIVERY_INTERNET Or
                                        Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.DELIVERY_TELEMARKETING Then
                                        objCartaoCredito.Sinal = dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("Forma de Pagamento").ToString.ToUpper.Contains("SINAL")
                                    Else
                                        objCartaoCredito.Sinal = dtsqlEntregaPagamento.Tables(0).Rows(ContadorPag).Item("COOSinal").ToString.Length > 0
                                    End If
                                    ' The card list is created on first use and then only appended
                                    ' to, so entries already in CartoesCredito when this method
                                    ' starts stay in it.
                                    If CartoesCredito Is Nothing Then
                                        CartoesCredito = New List(Of ClassesMisterChefNet.CartaoCredito)
                                    End If
                                    CartoesCredito.Add(objCartaoCredito)


                            End Select

                        End If

                    Next
                Else
                    ' In background mode the delivery fee field is set to 0,00. That field later
                    ' feeds the discount fraction, the NFD, the BNF amounts and descontoTotal.
                    txtTaxaEntrega.Text = "0,00"
                End If

            End If

            'Fecha Conexao
            If ComCLS.ZeraConsulta(dtsqlEntregaPagamento) = False Then
                Return False
            End If

            Dim TotalSeraPauga As String
            ' Sum of every tendered amount. It is declared as String, so the Double sum is turned
            ' into text and then read back through C_dblCampo for the comparisons.
            TotalSeraPauga = FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaDINHEIRO) +
                             FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaCHEQUE) +
                             FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaCARTAO) +
                             FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaTICKET) +
                             FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaCONTRAVALE) +
                             FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaASSINADA) +
                             FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaCORTESIA)

            ' No change when the amount tendered does not exceed the total. Otherwise the whole
            ' excess is cash change if any cash was tendered, and ticket change if not. For a
            ' total of 42,50 paid with 50,00 in cash, EntregaTrocoDINHEIRO is 7,50; the same
            ' excess paid only in tickets gives EntregaTrocoTICKET 7,50. Mixed cash and ticket
            ' payments put all the change in cash.
            If FuncoesDados.C_dblCampo(TotalSeraPauga) <= FuncoesDados.C_dblCampo(txtTotal.Text) Then
                'Se o total pago deu menor que o valor a ser pago, zera o troco
                FuncoesDados.ComCLS.EntregaTrocoDINHEIRO = 0
                FuncoesDados.ComCLS.EntregaTrocoTICKET = 0
            ElseIf FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaDINHEIRO) > 0 Then
                'Se o pagamento é em dinheiro
                FuncoesDados.ComCLS.EntregaTrocoDINHEIRO = FuncoesDados.C_dblCampo(TotalSeraPauga) - FuncoesDados.C_dblCampo(txtTotal.Text)
                FuncoesDados.ComCLS.EntregaTrocoTICKET = 0
            Else
                'Se o pagamento é em CONTRAVALE/TICKET
                FuncoesDados.ComCLS.EntregaTrocoDINHEIRO = 0
                FuncoesDados.ComCLS.EntregaTrocoTICKET = FuncoesDados.C_dblCampo(TotalSeraPauga) - FuncoesDados.C_dblCampo(txtTotal.Text)
            End If
            'FIM Tratamento de Parcelamento

            If FuncoesDados.ComCLS.ProcuraCampoBD1("Ordem Nota Fiscal", Configuracoes.Config.ConexaoDados, "SELECT [Ordem Nota Fiscal] FROM [Contas Fechadas] WHERE [Mesa] = " & Converters.C_numCampo(itemNumero), False, True) = False Then
                Return False
            End If

            ' When all three are blank the order has no fiscal history yet and this block is
            ' skipped. Otherwise the table COO is read into cooConta and NumeroCupomNaoFiscal, and
            ' the delivery-mode and print-at-dispatch decisions below depend on them.
            If Trim(retornoCOO) = "" And Trim(conta) = "" And Trim(FuncoesDados.ComCLS.Retorno1) = "" Then
                'Não possui REPIQUE e nem é um Delivery Recentemente Expedido

            Else
                'É REPIQUE ou um Delivery Recentemente Expedido
                'Checar para ver se é ECF

                dtsqlVerificaCarto = "SELECT COO FROM [Movimentação] WHERE Mesa = " & Converters.C_numCampo(itemNumero)
                ' The result of this read is not checked. A failure leaves whatever Retorno1
                ' already held, which is then copied into both variables.
                FuncoesDados.ComCLS.CampoOptional(Configuracoes.Config.ConexaoDados, dtsqlVerificaCarto, False, False, "COO", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
                cooConta = FuncoesDados.ComCLS.Retorno1
                NumeroCupomNaoFiscal = FuncoesDados.ComCLS.Retorno1

                'Provvisoriamente Para imprimir no ECF
                If (Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.RESTAURANTE And Not Configuracoes.Config.Config_Entrega_Imprimir_Cupom_Expedicao Or
                   (Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.DELIVERY_INTERNET Or Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.DELIVERY_TELEMARKETING)) AndAlso Configuracoes.Config.Config_Entrega_Imprimir_Conferencia_ExpedicaoPedido Then

                    If ModoBackGround = False Then
                        If ImprimeConferenciaContaCliente() = False Then
                            Return False
                        End If
                    End If

                    If Configuracoes.Config.Config_Entrega_Imprimir_Troco_Caixa Then
                        ' Prints the change slip at the cashier. Any text that call leaves in
                        ' TextoCaixaECF is then sent to the cashier printer or, when
                        ' ImprimirRelatoriosNaImpressoraCaixa is off, to the ECF as an
                        ' Informativos report.
                        If Not ComCLS.TrocoEntregaImprime(Configuracoes.Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", txtTelefone.Text, ComCLS.CupomEntrega, ComCLS.EntregaTrocoDINHEIRO, ComCLS.RetiradaBalcaoTelaEntrega, ComCLS.EntregaTrocoTICKET, ComCLS.EntregaDINHEIRO, ComCLS.EntregaCHEQUE, ComCLS.EntregaCARTAO, ComCLS.EntregaTICKET, ComCLS.EntregaCONTRAVALE, ComCLS.EntregaASSINADA, ComCLS.EntregaCORTESIA) Then
                            Return False
                        End If

                        'excreva Trocodinheiro
                        If Trim(FuncoesDados.ComCLS.TextoCaixaECF) <> "" Then

                            If ComCLS.ImprimirRelatoriosNaImpressoraCaixa Then
                                ComCLS.RelatorioGerencialImprime(Configuracoes.Config.ConexaoDados, FuncoesDados.ComCLS.TextoCaixaECF, "C:\ms\misterchefnet\misterchefnet.ini")
                            Else
                                If UsarECF.ImprimeRelatorioGerencialECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF,
                                                                       FuncoesDados.ComCLS.TextoCaixaECF,
                                                                       "Informativos",
                                                                       Configuracoes.Config.ConfigEstado,
                                                                       FuncoesDados.ComCLS.comTempECF,
                                                                       Configuracoes.Config.Config_Perifericos_Serie_ECF,
                                                                       Configuracoes.Config.ConexaoDadosLocal,
                                                                       Configuracoes.Config.Config_Data_Movimento_ECF,
                                                                       Configuracoes.Config.CaixaNumero,
                                                                       ConfigLoja,
                                                                       Configuracoes.Config.Config_Perifericos_Numero_ECF,
                                                                       True,
                                                                       ComCLS.Verifica_GECF_Remoto,
                                                                       True,
                                                                       "") = False Then


                                    ' If the ECF report fails and BNF is available, the user may
                                    ' switch to emergency mode: ECF_OK is cleared and the rest of
                                    ' this block is skipped through label 15. Refusing stops the
                                    ' dispatch. Without BNF the user may still continue past the
                                    ' error. A successful report sets ECF_OK.
                                    If TemBNF() Then
                                        If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", 36, "ECF") = MsgBoxResult.Yes Then
                                            ECF_OK = False
                                            GoTo 15
                                        Else
                                            Return False
                                        End If
                                    Else
                                        If MsgBox("Ocorreu um erro ao imprimir o comprovante de crédito no ECF, deseja prosseguir mesmo assim ?", 36, "ECF") = MsgBoxResult.No Then
                                            Return False
                                        End If
                                    End If
                                Else
                                    ECF_OK = True
                                End If

                            End If
15:
                        End If
                    End If
                End If

                ' Jumps to label 70, which skips all fiscal issuing, unless three things hold.
                ' First, the coupon is printed at dispatch or scheduled delivery is enabled and
                ' licensed. Second, the courier has not left yet. Third, either the mode is
                ' neither delivery mode or the table has no COO.
                If Not ((Configuracoes.Config.Config_Entrega_Imprimir_Cupom_Expedicao Or (Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada)) And
                        Not itemEntregadorSaiu And
                        (Not (Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.DELIVERY_INTERNET) And Not (Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.DELIVERY_TELEMARKETING) Or String.IsNullOrWhiteSpace(cooConta))) Then
                    GoTo 70
                End If

            End If

            ' Courier-copy block. It runs when printing at dispatch or licensed scheduled delivery
            ' applies and the courier copy is not turned off. It prints conference and change
            ' slips, then updates the account through AtualizaCOOCERConta using the current ECF_OK
            ' and BNF availability.
            If (Configuracoes.Config.Config_Entrega_Imprimir_Cupom_Expedicao Or (Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada)) And Not Configuracoes.Config.Config_Entrega_Nao_Imprimir_Cupom_Entregador Then

                If Configuracoes.Config.Config_Entrega_Imprimir_Conferencia_ExpedicaoPedido Then
                    If ModoBackGround = False Then
                        If ImprimeConferenciaContaCliente() = False Then
                            Return False
                        End If
                    End If

                    If Configuracoes.Config.Config_Entrega_Imprimir_Troco_Caixa Then
                        If Not ComCLS.TrocoEntregaImprime(Configuracoes.Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", txtTelefone.Text, ComCLS.CupomEntrega, ComCLS.EntregaTrocoDINHEIRO, ComCLS.RetiradaBalcaoTelaEntrega, ComCLS.EntregaTrocoTICKET, ComCLS.EntregaDINHEIRO, ComCLS.EntregaCHEQUE, ComCLS.EntregaCARTAO, ComCLS.EntregaTICKET, ComCLS.EntregaCONTRAVALE, ComCLS.EntregaASSINADA, ComCLS.EntregaCORTESIA) Then
                            Return False
                        End If
                    End If
                End If

                ' ECF_OK at this point is whatever an earlier report left, or its value from
                ' before this call when no report ran here.
                If Not UsarECF.AtualizaCOOCERConta(Configuracoes.Config.ConexaoDados, itemNumero, "C:\ms\misterchefnet\misterchefnet.ini", Configuracoes.Config.ConfigEstado, ECF_OK, TemBNF()) Then
                    Return False
                End If

                ' A contra-vale is printed only when no ECF is used, for a non-repique order paid
                ' partly by ticket with ticket change due. Its text is then sent to the ECF as a
                ' Contra-Vale report; on failure the user decides whether to continue, with No as
                ' the default button.
                If Not ComCLS.UsandoECF And Not (FuncoesDados.C_dblCampo(ComCLS.EntregaTrocoTICKET) = 0) And Not ComCLS.EntregaREPIQUE And FuncoesDados.CDbl2(ComCLS.EntregaTICKET) > 0 Then

                    If Not ComCLS.ContraValeImprime(Configuracoes.Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", Configuracoes.Config.ConfigUsuarioNome, txtPedido.Tag, ComCLS.EntregaTrocoTICKET, Configuracoes.Config.Config_Perifericos_Modelo_ECF) Then
                        Return False
                    End If

                    If Trim(FuncoesDados.ComCLS.TextoCaixaECF) <> "" Then
                        If Not UsarECF.ImprimeRelatorioGerencialECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF,
                                                                    FuncoesDados.ComCLS.TextoCaixaECF,
                                                                    "Contra-Vale",
                                                                    Configuracoes.Config.ConfigEstado,
                                                                    FuncoesDados.ComCLS.comTempECF,
                                                                    Configuracoes.Config.Config_Perifericos_Serie_ECF,
                                                                    Configuracoes.Config.ConexaoDadosLocal,
                                                                    Configuracoes.Config.Config_Data_Movimento_ECF,
                                                                    Configuracoes.Config.CaixaNumero,
                                                                    ConfigLoja,
                                                                    Configuracoes.Config.Config_Perifericos_Numero_ECF,
                                                                    True,
                                                                    ComCLS.Verifica_GECF_Remoto,
                                                                    True,
                                                                    "") Then
                            If MsgBox("Erro ao imprimir  Contra-Vale no ECF, deseja continuar mesmo assim ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                                Return False
                            End If
                        End If
                    End If
                End If
            End If

            ' Copies loyalty, CPF-on-coupon and CPF choices from the form into the shared
            ' ClienteEcfNfe before any document is issued. The same copy is made again before the
            ' ECF coupon and before receiving.
            ClienteEcfNfe.PontosFidelidade = chkFidelidadeWeb.Checked
            ClienteEcfNfe.CpfNoCupomFiscal = chkCpfNoCupomFiscal.Checked
            ClienteEcfNfe.CPF = txtCPF.Text
            ' Internet delivery issues an NFCe when the coupon is printed at dispatch or the table
            ' has no COO, using the GuidNfe stored on the movement or an empty text when there is
            ' none. With m_GerarBNF set it goes to the BNF route instead. When neither applies it
            ' goes straight to label 65 and never reaches the ECF code.
            If Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.DELIVERY_INTERNET Then

                If Configuracoes.Config.Config_Entrega_Imprimir_Cupom_Expedicao Or String.IsNullOrWhiteSpace(cooConta) Then

                    If Not m_GerarBNF Then
                        Dim SQL2, GuidNfe2
                        SQL2 = "SELECT TOP 1 CAST(GuidNfe AS VARCHAR(100)) AS GuidNfe FROM [Movimentação] WHERE Mesa = " & Converters.C_numCampo(itemNumero)

                        GuidNfe2 = ""
                        'Se for delivery, buscar o guidNfe 
                        If FuncoesDados.ComCLS.ProcuraCampoBD1("GuidNfe", Configuracoes.Config.ConexaoDados, SQL2, False, True) Then
                            If FuncoesDados.ComCLS.Retorno1 <> "" Then
                                GuidNfe2 = FuncoesDados.ComCLS.Retorno1
                            End If
                        End If
                        ' The change slip is printed again here only when change printing is on
                        ' without the conference option, the INI key Reimprime Troco (default 1)
                        ' reads true, and the order is not a scheduled delivery with an
                        ' appointment time.
                        If Configuracoes.Config.Config_Entrega_Imprimir_Troco_Caixa And Not Configuracoes.Config.Config_Entrega_Imprimir_Conferencia_ExpedicaoPedido AndAlso CBool2(ComCLS.CampoRetornoINI("Entregas", "Reimprime Troco", "1", "C:\ms\misterchefnet\misterchefnet.ini")) AndAlso Not (Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada And Not (objEP.DataHoraAgendamento = "")) Then
                            If Not ComCLS.TrocoEntregaImprime(Configuracoes.Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", txtTelefone.Text, ComCLS.CupomEntrega, ComCLS.EntregaTrocoDINHEIRO, ComCLS.RetiradaBalcaoTelaEntrega, ComCLS.EntregaTrocoTICKET, ComCLS.EntregaDINHEIRO, ComCLS.EntregaCHEQUE, ComCLS.EntregaCARTAO, ComCLS.EntregaTICKET, ComCLS.EntregaCONTRAVALE, ComCLS.EntregaASSINADA, ComCLS.EntregaCORTESIA) Then
                                Return False
                            End If
                        End If

                        ' If the NFCe fails, a departure recorded earlier is undone with
                        ' CancelaSaidaEntregador, except for counter pickups where none was
                        ' recorded, and the dispatch returns False.
                        If Not EmitirNFCe(GuidNfe2, guidVendaGravar.ToString) Then
                            If Not itemRetiradaBalcao Then
                                ComCLS.CancelaSaidaEntregador(Configuracoes.Config.ConexaoDados, txtPedido.Tag)
                            End If
                            Return False
                        End If
                    Else
                        GoTo 50
                    End If
                End If
                GoTo 65

            ElseIf Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.DELIVERY_TELEMARKETING Then

                ' Telemarketing follows the same pattern but issues a CFe and tests
                ' NumeroCupomNaoFiscal. That holds the same table COO as cooConta and is Nothing,
                ' treated as blank, when the fiscal-history block was skipped.
                If Configuracoes.Config.Config_Entrega_Imprimir_Cupom_Expedicao Or String.IsNullOrWhiteSpace(NumeroCupomNaoFiscal) Then

                    If Not m_GerarBNF Then
                        If Configuracoes.Config.Config_Entrega_Imprimir_Troco_Caixa And Not Configuracoes.Config.Config_Entrega_Imprimir_Conferencia_ExpedicaoPedido AndAlso CBool2(ComCLS.CampoRetornoINI("Entregas", "Reimprime Troco", "1", "C:\ms\misterchefnet\misterchefnet.ini")) AndAlso Not (Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada And Not (objEP.DataHoraAgendamento = "")) Then
                            If Not ComCLS.TrocoEntregaImprime(Configuracoes.Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", txtTelefone.Text, ComCLS.CupomEntrega, ComCLS.EntregaTrocoDINHEIRO, ComCLS.RetiradaBalcaoTelaEntrega, ComCLS.EntregaTrocoTICKET, ComCLS.EntregaDINHEIRO, ComCLS.EntregaCHEQUE, ComCLS.EntregaCARTAO, ComCLS.EntregaTICKET, ComCLS.EntregaCONTRAVALE, ComCLS.EntregaASSINADA, ComCLS.EntregaCORTESIA) Then
                                Return False
                            End If
                        End If

                        If Not EmitirCFe(guidVendaGravar.ToString) Then
                            If Not itemRetiradaBalcao Then
                                ComCLS.CancelaSaidaEntregador(Configuracoes.Config.ConexaoDados, txtPedido.Tag)
                            End If
                            Return False
                        End If
                    Else
                        GoTo 50
                    End If
                End If
                GoTo 65
            Else
                'Provvisoriamente Para imprimir no ECF
                If ComCLS.UsandoECF = False Then
                    ''Não usando ECF emite RUDFTO ALTERNATIVO
                    Dim strNumeroNFD, descontoVenda As String
                    descontoVenda = Me.txtDesconto.Text
                    If (FuncoesDados.C_dblCampo(descontoVenda) <> 0) Then
                        ' Turns the money discount into a fraction of subtotal plus delivery fee.
                        ' Discount 5, subtotal 40 and fee 10 give 5 / 50 = 0,1. A zero discount
                        ' keeps the original text.
                        descontoVenda = CStr(FuncoesDados.C_dblCampo(Me.txtDesconto.Text) / FuncoesDados.C_dblCampo(CStr(FuncoesDados.C_dblCampo(Me.txtSubtotal.Text) + FuncoesDados.C_dblCampo(Me.txtTaxaEntrega.Text))))
                    End If

                    Dim JaEmitido As Boolean
                    JaEmitido = False

                    ' A nonzero Nº NFD on the order's movement means an NFD already exists. That
                    ' suppresses the customer prompt and the NFD emission, but the flow still goes
                    ' on to label 65. A failed lookup stops the dispatch.
                    If ComCLS.ProcuraCampoBD1("Nº NFD", Configuracoes.Config.ConexaoDados, "SELECT [Nº NFD] FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Converters.C_numCampo(txtPedido.Tag), False, True) Then
                        If FuncoesDados.C_dblCampo(ComCLS.Retorno1) <> 0 Then
                            JaEmitido = True
                        End If
                    Else
                        MontaMsgBox("Erro ao localizar Nº NFD do Pedido !", 2, Configuracoes.Config.paf_nome)
                        Return False
                    End If

                    ' Asks for the customer only when none is loaded and no NFD exists yet;
                    ' cancelling the screen stops the dispatch.
                    If ClienteEcfNfe.Nome = "" And Not JaEmitido Then
                        'Mostrar Procurar Cliente
                        If TelaProcuraClienteECFNFD(False, False, False, "", txtCPF.Text, txtCNPJ.Text, True) = False Then
                            Return False
                        End If
                    End If

                    ' A new NFD number is drawn only while nfe_Emite is False; otherwise
                    ' strNumeroNFD is still Nothing when it is passed to EmiteImpressoNFD2.
                    If Not ComCLS.nfe_Emite Then
                        If Not ComCLS.GeraNumeroNFD(Configuracoes.Config.ConexaoDados, False) Then
                            Return False
                        End If
                        strNumeroNFD = ComCLS.Retorno1
                    End If

                    ' When the sale form is Entrega, a fresh GuidVenda is created and
                    ' TipoNfeEntrega is set to 1 before the NFD is issued.
                    If ComCLS.FrmVenda = "Entrega" Then
                        GuidVenda = New GUIDVenda()
                        TipoNfeEntrega = 1
                    End If


                    Dim SQLNfe As String
                    Dim GuidNfe As String
                    SQLNfe = "SELECT TOP 1 CAST(GuidNfe AS VARCHAR(100)) AS GuidNfe FROM [Movimentação] WHERE Mesa = " & Converters.C_numCampo(itemNumero)
                    'Se for delivery, buscar o guidNfe 
                    If FuncoesDados.ComCLS.ProcuraCampoBD1("GuidNfe", Configuracoes.Config.ConexaoDados, SQLNfe, False, True) Then
                        If FuncoesDados.ComCLS.Retorno1 <> "" Then
                            GuidNfe = FuncoesDados.ComCLS.Retorno1
                        End If
                    End If

                    'Gera NFD para Pre-Account 10/10/07
                    If JaEmitido = False Then
                        ' The NFD receives the number drawn above, the discount fraction, the
                        ' product query from QueryProdutoNFD, the fee, total plus discount as
                        ' gross amount, the customer data from ClienteEcfNfe, every payment total,
                        ' GuidNfe and the sale GUID text. Any failure returns False.
                        If Not ComCLS.EmiteImpressoNFD2(strNumeroNFD, txtCodigo.Text, ConfigLoja, descontoVenda, itemNumero, Configuracoes.Config.ConexaoDados,
                                                        "NFD", "C:\ms\misterchefnet\misterchefnet.ini", Configuracoes.Config.TerminalNumero, QueryProdutoNFD(itemNumero, True, False, False), txtTaxaEntrega.Text,
                                                        ConfigLoja, False, False, FuncoesDados.C_dblCampo(txtTotal.Text) + FuncoesDados.C_dblCampo(txtDesconto.Text),
                                                        ClienteEcfNfe.Nome, ClienteEcfNfe.CPF,
                                                        ClienteEcfNfe.Endereco, ClienteEcfNfe.Bairro,
                                                        ClienteEcfNfe.CEP, ClienteEcfNfe.Cidade,
                                                        ClienteEcfNfe.Telefone, ClienteEcfNfe.Estado,
                                                        ClienteEcfNfe.Inscricao, 1, ComCLS.EntregaCORTESIA, ComCLS.FrmVenda,
                                                        Configuracoes.Config.ConexaoDadosLocal, Configuracoes.Config.CaixaNumero, ComCLS.comTempECF, ComCLS.EntregaDINHEIRO,
                                                        ComCLS.EntregaCHEQUE, ComCLS.EntregaCARTAO, ComCLS.EntregaTICKET, ComCLS.EntregaCONTRAVALE,
                                                        ComCLS.EntregaASSINADA, "N", False, ClienteEcfNfe.TipoPessoa, ClienteEcfNfe.Numero,
                                                        ClienteEcfNfe.Complemento, ClienteEcfNfe.DDD, ComCLS.nfe_Emite, ClienteEcfNfe.Email, "", 0, "", "", 0, 0, 0, 0, GuidNfe, 0, guidVendaGravar.ToString, Nothing) Then
                            Return False
                        End If

                    End If

                    GoTo 65
                End If
            End If

            ' From here the ECF coupon is prepared. Zero totals become the text 0 in the local
            ' copies and the others are copied unchanged, so for a cheque total of 0 and a cash
            ' total of 42,5, EntregaCHEQUE is "0" and EntregaDINHEIRO is "42,5".
            If FuncoesDados.C_dblCampo(ComCLS.EntregaDINHEIRO) = 0 Then
                EntregaDINHEIRO = 0
            Else
                EntregaDINHEIRO = FuncoesDados.ComCLS.EntregaDINHEIRO
            End If
            If FuncoesDados.C_dblCampo(ComCLS.EntregaCHEQUE) = 0 Then
                EntregaCHEQUE = 0
            Else
                EntregaCHEQUE = FuncoesDados.ComCLS.EntregaCHEQUE
            End If
            If FuncoesDados.C_dblCampo(ComCLS.EntregaCARTAO) = 0 Then
                EntregaCARTAO = 0
            Else
                EntregaCARTAO = FuncoesDados.ComCLS.EntregaCARTAO
            End If
            If FuncoesDados.C_dblCampo(ComCLS.EntregaTICKET) = 0 Then
                EntregaTICKET = 0
            Else
                EntregaTICKET = FuncoesDados.ComCLS.EntregaTICKET
            End If
            If FuncoesDados.C_dblCampo(ComCLS.EntregaCONTRAVALE) = 0 Then
                EntregaCONTRAVALE = 0
            Else
                EntregaCONTRAVALE = FuncoesDados.ComCLS.EntregaCONTRAVALE
            End If
            If FuncoesDados.C_dblCampo(ComCLS.EntregaASSINADA) = 0 Then
                EntregaASSINADA = 0
            Else
                EntregaASSINADA = FuncoesDados.ComCLS.EntregaASSINADA
            End If
            If FuncoesDados.C_dblCampo(ComCLS.EntregaCORTESIA) = 0 Then
                EntregaCORTESIA = 0
            Else
                EntregaCORTESIA = FuncoesDados.ComCLS.EntregaCORTESIA
            End If

            ' With comTempECF set, the footer starts with the MD5 of ECF.SEG taken from
            ' configuration. An empty value is fatal: the form is closed and the dispatch returns
            ' False.
            If FuncoesDados.ComCLS.comTempECF = True Then

                'VERIFICA MD5 do ECF.SEG
                Dim MD5SEG As String
                MD5SEG = Configuracoes.Config.paf_md5ArqTexto
                If Trim(MD5SEG) = "" Then
                    MessageBox.Show(Me, "O MD5 do arquivo ECF.SEG não foi encontrado. Favor verificar.", Configuracoes.Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                    Return False
                End If

                'MD-5:
                ecfSeguranca = "<n>MD-5:" & MD5SEG.Trim & IIf(Configuracoes.Config.ConfigEstado = "DF", """NL""", "") & "</n>" & vbNewLine

                'Caso seja ECF LOGGER é necessário trocar aspas (") por (\") 
                If Configuracoes.Config.Config_Perifericos_Modelo_ECF = "ELGIN LOGGER" Then
                    ' For one printer model, whether configured directly or found as the model in
                    ' the local G-ECF table, double quotes in the footer are escaped with a
                    ' backslash. This also changes the quoted suffix added for DF.
                    ecfSeguranca = ecfSeguranca.Replace("""", "\""")
                ElseIf Configuracoes.Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                    Dim modeloGECF As String
                    modeloGECF = String.Empty
                    If ComCLS.ProcuraCampoBD1("Modelo ECF", Configuracoes.Config.ConexaoDadosLocal, "SELECT TOP 1 [Modelo ECF] FROM [G-ECF Configurações]", False, True) Then
                        modeloGECF = ComCLS.Retorno1
                    End If

                    If modeloGECF = "ELGIN LOGGER" Then
                        ecfSeguranca = ecfSeguranca.Replace("""", "\""")
                    End If

                End If

                ' PB appends the state message built by UFExigenciaMsg with the customer's CPF,
                ' but only when that message is not empty. MG always appends its own message,
                ' built without a CPF.
                If Configuracoes.Config.ConfigEstado = "PB" Then

                    msgBnFormat = UsarECF.UFExigenciaMsg("PARAÍBA LEGAL",
                                                       Configuracoes.Config.Config_Perifericos_Modelo_ECF,
                                                       txtCPF.Text)

                    If msgBnFormat <> "" Then
                        ecfSeguranca = ecfSeguranca & msgBnFormat
                    End If

                ElseIf Configuracoes.Config.ConfigEstado = "MG" Then
                    ecfSeguranca = ecfSeguranca & UsarECF.UFExigenciaMsg("MINAS LEGAL",
                                                                         Configuracoes.Config.Config_Perifericos_Modelo_ECF, "")

                End If

                ' Outside the two delivery modes, the footer gets a line break if it lacks one and
                ' then a line with the LeiDaDilma tag; the delivery modes only get a line break.
                If Not (Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.DELIVERY_INTERNET) And Not (Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.DELIVERY_TELEMARKETING) Then
                    If Not ecfSeguranca.EndsWith(vbNewLine) Then
                        ecfSeguranca &= vbNewLine
                    End If
                    ecfSeguranca &= "<LeiDaDilma>" & vbNewLine
                Else
                    ecfSeguranca &= vbNewLine
                End If

            End If


            'MONTA O CODIGODE BARRAS
            Dim CodigoEcf As String
            CodigoEcf = "SEM EMISSÃO DE CONFERENCIA DE MESA"
            Dim dtSqlEcfVerifica As String
            dtSqlEcfVerifica = " SELECT TOP 1 [Conferencia_Conta_ECF_CER_COO] FROM [Movimentação] WHERE [Mesa] = " & Converters.C_numCampo(itemNumero)
            ' When the movement has a conference value and the state is SC or comTempECF is set,
            ' the footer line is rebuilt from fixed slices of it: characters 1 to 3, 5 to 8 and 10
            ' to 15. A value shaped AAA-BBBB-CCCCCC gives ECF:AAA - Conf.Cta Clien - CER:BBBB -
            ' COO:CCCCCC. Otherwise the default text is used.
            If FuncoesDados.ComCLS.ProcuraCampoBD1("Conferencia_Conta_ECF_CER_COO", Configuracoes.Config.ConexaoDados, dtSqlEcfVerifica, False, True) = True Then
                If FuncoesDados.ComCLS.Retorno1 <> "" AndAlso (Configuracoes.Config.ConfigEstado = "SC" Or FuncoesDados.ComCLS.comTempECF = True) Then
                    CodigoEcf = "ECF:" & Mid(FuncoesDados.ComCLS.Retorno1, 1, 3) & " - Conf.Cta Clien - CER:" & Mid(FuncoesDados.ComCLS.Retorno1, 5, 4) & " - COO:" & Mid(FuncoesDados.ComCLS.Retorno1, 10, 6)
                End If
            End If

            'acrescentando o ecfSeguranca
            ecfSeguranca = ecfSeguranca & CodigoEcf & vbNewLine

            'MONTA CODIGO INTERNO PEDIDO
            If txtPedido.Tag <> "" And Not Configuracoes.Config.Config_Perifericos_NaoImprimir_Codigo_Interno_NoCupom Then
                ' Unless turned off in configuration, the footer shows the first 13 characters of
                ' the order number, with PAGO ONLINE added when VerificaEntregaPagamentoOnline
                ' reports the order as paid. When the order line is left out, PAGO ONLINE can
                ' still appear on its own.
                ecfSeguranca = ecfSeguranca & "<e>Pedido:" & Mid(txtPedido.Tag, 1, 13)
                Dim SQLPagamentoOnline As String
                SQLPagamentoOnline = "VerificaEntregaPagamentoOnline " & Converters.C_numCampo(txtPedido.Tag)
                If FuncoesDados.ComCLS.CampoOptional(Configuracoes.Config.ConexaoDados, SQLPagamentoOnline, False, False, "PagoOnline", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                    If Converters.CBool2(ComCLS.Retorno1) Then
                        ecfSeguranca = ecfSeguranca & " - PAGO ONLINE"
                    End If
                End If
                ecfSeguranca = ecfSeguranca & "</e>"
            Else
                Dim SQLPagamentoOnline As String
                SQLPagamentoOnline = "VerificaEntregaPagamentoOnline " & Converters.C_numCampo(txtPedido.Tag)
                If FuncoesDados.ComCLS.CampoOptional(Configuracoes.Config.ConexaoDados, SQLPagamentoOnline, False, False, "PagoOnline", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                    If (Converters.CBool2(ComCLS.Retorno1)) Then
                        ecfSeguranca = ecfSeguranca & "<e>PAGO ONLINE</e>"
                    End If
                End If
            End If

            'MONTA TELEFONE ENTREGA
            If ecfSeguranca <> "" Then
                ' The phone is cut to its first 11 characters.
                ecfSeguranca = ecfSeguranca & vbNewLine & "<e>Telefone:" & Mid(txtTelefone.Text, 1, 11) & "</e>"
            End If
            'MONTA ENTREGADOR
            If lblExibicao.Text <> "" Then
                ' The courier line, cut to 29 characters, is added only when a courier label is
                ' shown and comTempLegal is off.
                If ComCLS.comTempLegal = False Then
                    ecfSeguranca = ecfSeguranca & vbNewLine & "<n>Entregador:" & Mid(lblExibicao.Text, 1, 29) & "</n>"
                End If

            End If
            'MONTA CLIENTE
            If ecfSeguranca <> "" Then
                ' The customer name is cut to 32 characters. The address is built from street,
                ' number and complement and passed to FormatarMensagemRodapeEcf with 48 and 2
                ' before being wrapped in its tag. Street "Rua A", number "10" and complement "ap
                ' 2" become "Endereco:Rua A, 10 - ap 2" before formatting.
                ecfSeguranca = ecfSeguranca & vbNewLine & "<n>Cliente:" & Mid(txtNome.Text, 1, 32) & "</n>"
                'MONTA ENDERECO ENTREGA

                Dim EnderecoFormatado As String
                ecfSeguranca = ecfSeguranca & vbNewLine & "<n>"
                EnderecoFormatado = "Endereco:" & txtEndereco.Text

                If txtNumero.Text <> "" Then EnderecoFormatado = EnderecoFormatado & ", " & txtNumero.Text & " "
                If txtComplemento.Text <> "" Then EnderecoFormatado = EnderecoFormatado & "- " & txtComplemento.Text

                EnderecoFormatado = ComCLS.FormatarMensagemRodapeEcf(EnderecoFormatado, 48, 2)

                ecfSeguranca = ecfSeguranca & EnderecoFormatado

                ecfSeguranca = ecfSeguranca & "</n>"
            End If
            'MONTA o bairro
            If txtBairro.Text <> "" Then ecfSeguranca = ecfSeguranca & " - Bairro:" & txtBairro.Text
            'MONTA Obs Entrega
            If txtObs.Text <> "" Then ecfSeguranca = ecfSeguranca & " - Obs. Entr:" & txtObs.Text

            If ecfSeguranca <> "" Then
                ' Neighbourhood and delivery note were appended after the closing address tag.
                ' ExpandidoECF then rewrites the whole footer for the configured model, taking the
                ' INI file and two control characters.
                ecfSeguranca = ComCLS.ExpandidoECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, ecfSeguranca, Chr(148), Chr(8),
                                                   "C:\ms\misterchefnet\misterchefnet.ini", "")
            End If

            'ECF G-ECF gera exceção de tela... ENTÃO DÁ UMA DORMIDA 100 MILISEGUNDOS
            If Configuracoes.Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                ' Pauses briefly before the printer is queried; G-ECF models skip the pause.
                Sleep(100)
            End If

            ClienteEcfNfe.CPF = txtCPF.Text
            ClienteEcfNfe.PontosFidelidade = chkFidelidadeWeb.Checked
            ClienteEcfNfe.CpfNoCupomFiscal = chkCpfNoCupomFiscal.Checked
            ' CPF is preferred over CNPJ as the coupon ID. When both are blank, CPFCliente stays
            ' Nothing, which VB compares as equal to the empty string in the test below.
            If txtCPF.Text <> "" Then
                CPFCliente = txtCPF.Text
            ElseIf txtCNPJ.Text <> "" Then
                CPFCliente = txtCNPJ.Text
            End If

            If CPFCliente = "" Then
                ' RS rule for two printer families, matched by substring of the model name. Before
                ' a fixed cutoff date the ID is required only for totals of 200 or more, and after
                ' it for every sale. The customer screen opens either way, and the dispatch stops
                ' if an ID was required but none came back.
                If Configuracoes.Config.Config_Vendas_RS_Obriga_ID_Consumidor And (InStr(Configuracoes.Config.Config_Perifericos_Modelo_ECF, "DARUMA") > 0 Or InStr(Configuracoes.Config.Config_Perifericos_Modelo_ECF, "BEMATECH") > 0) Then

                    If cCupom_Fim_DataValue < DateValue("01/01/2013") Then

                        If Converters.C_dblCampo(Me.txtTotal.Text) >= 200 Then
                            ClienteNumeroCPF2 = True
                        Else
                            ClienteNumeroCPF2 = False
                        End If

                    Else

                        ClienteNumeroCPF2 = True

                    End If

                    TelaProcuraClienteECFNFD(False, ClienteNumeroCPF2, False, "", "", "", True)

                    CPFCliente = ClienteEcfNfe.CPF

                    If ClienteNumeroCPF2 And CPFCliente = "" Then

                        MontaMsgBox("Conforme legislação em vigor (RS), é obrigatório informar o CPF/CPNJ do cliente.", 2, Configuracoes.Config.paf_nome)
                        Return False

                    End If
                End If

            End If

            ' Reads the printer's COO and, outside background mode, its CCF, replacing the
            ' database values, with a 100 ms pause after each read. A failed read goes to label
            ' 41, the failed-coupon path.
            If UsarECF.ChecaCOOECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, False, False, True) = False Then
                GoTo 41
            Else
                Sleep(100)
                retornoCOO = UsarECF.RetornoTexto
            End If
            If ModoBackGround = False Then
                If UsarECF.ChecaCCFECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, False, False, True) = False Then
                    GoTo 41
                Else
                    Sleep(100)
                    retornoCCF = UsarECF.RetornoTexto
                End If
            End If


            ' Equality is left-associative here, so the test reads: serial empty and model not
            ' G-ECF. Only then does the printer-check screen run; every other setup goes straight
            ' to label 45.
            If Not (Configuracoes.Config.Config_Perifericos_Serie_ECF.Trim = "" And Configuracoes.Config.Config_Perifericos_Modelo_ECF = "G-ECF" = False) Then
                GoTo 45
            End If
40:
            ' Label 40 is also where the background failure prompts retry. The check repeats while
            ' TelaChecaECF returns True, the serial is still empty and the user agrees to try
            ' again.
            If TelaChecaECF(False, ModoBackGround) AndAlso
               Configuracoes.Config.Config_Perifericos_Serie_ECF.Trim = "" AndAlso
               MsgBox("Erro ao verificar o ECF, tentar novamente ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                GoTo 40
            End If
45:

            Dim dtsqlEnderecoEP As String
            dtsqlEnderecoEP = "0"

            ' For licensed scheduled delivery, objEP is cleared, given the order number and
            ' prepared with the local payment totals. dtsqlEnderecoEP starts as "0" and is later
            ' passed to EmiteCupomECF.
            If Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada Then

                dtsqlEnderecoEP = "0"

                objEP.clearMe()


                objEP.ArmazenaPedido = txtPedido.Tag

                objEP.PreparaImprimiFormasdePagamento_EP(EntregaDINHEIRO,
                                                    EntregaCHEQUE,
                                                    EntregaCARTAO,
                                                    EntregaTICKET,
                                                    EntregaCONTRAVALE,
                                                    EntregaASSINADA,
                                                    EntregaCORTESIA, dtsqlEnderecoEP)
            End If


            Dim descontoBRUTONFE As Decimal
            descontoBRUTONFE = 0

            'Desconto Total.
            Dim descontoTotal As Decimal
            ' descontoTotal starts from the delivery fee, not from a discount. Convert.ToDecimal
            ' reads the text in the current culture's number format, so the field must use that
            ' format.
            descontoTotal = Convert.ToDecimal(txtTaxaEntrega.Text)

            Dim EmiteDesconto As Boolean
            EmiteDesconto = False

            'Desconto Produtos.
            Dim descontoProdutos As Decimal
            descontoProdutos = 0

            Dim desconValor As Double
            desconValor = 0

            Dim txtSubTotalValor As Double = Convert.ToDecimal(txtServico.Text)

            'Obtem o Valor do Acrescimo das Frações.
            Dim acrescimoFracao As Double
            acrescimoFracao = 0

            'Obtem o Valor do DEsconto Dado na Fração.
            desconValor = Convert.ToDecimal(Me.txtDesconto.Text)

            'Possui acrescimo da Fração ou Preço Maior do Produto.
            If Me.ObtemAcrescimoProdutosFracoes(Converters.C_dblCampo(Me.txtTotal.Text), acrescimoFracao, descontoTotal, FuncoesDados.crtNumero(itemNumero), IIf(Not (ComCLS.CupomEntrega = ""), Converters.C_numCampo(ComCLS.CupomEntrega), 0)) Then

                'Quando tem Acrescimo só há Acrescimo.
                If desconValor > 0 Then
                    descontoProdutos = desconValor
                    EmiteDesconto = False
                Else
                    descontoProdutos = 0
                    EmiteDesconto = True
                End If

            Else

                'Obtem o Valor do DEsconto Dado na Fração.
                descontoProdutos = Convert.ToDecimal(Me.txtDesconto.Text)

                If descontoProdutos > 0 Then
                    EmiteDesconto = False
                Else
                    EmiteDesconto = True
                    descontoProdutos = -descontoProdutos
                End If

            End If

            ' parte do fidelidade

            Dim poepelaFidelidadeWeb As Boolean
            poepelaFidelidadeWeb = False

            ' A nonzero COO on the order's movement sets poepelaFidelidadeWeb. That flag later
            ' stops the G-ECF queueing, and after a failed coupon it sends the flow to label 70
            ' with no BNF. A failed lookup stops the dispatch.
            If ComCLS.ProcuraCampoBD1("COO", Configuracoes.Config.ConexaoDados, "SELECT [COO] FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Converters.C_numCampo(txtPedido.Tag), False, True) = False Then
                MontaMsgBox("Erro ao localizar COO do Pedido !", 2, Configuracoes.Config.paf_nome)
                Return False
            Else
                If FuncoesDados.C_dblCampo(ComCLS.Retorno1) <> 0 Then
                    poepelaFidelidadeWeb = True
                End If
            End If

            If Configuracoes.Config.Config_Entrega_Imprimir_Troco_Caixa Then
                ' Change slip before the coupon. TextoCaixaECF is cleared first so only text
                ' produced by this call gets printed. An existing order skips the slip when the
                ' INI key Reimprime Troco (default 1) is false.
                FuncoesDados.ComCLS.TextoCaixaECF = ""
                ' faz parte da impressão comparavel com o original
                If itemNovo Then
                Else
                    If Not CBool2(FuncoesDados.ComCLS.CampoRetornoINI("Entregas", "Reimprime Troco", "1", "C:\ms\misterchefnet\misterchefnet.ini")) Then
                        GoTo 20
                    End If
                End If


                If Configuracoes.Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                    Sleep(300)
                End If

                ' nao remover 31/01/2011 para não imprimir o contra vale no ECF (modo: troco) para delivery (G-ECF)
                If Not (Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada And Not (objEP.DataHoraAgendamento = "")) Then
                    If Not ComCLS.TrocoEntregaImprime(Configuracoes.Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", txtTelefone.Text, txtPedido.Tag, ComCLS.EntregaTrocoDINHEIRO, ComCLS.RetiradaBalcaoTelaEntrega, ComCLS.EntregaTrocoTICKET, ComCLS.EntregaDINHEIRO, ComCLS.EntregaCHEQUE, ComCLS.EntregaCARTAO, ComCLS.EntregaTICKET, ComCLS.EntregaCONTRAVALE, ComCLS.EntregaASSINADA, ComCLS.EntregaCORTESIA) Then
                        Return False
                    End If
                End If

                ' With G-ECF, a nonzero entry for this order in G-ECF Comandos means an earlier
                ' print is still queued. The method then leaves through Exit Function, returning
                ' False, rather than queueing the report a second time.
                If ComCLS.TextoCaixaECF <> "" And Trim(Configuracoes.Config.Config_Perifericos_Modelo_ECF) = "G-ECF" Then

                    If Not ComCLS.ProcuraCampoBD1("Nº Cupom", Configuracoes.Config.ConexaoDados,
                                                  "select [Nº Cupom] from [G-ECF Comandos] where [Nº Cupom] =  " & Converters.C_numCampo(txtPedido.Tag), False, True) Then
                        MontaMsgBox("Erro ao localizar o pedido [G-ECF Comandos] !", 2, Configuracoes.Config.paf_nome)
                        Exit Function
                    End If


                    If FuncoesDados.C_decCampo(ComCLS.Retorno1) <> 0 Then
                        MontaMsgBox("Pedido esta na fila de impressão... Aguarde final da impressão!", 2, Configuracoes.Config.paf_nome)
                        Exit Function
                    End If


                    If Not UsarECF.ImprimeRelatorioGerencialECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF,
                                                           ComCLS.TextoCaixaECF,
                                                           "Informativos",
                                                           Configuracoes.Config.ConfigEstado,
                                                           ComCLS.comTempECF,
                                                           Configuracoes.Config.Config_Perifericos_Serie_ECF,
                                                           Configuracoes.Config.ConexaoDadosLocal,
                                                           Configuracoes.Config.Config_Data_Movimento_ECF,
                                                           Configuracoes.Config.CaixaNumero,
                                                           ConfigLoja,
                                                           Configuracoes.Config.Config_Perifericos_Numero_ECF,
                                                           True,
                                                           ComCLS.Verifica_GECF_Remoto,
                                                           True,
                                                           "") Then
                        ' Same failure handling as before: with BNF the user may go to emergency
                        ' mode, which clears ECF_OK and skips to label 20; without BNF the user
                        ' chooses whether to continue.
                        If TemBNF() Then
                            If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", 36, "ECF") = MsgBoxResult.Yes Then
                                ECF_OK = False
                                GoTo 20
                            Else
                                Return False
                            End If
                        Else
                            If MsgBox("Ocorreu um erro ao imprimir o comprovante de crédito no ECF, deseja prosseguir mesmo assim ?", 36, "ECF") = MsgBoxResult.No Then
                                Return False
                            End If
                        End If
                    Else
                        ECF_OK = True

                    End If

                ElseIf FuncoesDados.ComCLS.TextoCaixaECF <> "" Then
                    ' Without G-ECF, the text goes to the cashier printer and is cleared only when
                    ' that print succeeds, or else to the ECF as a report. After a successful ECF
                    ' report the COO is read again so retornoCOO matches the printer, and a failed
                    ' read goes to label 41.
                    If ComCLS.ImprimirRelatoriosNaImpressoraCaixa Then
                        If ComCLS.RelatorioGerencialImprime(Configuracoes.Config.ConexaoDados, FuncoesDados.ComCLS.TextoCaixaECF, "C:\ms\misterchefnet\misterchefnet.ini") Then
                            ComCLS.TextoCaixaECF = ""
                        End If
                    Else
                        If Not UsarECF.ImprimeRelatorioGerencialECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF,
                                                                   FuncoesDados.ComCLS.TextoCaixaECF,
                                                                   "Informativos",
                                                                   Configuracoes.Config.ConfigEstado,
                                                                   FuncoesDados.ComCLS.comTempECF,
                                                                   Configuracoes.Config.Config_Perifericos_Serie_ECF,
                                                                   Configuracoes.Config.ConexaoDadosLocal,
                                                                   Configuracoes.Config.Config_Data_Movimento_ECF,
                                                                   Configuracoes.Config.CaixaNumero,
                                                                   ConfigLoja,
                                                                   Configuracoes.Config.Config_Perifericos_Numero_ECF,
                                                                   True,
                                                                   ComCLS.Verifica_GECF_Remoto,
                                                                   True,
                                                                   "") Then
                            If TemBNF() Then
                                If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", 36, "ECF") = MsgBoxResult.Yes Then
                                    ECF_OK = False
                                    GoTo 20
                                Else
                                    Return False
                                End If
                            Else
                                If MsgBox("Ocorreu um erro ao imprimir o comprovante de crédito no ECF, deseja prosseguir mesmo assim ?", 36, "ECF") = MsgBoxResult.No Then
                                    Return False
                                End If
                            End If
                        Else
                            ECF_OK = True
                            If UsarECF.ChecaCOOECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, False, False, True) = False Then
                                GoTo 41
                            Else
                                Sleep(100)
                                retornoCOO = UsarECF.RetornoTexto
                            End If
                        End If

                    End If

                End If
            End If
20:

            'emite cupon imprime venda 
            If Not (Configuracoes.Config.Config_Entrega_Imprimir_Cupom_Expedicao Or String.IsNullOrWhiteSpace(NumeroCupomFiscal)) Then
                GoTo 9
            End If

            If Not String.IsNullOrWhiteSpace(NumeroCupomFiscal) Then
                GoTo 10
            End If

            Dim percDesc As Decimal
            percDesc = 0

            ' Fraction surcharge for the sale GUID, passed to EmiteCupomECF as its percentage
            ' argument.
            percDesc = ComCLS.GetAcrescimoFracionado(guidVendaGravar)

            'PROTECAO PARA O ECF NAO IMPRIMIR CUPON DUAS VEZES  
            ComCLS.CupomAberto = False

            If Configuracoes.Config.Config_Fidelidade_FidelidadeWeb = True And ClienteEcfNfe.PontosFidelidade = True Then
                Dim dtsqldesc As Decimal
                ' Loyalty points are computed on subtotal minus discount and passed with the
                ' printer's CCF and the sale GUID. A subtotal of 60 with a discount of 10 earns
                ' points on 50. Guid.Parse requires guidVendaGravar to hold a valid GUID.
                dtsqldesc = CDbl(FormataPreco(Me.txtSubtotal.Text)) - CDbl(FormataPreco(Me.txtDesconto.Text))
                FidelidadeWeb.CalcularPontosGanhos(dtsqldesc)
                FidelidadeWeb.TrataPontoFidelidade(retornoCCF, Guid.Parse(guidVendaGravar), DateTime.Now)
            End If

            ' Without the CPF-on-coupon choice the ID is left off the coupon, even when the RS
            ' prompt above has just collected it; ClienteEcfNfe.CPF keeps its value.
            If ClienteEcfNfe.CpfNoCupomFiscal = False Then

                CPFCliente = ""

            End If

            Dim Endereco As String

            Endereco = ""
            ' Delivery address as one line, e.g. "Rua A, 10 - ap 2 - Bairro: Centro"; empty parts
            ' still leave their separators.
            Endereco = Me.txtEndereco.Text & ", " & Me.txtNumero.Text & " - " & Me.txtComplemento.Text & " - Bairro: " & Me.txtBairro.Text

            ' Issues the ECF coupon with the footer, discount settings, local payment totals, card
            ' list, sale GUID and fraction surcharge; retornoCOO and retornoCCF are passed along
            ' too. A failure falls through to label 41.
            If UsarECF.EmiteCupomECF(ComCLS.FrmVenda,
                                     Configuracoes.Config.Config_Perifericos_Modelo_ECF,
                                     ConfigLoja,
                                     CPFCliente,
                                     "Mesa",
                                     itemNumero,
                                     ecfSeguranca,
                                     FuncoesDados.FormataPreco(descontoProdutos),
                                     EmiteDesconto,
                                     EntregaDINHEIRO,
                                     EntregaCHEQUE,
                                     EntregaCARTAO,
                                     EntregaTICKET,
                                     EntregaCONTRAVALE,
                                     EntregaASSINADA,
                                     EntregaCORTESIA,
                                     Configuracoes.Config.ConfigEstado,
                                     Configuracoes.Config.Config_Perifericos_Serie_ECF,
                                     "997",
                                     Configuracoes.Config.Config_Perifericos_Checar_Venda_Bruta,
                                     Configuracoes.Config.Config_Perifericos_Imprimir_Conferencia_Produtos,
                                     Configuracoes.Config.Config_Vendas_Regime_Especial,
                                     Configuracoes.Config.ConfigServicoECF,
                                     Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior,
                                     Configuracoes.Config.TerminalNumero,
                                     txtNome.Text, Endereco, "", False, "",
                                     ComCLS.comTempECF,
                                     Configuracoes.Config.CaixaNumero,
                                     Configuracoes.Config.ConexaoDados,
                                     Configuracoes.Config.Config_Data_Movimento_ECF,
                                     Configuracoes.Config.Config_Perifericos_Numero_ECF,
                                     Configuracoes.Config.ConexaoDadosLocal,
                                     retornoCOO, retornoCCF,
                                     False, True, descontoBRUTONFE,
                                     dtsqlEnderecoEP,
                                     "0", FormataDecimal(Me.txtTotal.Text, 2),
                                     False, 0, descontoTotal, "", False,
                                     CartoesCredito, guidVendaGravar, percDesc, False, "Cartao") Then

                ECF_OK = True 'IMPRIMIU LIBERADO 03/02/2011

                ' An empty guidVendaGravar leaves guidVendaCupom as Guid.Empty when combos are
                ' recorded under the coupon's COO.
                If Not String.IsNullOrEmpty(guidVendaGravar) Then
                    guidVendaCupom = Guid.Parse(guidVendaGravar)
                End If

                GravarCombosVendidos(comboDesconto, "", "", retornoCOO, 0, guidVendaCupom)
                frmAlerta()

                'AQUI REMOVIDO NAO IMPRIME AUTO-ATENDIMENTO
                If Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper() = "OUTROS" Then
                    GoTo 10
                End If

                'buscando o DataTable com as formas de pagamento a serem impressas
                Dim strSql As String = String.Format("[PagamentoTefDll_Seleciona] {0} ", Util.Texto.banco(guidVendaGravar, 0, False))
                Dim dtPagamentoTefDll As DataTable = ComCLS.GetDataTable(Configuracoes.Config.ConexaoDados, strSql, True)
                If dtPagamentoTefDll.Rows.Count > 0 Then

                    'imprimindo o cupom
                    ImprimirComprovanteTefViaDll(dtPagamentoTefDll, retornoCOO, Configuracoes.Config.Config_Perifericos_Modelo_ECF, Nothing)

                    'dando a resposta do dialogo para a Tef
                    If Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper() = "AUTTAR" Then
                        Dim nseq As Integer = 1
                        For Each row As DataRow In dtPagamentoTefDll.Rows
                            ConfirmarTransacaoTefViaDll(True, nseq.ToString("00"), retornoCOO, FRM_Venda)
                            nseq += 1
                        Next
                    Else
                        '(a partir de 17/05/2013) delivery esta excluindo os comprovantes da gertec (AutoAtendimento)
                        ConfirmarTransacaoTefViaDll(True, "", retornoCOO, FRM_Venda)
                    End If
                End If
                GoTo 10
            End If

41:

            ' Label 41: the coupon or a printer read failed. An open coupon is recorded as
            ' cancelled with the current totals. The sale then gets a new GUID, written to the
            ' order's movement rows, so a later attempt is recorded under a different sale.
            If ComCLS.CupomAberto Then
                cupomAberto = True
                ComCLS.GravarCupomCancelado(retornoCOO, ClienteEcfNfe.Nome, cupomAberto,
                                            itemNumero, guidVendaGravar.ToString,
                                            EntregaDINHEIRO, EntregaCHEQUE, EntregaCARTAO,
                                            EntregaTICKET, EntregaCONTRAVALE, EntregaASSINADA, EntregaCORTESIA,
                                            "0", txtSubtotal.Text, txtDesconto.Text)

                'Trata um bug da venda não trocar no Banco quando acontece um MSGBOX
                _GuidVendaGravar = Guid.NewGuid()
                guidVendaGravar = _GuidVendaGravar.ToString()
                Dim sqlUpdate As String
                sqlUpdate = String.Format("UPDATE [Movimentação] SET [GuidVenda] = '{0}' WHERE [Mesa] = {1} AND [Nº Cupom Entrega] = {2}", guidVendaGravar, Converters.C_numCampo(itemNumero), Converters.C_numCampo(txtPedido.Tag))
                DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlUpdate, Configuracoes.Config.TemWEB, True, False)

            End If

            ' Without print at dispatch, the failure is handed to FinalizaDelivery and its result
            ' is returned.
            If Not Configuracoes.Config.Config_Entrega_Imprimir_Cupom_Expedicao Then
                Return FinalizaDelivery()
            End If

            poepelaFidelidadeWeb = False

            ' The COO is read again; a nonzero value means the order already has a document and
            ' goes to label 70, and a failed lookup stops the dispatch.
            If ComCLS.ProcuraCampoBD1("COO", Configuracoes.Config.ConexaoDados, "SELECT [COO] FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & Converters.C_numCampo(txtPedido.Tag), False, True) = False Then
                MontaMsgBox("Erro ao localizar COO do Pedido !", 2, Configuracoes.Config.paf_nome)
                Return False
            Else

                If FuncoesDados.C_dblCampo(ComCLS.Retorno1) <> 0 Then
                    poepelaFidelidadeWeb = True
                End If

            End If

            If poepelaFidelidadeWeb Then
                GoTo 70
            End If

            ' Without BNF support the failure is final, and a gross-sales error from the printer
            ' is final as well.
            If TemBNF() = True Then
                ECF_OK = False
            Else
                Return False
            End If
            If UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then
                Return False
            End If

            'Dar uma opção so BNF 11/10/2007
            If Not ModoBackGround Then
                If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", 36, "ECF") = MsgBoxResult.No Then
                    Return False
                Else
                    modoEmergencial = True
                    cupomAberto = False
                    FrmNullo()
                    FrmEvento()
                End If
            Else
                If MsgBox("Problemas com o ECF, checar novamente ?", 36, "ECF") = MsgBoxResult.No Then
                    ECF_OK = False
                    Return False
                Else
                    Dim ChecaECFReturn As Boolean
                    ChecaECFReturn = True
                    If ChecaECFReturn = True Then
                        GoTo 40
                    End If
                End If
            End If

50:
            'Pede Numerocupon do BNF
            If Not TelaNotaFiscalNumero(False, False) Then
                Return False
            End If

            If (FuncoesDados.ComCLS.comTempECF = True) Then
                If Not FuncoesDados.ComCLS.EmiteImpressoBNF(itemNumero, ConfigLoja, Configuracoes.Config.ConexaoDados, Configuracoes.Config.ConexaoDadosLocal, FuncoesDados.ComCLS.NumeroBNF, _
                                                    txtTaxaEntrega.Text, _
                                                    Configuracoes.Config.CaixaNumero, _
                                                    txtNome.Text, CPFCliente,
                                                    FuncoesDados.FormataPreco(C_dblCampo(Me.txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text)), Me.txtDesconto.Text, Me.txtTotal.Text, _
                                                    EntregaDINHEIRO, EntregaCHEQUE, EntregaCARTAO, EntregaTICKET, EntregaCONTRAVALE, _
                                                    EntregaASSINADA, EntregaCORTESIA, 997, "N", False, "") Then
                    Return False
                End If
            End If


            ' Loyalty points as on the coupon path, registered under the BNF number instead of the
            ' CCF.
            If Configuracoes.Config.Config_Fidelidade_FidelidadeWeb = True And ClienteEcfNfe.PontosFidelidade = True Then
                Dim dtsqldesc As Decimal
                dtsqldesc = CDbl(FormataPreco(Me.txtSubtotal.Text)) - CDbl(FormataPreco(Me.txtDesconto.Text))
                FidelidadeWeb.CalcularPontosGanhos(dtsqldesc)
                FidelidadeWeb.TrataPontoFidelidade(ComCLS.NumeroBNF, Guid.Parse(guidVendaGravar), DateTime.Now)
            End If


            ' A pending successful TEF result is printed as a non-fiscal voucher tied to the BNF
            ' number and series, then concluded and set to Nothing so it is not printed a second
            ' time.
            If Not (_resultadoTransacao Is Nothing) Then
                If _resultadoTransacao.Sucesso Then
                    ComCLS.ComprovanteTEFNaoFiscalImprime(Configuracoes.Config.ConexaoDadosLocal, _
                                                   "CAIXA", _
                                                   "C:\ms\misterchefnet\misterchefnet.ini", _
                                                   _resultadoTransacao, _
                                                   FuncoesDados.ComCLS.NumeroBNF, _
                                                   FuncoesDados.ComCLS.SerieBNF, _
                                                   1, _
                                                   False)

                    ClassesMisterChefNet.TEFFactory.GetInstance().ConcluirTransacaoPendente()
                    _resultadoTransacao = Nothing
                End If
            End If

            'SE PEGOU BNF ENTAO GRAVA NO BANCO OS DADOS DO BNF
            If ComCLS.EntregaNotaFiscalInsert(Configuracoes.Config.ConexaoDados, itemNumero, FuncoesDados.ComCLS.NumeroBNF, FuncoesDados.ComCLS.SerieBNF, FuncoesDados.ComCLS.SubserieBNF, False) = False Then
                Return False
            End If
            GoTo 70

9:
            ' Label 9: a coupon already exists and nothing is printed at dispatch, so ECF_OK is
            ' set before the COO check.
            ECF_OK = True
            frmAlerta()
10:

            ' Label 10: a zero COO is read from the printer again until the read succeeds or the
            ' user declines, and declining returns False.
            If C_dblCampo(retornoCOO) = 0 Then
                Do
                    If UsarECF.ChecaCOOECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, True, False, True) Then
                        retornoCOO = UsarECF.RetornoTexto
                        GoTo 11
                    Else
                        If MsgBox("Problemas com o ECF, deseja tentar novamente ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                            '' continua
                        Else
                            Return False
                        End If
                    End If
                Loop
            End If
11:
            'Caso tenha contra-vale por ser repique não emitir.

            If FuncoesDados.C_dblCampo(ComCLS.EntregaTrocoTICKET) > 0 And Not ComCLS.EntregaREPIQUE And FuncoesDados.CDbl2(ComCLS.EntregaTICKET) > 0 And Configuracoes.Config.Config_Entrega_Imprimir_Cupom_Expedicao Then

                ' Ticket change for a non-repique order paid partly by ticket is printed on the
                ' ECF as a contra-vale when the coupon is printed at dispatch. Success sets
                ' trocoDinheiro and RecebimentoRecebido, which the G-ECF record below receives;
                ' failure stops the dispatch.
                If UsarECF.ContraValeImprimeECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, "Ticket", ComCLS.EntregaTrocoTICKET, EntregaTICKET, ComCLS.comTempECF, Configuracoes.Config.ConexaoDadosLocal, Configuracoes.Config.Config_Perifericos_Serie_ECF, Configuracoes.Config.Config_Data_Movimento_ECF, Configuracoes.Config.CaixaNumero, ConfigLoja, Configuracoes.Config.Config_Perifericos_Numero_ECF, Configuracoes.Config.ConfigEstado, True) Then

                    trocoDinheiro = True 'FAZ COM QUE O TROCO SEJA EM DINHEIRO
                    RecebimentoRecebido = True 'MANDA BALCÃO SAIR DA TELA DE EXPEDIÇÃO.

                Else
                    MsgBox("Erro ao imprimir o contra-vale no ECF !", 16, Configuracoes.Config.paf_nome)
                    Return False
                End If
            End If

            'finaliza cupom ELGIN Logger
            If Configuracoes.Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then

                ' For non-G-ECF printers in use, the COO is stored against the order, and
                ' cupomFiscalJaEmitido makes label 65 skip EntregaImpressoFiscalUpdate.
                If ComCLS.UsandoECF Then

                    cupomFiscalJaEmitido = True

                    ComCLS.EntregaFiscalInsertCOO(Configuracoes.Config.ConexaoDados, CStr(txtPedido.Tag), True, False, _
                                              retornoCOO, Configuracoes.Config.Config_Perifericos_Serie_ECF, Configuracoes.Config.Config_Perifericos_Numero_ECF, False, False, False, "")

                End If

                ' With the delivery central enabled, captured and closed rows of this order are
                ' flagged PagamentoAlteradoCentralEntrega; a failed update stops the dispatch.
                If Configuracoes.Config.Config_Entrega_Central_de_Entrega_Habilitado Then
                    If Not DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "UPDATE [Movimentação] SET [PagamentoAlteradoCentralEntrega] = 1 WHERE [Nº Cupom Entrega] = " & Converters.C_numCampo(txtPedido.Tag, False) & " AND [Capturado] = 1 AND [Encerrado] = 1", False, True, False) Then
                        Return False
                    End If
                End If
            Else
                ' G-ECF queues the sale unless licensed scheduled delivery applies without print
                ' at dispatch, or the order already had a COO. When neither exception holds,
                ' GravaBancoGECF receives the footer, totals, discount settings, change flags and
                ' sale GUID.
                expedite_G_ECF = True
                If (Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada) And Not Configuracoes.Config.Config_Entrega_Imprimir_Cupom_Expedicao Then
                    expedite_G_ECF = False
                End If
                If expedite_G_ECF And Not poepelaFidelidadeWeb Then

                    'ECF IMPRIMIU ?

                    Dim descontoGECF As Decimal
                    descontoGECF = ComCLS.GetAcrescimoFracionado(guidVendaGravar)

                    Dim retGECF As Integer
                    retGECF = 0

                    Dim checa_NCR As Boolean

                    'cupom imprime vendas g-ecf
                    If Not ComCLS.GravaBancoGECF(Configuracoes.Config.ConexaoDados, False, "0001",
                                                 Now, "", txtPedido.Tag,
                                                 Configuracoes.Config.ConexaoDadosLocal, False, pagouPelaFidelidade, trocoDinheiro, EntregaDINHEIRO, EntregaCHEQUE,
                                                 EntregaCARTAO, EntregaTICKET, EntregaCONTRAVALE,
                                                 EntregaASSINADA, EntregaCORTESIA, FuncoesDados.FormataPreco(descontoProdutos), EmiteDesconto,
                                                 itemNumero, "", CPFCliente, "", "", ComCLS.FrmVenda, ecfSeguranca,
                                                 ComCLS.EntregaTrocoTICKET, False, "", "", RecebimentoRecebido, "0", "0", False,
                                                 "", False, "0", descontoTotal, txtTotal.Text, "", retGECF, 0, guidVendaGravar.ToString, descontoGECF,
                                                 False, False, True, Nothing, "0", Nothing, False, "Cartao", False) Then

                        ' falha na impressão
                        If TemBNF() = True Then
                            ECF_OK = False
                        Else
                            Return False
                        End If
                        If Not ModoBackGround Then
                            If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", 36, "ECF") = MsgBoxResult.No Then
                                Return False
                            End If
                        Else
                            If MsgBox("Problemas com o ECF, checar novamente ?", 36, "ECF") = MsgBoxResult.No Then
                                ECF_OK = False
                                Return False
                            Else
                                checa_NCR = True

                                If checa_NCR Then
                                    GoTo 40
                                End If

                            End If
                        End If

                        'emite bnf alternativo 

                        'Pede Numerocupon do BNF
                        If Not TelaNotaFiscalNumero(False, False) Then
                            Return False
                        End If

                        If (FuncoesDados.ComCLS.comTempECF = True) Then
                            If Not FuncoesDados.ComCLS.EmiteImpressoBNF(itemNumero, ConfigLoja, Configuracoes.Config.ConexaoDados, Configuracoes.Config.ConexaoDadosLocal, FuncoesDados.ComCLS.NumeroBNF,
                                                        txtTaxaEntrega.Text,
                                                        Configuracoes.Config.CaixaNumero,
                                                        txtNome.Text, CPFCliente,
                                                        FuncoesDados.FormataPreco(C_dblCampo(Me.txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text)),
                                                        Me.txtDesconto.Text,
                                                        Me.txtTotal.Text,
                                            EntregaDINHEIRO, EntregaCHEQUE, EntregaCARTAO, EntregaTICKET, EntregaCONTRAVALE,
                                            EntregaASSINADA, EntregaCORTESIA, 997, "N", False, "") Then
                                Return False
                            End If
                        End If


                        If Configuracoes.Config.Config_Fidelidade_FidelidadeWeb = True And ClienteEcfNfe.PontosFidelidade = True Then
                            Dim dtsqldesc As Decimal
                            dtsqldesc = CDbl(FormataPreco(Me.txtSubtotal.Text)) - CDbl(FormataPreco(Me.txtDesconto.Text))
                            FidelidadeWeb.CalcularPontosGanhos(dtsqldesc)
                            FidelidadeWeb.TrataPontoFidelidade(ComCLS.NumeroBNF, Guid.Parse(guidVendaGravar), DateTime.Now)
                        End If

                        'SE PEGOU BNF ENTAO GRAVA NO BANCO OS DADOS DO BNF
                        If ComCLS.EntregaNotaFiscalInsert(Configuracoes.Config.ConexaoDados, itemNumero, FuncoesDados.ComCLS.NumeroBNF, FuncoesDados.ComCLS.SerieBNF, FuncoesDados.ComCLS.SubserieBNF, False) = False Then
                            Return False
                        End If
                        GoTo 70

                    Else

                        Dim dtSqlGravaBancoGECF_GECF_CD As String
                        dtSqlGravaBancoGECF_GECF_CD = ""

                        If Not String.IsNullOrEmpty(guidVendaGravar) Then
                            guidComboGECF = Guid.Parse(guidVendaGravar)
                        End If

                        ' On success, combos are recorded with retGECF and the sale GUID, and
                        ' every movement row of the table gets COO -1.
                        GravarCombosVendidos(comboDesconto, "", "", "", retGECF, guidComboGECF)

                        dtSqlGravaBancoGECF_GECF_CD = dtSqlGravaBancoGECF_GECF_CD & " UPDATE [Movimentação]                     " & vbCrLf &
                              "    SET [COO] = -1"
                        dtSqlGravaBancoGECF_GECF_CD = dtSqlGravaBancoGECF_GECF_CD & " WHERE  [Mesa] = " & Converters.C_numCampo(itemNumero)
                        DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, dtSqlGravaBancoGECF_GECF_CD, False, True, False)
                    End If

                End If

            End If

65:
            ' Label 65: marks the order as fiscally printed unless its COO was stored above, then
            ' calls CancelaProdutoCanceladoECF for the table; either failure stops the dispatch.
            If Not cupomFiscalJaEmitido AndAlso Not ComCLS.EntregaImpressoFiscalUpdate(Configuracoes.Config.ConexaoDados, CStr(txtPedido.Tag), False, False) Then
                Return False
            End If

            If Not ComCLS.CancelaProdutoCanceladoECF(itemNumero, Configuracoes.Config.ConexaoDados, False) Then
                Return False
            End If

70:
            'Marca como já Envaminhado CupomDelivery()
            If Recebimento = False Then 'Expedição

                ' Label 70 in dispatch mode: the delivery coupon is updated with -8888, the form
                ' is cleared and the method returns True through label 30.
                If ComCLS.CupomDeliveryUpdate(Configuracoes.Config.ConexaoDados, txtPedido.Tag, -8888, False) Then
                    FrmErase()
                    GoTo 30
                Else
                    Return False
                End If
            End If

            'Marca com Entregador Saiu e já entregue
            itemEntregadorSaiu = True

            ' Receiving mode: itemEntregadorSaiu has been set, EntradaEntregador runs for the
            ' order, customer data is refreshed from the form with CPF preferred over CNPJ, and
            ' PedidoRecebe completes the receipt; a failure of either call returns False.
            If Not ComCLS.EntradaEntregador(txtPedido.Tag) Then
                Return False
            End If

            ClienteEcfNfe.PontosFidelidade = chkFidelidadeWeb.Checked
            ClienteEcfNfe.CpfNoCupomFiscal = chkCpfNoCupomFiscal.Checked
            If txtCPF.Text <> "" Then
                ClienteEcfNfe.CPF = txtCPF.Text
            ElseIf txtCNPJ.Text <> "" Then
                ClienteEcfNfe.CPF = txtCNPJ.Text
            Else
                ClienteEcfNfe.CPF = ""
            End If

            If Not PedidoRecebe(ModoBackGround) Then
                Return False
            End If

30:

            ' Label 30 is the only exit that returns True.
            Return True

        Catch exc As Exception

            ' Any exception is logged with the form as context, and the method returns False
            ' because no return value was set. The Finally block still lowers both flags.
            ComCLS.cErro.GravaLogErro(exc, Me, "", True)

            Exit Function

        Finally
            keyF5Pressionado = False

            ProcessandoCupom = False

        End Try
    End Function


End Class
