' Dispatches a delivery order from the counter touch screen. It asks for the order number, loads
' the order and its customer, and links the order to a negative table number built from the
' terminal. For orders not picked up at the counter it records the courier's departure. It then
' adds up the recorded payments and change into shared fields on FuncoesDados.ComCLS and issues
' the fiscal document: an NFD print when ECF is not in use, otherwise an ECF coupon, with a manual
' BNF fallback when the device fails. Control moves between labels with GoTo, and the only True
' result comes from the final relink of the order to -8888.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes

Partial Public Class Frm_Balcao_Touch
    Inherits Form

    ''' <summary>
    ''' Returns True only when the last CupomDeliveryUpdate at the end succeeds. Any early Return, a
    ''' failed final update, or an exception caught below leaves the Boolean at its default, False,
    ''' so callers cannot tell a cancelled dispatch from a failed one.
    ''' </summary>
    Private Function DeliveryExpede() As Boolean
        Dim Sql As String
        Dim HoraSaida, EntregaNOME, EntregaEndereco, EntregaBairro, Observacao, EntregaTelefone, COOInicial, LojaEntrega, LojaecfNFD, CupomEstoque, NumeroNFD, Mesa As String
        Dim Cupom As String
        Dim isBalcao, MesaOUPedidoBalcao, COOInserido, CRZInserido, ContingenciaECF, InseriuCOOTabela As Boolean
        Dim Ds As DataSet
        Dim i As Integer
        Dim PagtoDinheiro As String
        Dim PagtoCheque, PagtoCartao, PagtoContraVale, PagtoAssinada As String
        Dim PagtoTicket, PagtoCortesia, VendaAcumulada As String
        Dim cCCFinal As String
        Dim DescontoPaga As String
        Dim CancelaItemNegativo As Boolean
        Dim RepiquePedido, PerguntoPedido As Boolean
        Dim ValorCreditoDesconto As Decimal

        Try
            ' Both inputs are cleared first so an order or courier typed for a previous dispatch
            ' is never reused when the keypad is skipped or cancelled.
            FuncoesDados.EmBranco(txtPedido)
            FuncoesDados.EmBranco(txtEntregador)


            ' The keypad only opens when ValidaEmDigitacao allows typing. Otherwise the dispatch
            ' stops before any database access.
            If ValidaEmDigitacao() Then
                FrmTeclado("", "Pedido", txtPedido, True)
            Else
                Return False
            End If

            If Trim(txtPedido.Text) = "" Then Return False

            Sql = "SELECT "
            Sql = Sql & vbTab & "M.[Entrega Troco Ticket], "
            Sql = Sql & vbTab & "M.[Horário Saída], "
            Sql = Sql & vbTab & "M.[Repique Entrega], "
            Sql = Sql & vbTab & "M.[Ja Perguntou], "
            Sql = Sql & vbTab & "M.[Nº Cupom Entrega], "
            Sql = Sql & vbTab & "M.[Retirada Balcão], "
            Sql = Sql & vbTab & "C.[Nome Cliente], "
            Sql = Sql & vbTab & "C.[Endereço], "
            Sql = Sql & vbTab & "C.[Numero], "
            Sql = Sql & vbTab & "C.[Bairro], "
            Sql = Sql & vbTab & "C.[Observação], "
            Sql = Sql & vbTab & "C.[Telefone], "
            Sql = Sql & vbTab & "M.[COO], "
            Sql = Sql & vbTab & "C.[CPF], "
            Sql = Sql & vbTab & "C.[CGC], "
            Sql = Sql & vbTab & "M.[Nº NFD], "
            Sql = Sql & vbTab & "M.[Código Cliente] "
            Sql = Sql & "FROM "
            Sql = Sql & vbTab & "[Movimentação] M INNER JOIN  "
            Sql = Sql & vbTab & vbTab & "[Clientes] C ON M.[Código Cliente] = C.[Código Cliente] AND M.[Loja Cliente] = C.[Loja] "
            Sql = Sql & "WHERE "
            ' The typed order number goes through crtNumero before it is concatenated into the
            ' SQL, so the WHERE clause receives a numeric literal rather than raw text.
            Sql = Sql & vbTab & "M.[Nº Cupom Entrega] = " & FuncoesDados.crtNumero(txtPedido.Text)
            ' The field names passed here fix which Retorno slot the code reads later. Retorno15
            ' and Retorno3 are checked next, and the 15th and 3rd names are the order number and
            ' the departure time. A failed query aborts without any message.
            If Not FuncoesDados.ComCLS.CampoOptional(Config.ConexaoDados, Sql, False, True, "Nº NFD", "Código Cliente", "Horário Saída", "Repique Entrega", "Ja Perguntou", "Retirada Balcão", "Nome Cliente", "Endereço", "Bairro", "Observação", "Telefone", "COO", "CPF", "CGC", "Nº Cupom Entrega", "Numero") Then Return False

            ' A zero order number means the join found no matching order, for example when the
            ' customer row is missing for the order's store.
            If FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.Retorno15) = 0 Then
                MsgBox("Pedido " & txtPedido.Text & " não encotrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            End If

            ' Any parsable departure time marks the order as already dispatched, so a second
            ' dispatch is refused before anything is written.
            If IsDate(FuncoesDados.ComCLS.Retorno3) Then
                MsgBox("Pedido " & txtPedido.Text & " já expedido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            End If

            If MsgBox("Deseja efetuar a expedição do pedido " & txtPedido.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then Return False

            ' From here on the code copies Retorno slots into locals by position. The names of the
            ' locals do not always match the field in that slot, so go by the index when changing
            ' the query's field list.
            HoraSaida = FuncoesDados.ComCLS.Retorno1
            isBalcao = FuncoesDados.ComCLS.Retorno2
            FuncoesDados.ComCLS.EntregaREPIQUE = FuncoesDados.CBool2(FuncoesDados.ComCLS.Retorno4)
            FuncoesDados.ComCLS.EntregaPERGUNTO = FuncoesDados.CBool2(FuncoesDados.ComCLS.Retorno5)
            RepiquePedido = FuncoesDados.ComCLS.EntregaREPIQUE
            PerguntoPedido = FuncoesDados.ComCLS.EntregaPERGUNTO
            ' The table number is the terminal number negated, kept as text. For example, terminal
            ' 3 gives "-3". Later lookups such as Contas Fechadas, the product query and the
            ' prints all use this value.
            Mesa = -FuncoesDados.C_dblCampo(Config.TerminalNumero)
            MesaOUPedidoBalcao = FuncoesDados.CBool2(FuncoesDados.ComCLS.Retorno6)
            EntregaNOME = FuncoesDados.ComCLS.Retorno7
            EntregaEndereco = FuncoesDados.ComCLS.Retorno8
            EntregaBairro = FuncoesDados.ComCLS.Retorno9
            Observacao = FuncoesDados.ComCLS.Retorno10
            EntregaTelefone = FuncoesDados.ComCLS.Retorno11
            COOInicial = FuncoesDados.ComCLS.Retorno12
            LojaEntrega = FuncoesDados.ComCLS.Retorno13
            LojaecfNFD = FuncoesDados.ComCLS.Retorno14
            CupomEstoque = FuncoesDados.ComCLS.Retorno16

            ' The order is linked to the terminal's table number before the courier step and
            ' before printing, because the later routines look the sale up by Mesa.
            If Not FuncoesDados.ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, txtPedido.Text, Mesa) Then Return False

            ' Only orders not flagged as counter pickup need a courier. Counter orders skip
            ' straight to the payment totals.
            If Not MesaOUPedidoBalcao Then

                FrmTeclado("", "Entregador", txtEntregador, True)
                If txtEntregador.Text = "" Then Return False

                ' The stored procedure is called with the courier code and the configured store.
                ' The courier is accepted only when that call returns the employee name.
                If Not FuncoesDados.ComCLS.CampoOptional(Config.ConexaoDados, "Execute Funcionario_Seleciona_Nome " & FuncoesDados.crtNumero(txtEntregador.Text) & "," & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), False, False, "Nome Funcionário") Then
                    MsgBox("Entregador nao cadastrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Return False
                End If

                ' The departure is stamped with the current time here, so the later departure-time
                ' check (the "already dispatched" test) blocks a second dispatch.
                If Not FuncoesDados.ComCLS.EntregaRealizaSaida(Config.ConexaoDados, txtPedido.Text, txtEntregador.Text, True, 0, Now) Then Return False

                ' The delivery-central operation is registered only when the central feature is on
                ' and this store is not the central itself.
                If Config.Config_Entrega_Central_de_Entrega_Habilitado And Not _
                        Config.Config_Entrega_Central_de_Entrega_Central Then
                    If Not FuncoesDados.ComCLS.OperacaoCEInsert(Config.ConexaoDados, txtPedido.Text, ClasseFuncoesGerais.ConfigLoja, 1, 0, 0, 0, 0, 0, 0, 0, 0) Then Return False
                    If Not FuncoesDados.StatusCapturaCE(False) Then Return False
                End If
            End If

            ' These totals live on the shared ComCLS object and keep their values between calls.
            ' They must be zeroed before the loop below adds to them, or amounts from a previous
            ' order would carry over.
            FuncoesDados.ComCLS.EntregaDINHEIRO = 0
            FuncoesDados.ComCLS.EntregaCHEQUE = 0
            FuncoesDados.ComCLS.EntregaCARTAO = 0
            FuncoesDados.ComCLS.EntregaTICKET = 0
            FuncoesDados.ComCLS.EntregaCONTRAVALE = 0
            FuncoesDados.ComCLS.EntregaASSINADA = 0
            FuncoesDados.ComCLS.EntregaCORTESIA = 0
            FuncoesDados.ComCLS.EntregaTrocoDINHEIRO = 0
            FuncoesDados.ComCLS.EntregaTrocoTICKET = 0

            ' This restores the flags loaded from the order just above.
            FuncoesDados.ComCLS.EntregaREPIQUE = RepiquePedido
            FuncoesDados.ComCLS.EntregaPERGUNTO = PerguntoPedido

            ' Payment rows are read in Ordenador order and added to the shared totals. Rows with a
            ' null payment form, value or code are skipped.
            If Not FuncoesDados.RetornaConsulta(Ds, Config.ConexaoDados, "SELECT * FROM [Entrega Pagamento] WHERE [Nº Pedido] = " & Converters.C_numCampo(txtPedido.Text) & " ORDER BY [Ordenador]") Then Return False
            For i = 0 To Ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(Ds.Tables(0).Rows(i).Item("Forma de Pagamento")) And Not IsDBNull(Ds.Tables(0).Rows(i).Item("Valor")) And Not IsDBNull(Ds.Tables(0).Rows(i).Item("Codigo")) Then
                    ' Code 1 is split by payment form name, code 2 always adds to ticket and code
                    ' 3 always adds to card. Other codes add nothing. For example, rows (1,
                    ' DINHEIRO, 30), (1, an unlisted form, 10) and (3, any form, 20) give cash 40
                    ' and card 20.
                    Select Case Ds.Tables(0).Rows(i).Item("Codigo")
                        Case 1
                            Select Case Ds.Tables(0).Rows(i).Item("Forma de Pagamento")
                                Case "DINHEIRO"
                                    FuncoesDados.ComCLS.EntregaDINHEIRO = FuncoesDados.ComCLS.EntregaDINHEIRO + FuncoesDados.C_dblCampo(Ds.Tables(0).Rows(i).Item("Valor"))
                                Case "CHEQUE"
                                    FuncoesDados.ComCLS.EntregaCHEQUE = FuncoesDados.ComCLS.EntregaCHEQUE + FuncoesDados.C_dblCampo(Ds.Tables(0).Rows(i).Item("Valor"))
                                Case "CONTRA-VALE"
                                    FuncoesDados.ComCLS.EntregaCONTRAVALE = FuncoesDados.ComCLS.EntregaCONTRAVALE + FuncoesDados.C_dblCampo(Ds.Tables(0).Rows(i).Item("Valor"))
                                Case "ASSINADA"
                                    FuncoesDados.ComCLS.EntregaASSINADA = FuncoesDados.ComCLS.EntregaASSINADA + FuncoesDados.C_dblCampo(Ds.Tables(0).Rows(i).Item("Valor"))
                                Case "CORTESIA"
                                    FuncoesDados.ComCLS.EntregaCORTESIA = FuncoesDados.ComCLS.EntregaCORTESIA + FuncoesDados.C_dblCampo(Ds.Tables(0).Rows(i).Item("Valor"))
                                Case Else
                                    FuncoesDados.ComCLS.EntregaDINHEIRO = FuncoesDados.ComCLS.EntregaDINHEIRO + FuncoesDados.C_dblCampo(Ds.Tables(0).Rows(i).Item("Valor"))
                            End Select

                        Case 2
                            FuncoesDados.ComCLS.EntregaTICKET = FuncoesDados.ComCLS.EntregaTICKET + FuncoesDados.C_dblCampo(Ds.Tables(0).Rows(i).Item("Valor"))

                        Case 3
                            FuncoesDados.ComCLS.EntregaCARTAO = FuncoesDados.ComCLS.EntregaCARTAO + FuncoesDados.C_dblCampo(Ds.Tables(0).Rows(i).Item("Valor"))

                    End Select
                End If
            Next

            ' A failure to release the dataset aborts the dispatch even though all totals are
            ' already computed.
            If Not FuncoesDados.ComCLS.ZeraConsulta(Ds) Then Return False

            ' The grand total of all payment forms is kept as text in VendaAcumulada and converted
            ' back with C_dblCampo when compared.
            VendaAcumulada = FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaDINHEIRO) + FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaCHEQUE) + FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaCARTAO) + FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaTICKET) + FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaCONTRAVALE) + FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaASSINADA) + FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaCORTESIA)
            ' Overpayment becomes change. All of it is cash change when any cash was paid,
            ' otherwise all of it is ticket change. For example, with a total of 50: cash 20 plus
            ' ticket 40 gives 10 cash change, while ticket 60 alone gives 10 ticket change.
            If FuncoesDados.C_dblCampo(VendaAcumulada) <= FuncoesDados.C_dblCampo(txtTotal.Text) Then
                FuncoesDados.ComCLS.EntregaTrocoDINHEIRO = 0
                FuncoesDados.ComCLS.EntregaTrocoTICKET = 0
            Else
                If FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaDINHEIRO) > 0 Then
                    FuncoesDados.ComCLS.EntregaTrocoDINHEIRO = FuncoesDados.C_dblCampo(VendaAcumulada) - FuncoesDados.C_dblCampo(txtTotal.Text)
                    FuncoesDados.ComCLS.EntregaTrocoTICKET = 0
                Else
                    FuncoesDados.ComCLS.EntregaTrocoDINHEIRO = 0
                    FuncoesDados.ComCLS.EntregaTrocoTICKET = FuncoesDados.C_dblCampo(VendaAcumulada) - FuncoesDados.C_dblCampo(txtTotal.Text)
                End If
            End If

            ' This lookup runs against the terminal's table number and may replace Retorno1, which
            ' the next test reads again.
            If Not FuncoesDados.ComCLS.ProcuraCampoBD1("Ordem Nota Fiscal", Config.ConexaoDados, "SELECT [Ordem Nota Fiscal] FROM [Contas Fechadas] WHERE [Mesa] = " & FuncoesDados.crtNumero(Mesa), , True) Then Return False
            ' Printing goes ahead when the COO, the saved departure value and the lookup result
            ' are all blank. Otherwise it goes ahead only if the expedition-coupon setting is on;
            ' if not, the code jumps straight to relinking the order.
            If Trim(COOInicial) = "" And Trim(HoraSaida) = "" And Trim(FuncoesDados.ComCLS.Retorno1) = "" Then
            ElseIf Not Config.Config_Entrega_Imprimir_Cupom_Expedicao Then
                GoTo naoimprimirComprovante
            End If

            If Not Config.Config_Entrega_Nao_Imprimir_Cupom_Entregador Then
                ' Prints the delivery ticket for the courier with the customer data loaded above.
                ' The COO/CER update that follows uses the same table number.
                If Not FuncoesDados.ComCLS.ContaNumeroImprime(Config.ConexaoDados, Mesa, FuncoesDados.ComCLS.FrmVenda, "ENTREGAS", "C:\ms\misterchefnet\misterchefnet.ini", "Rot: 2", 0, TextoPagamento(0), Config.ConfigUsuarioNome, txtTaxaEntrega.Text, Config.TerminalNumero, FuncoesDados.Nullo, Config.ConfigEstado, FuncoesDados.ECF_OK, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, EntregaNOME, EntregaEndereco, EntregaBairro, EntregaTelefone, Observacao, MesaOUPedidoBalcao, , FuncoesDados.TemBNF, , CupomEstoque, , , , comboDesconto.Resumo.ValorCombos) Then Return False

                If Not FuncoesDados.UsarECF.AtualizaCOOCERConta(Config.ConexaoDados, Mesa, "C:\ms\misterchefnet\misterchefnet.ini", Config.ConfigEstado, FuncoesDados.ECF_OK, FuncoesDados.TemBNF()) Then Return False

                ' The paper contra-vale for ticket change is printed here only when ECF is not in
                ' use and the order is not marked as repique. The ECF path prints it later at the
                ' contravale label.
                If Not FuncoesDados.ComCLS.UsandoECF And FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaTrocoTICKET) > 0 And Not FuncoesDados.ComCLS.EntregaREPIQUE Then
                    If Not FuncoesDados.ComCLS.ContraValeImprime(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", Config.ConfigUsuarioNome, txtPedido.Text, FuncoesDados.ComCLS.EntregaTrocoTICKET, Config.Config_Perifericos_Modelo_ECF) Then Return False
                    If Trim(FuncoesDados.ComCLS.TextoCaixaECF) <> "" Then
                        If Not FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, FuncoesDados.ComCLS.TextoCaixaECF, "Contra-Vale", Config.ConfigEstado, FuncoesDados.ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, FuncoesDados.ComCLS.Verifica_GECF_Remoto) Then
                            ' The default button is No, so pressing Enter on this prompt cancels
                            ' the dispatch.
                            If MsgBox("Erro ao imprimir  Contra-Vale no ECF, deseja continuar mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then Return False
                        End If
                    End If
                End If
            End If
            ' Without ECF, an NFD is issued and a successful print jumps to gravaImpresso, which
            ' skips the imprime and contravale steps used by ECF.
            If Not FuncoesDados.ComCLS.UsandoECF Then
                DescontoPaga = txtDesconto.Text
                If FuncoesDados.C_dblCampo(DescontoPaga) <> 0 Then
                    ' The discount is turned into a fraction of subtotal plus delivery fee. For
                    ' example, discount 5, subtotal 45 and fee 5 give 5 / 50 = 0.1. A zero
                    ' discount keeps the original text.
                    DescontoPaga = FuncoesDados.C_dblCampo(txtDesconto.Text) / FuncoesDados.C_dblCampo(FuncoesDados.C_dblCampo(txtSubtotal.Text) + FuncoesDados.C_dblCampo(txtTaxaEntrega.Text))
                End If

                ' Customer data for the fiscal document is asked for only when no name has been
                ' captured yet, so an earlier entry is reused.
                If FuncoesDados.ClienteEcfNfe.Nome = "" Then
                    If Not FuncoesDados.TelaProcuraClienteECFNFD(True, False, ModoContingencia, , , , True) Then Return False
                End If

                ' A local NFD number is generated only when nfe_Emite is off. When it is on,
                ' NumeroNFD is passed unset.
                If Not FuncoesDados.ComCLS.nfe_Emite Then
                    If Not FuncoesDados.ComCLS.GeraNumeroNFD(Config.ConexaoDados) Then Return False
                    NumeroNFD = FuncoesDados.ComCLS.Retorno1
                End If

                ' The value passed as the gross amount is total plus discount, which rebuilds the
                ' amount before the discount.
                If FuncoesDados.ComCLS.EmiteImpressoNFD2(NumeroNFD, isBalcao, ClasseFuncoesGerais.ConfigLoja, DescontoPaga, Mesa, Config.ConexaoDados, "NFD", "C:\ms\misterchefnet\misterchefnet.ini", Config.TerminalNumero, FuncoesDados.QueryProdutoNFD(Mesa, True, False), txtTaxaEntrega.Text, ClasseFuncoesGerais.ConfigLoja, , , FuncoesDados.C_dblCampo(txtTotal.Text) + FuncoesDados.C_dblCampo(txtDesconto.Text), FuncoesDados.ClienteEcfNfe.Nome, FuncoesDados.ClienteEcfNfe.CPF, FuncoesDados.ClienteEcfNfe.Endereco, FuncoesDados.ClienteEcfNfe.Bairro, FuncoesDados.ClienteEcfNfe.CEP, FuncoesDados.ClienteEcfNfe.Cidade, FuncoesDados.ClienteEcfNfe.Telefone, FuncoesDados.ClienteEcfNfe.Estado, FuncoesDados.ClienteEcfNfe.Inscricao, 1, FuncoesDados.ComCLS.EntregaCORTESIA, FuncoesDados.ComCLS.FrmVenda, Config.ConexaoDadosLocal, Config.CaixaNumero, FuncoesDados.ComCLS.comTempECF, FuncoesDados.ComCLS.EntregaDINHEIRO, FuncoesDados.ComCLS.EntregaCHEQUE, FuncoesDados.ComCLS.EntregaCARTAO, FuncoesDados.ComCLS.EntregaTICKET, FuncoesDados.ComCLS.EntregaCONTRAVALE, FuncoesDados.ComCLS.EntregaASSINADA, "N", , FuncoesDados.ClienteEcfNfe.TipoPessoa, FuncoesDados.ClienteEcfNfe.Numero, FuncoesDados.ClienteEcfNfe.Complemento, FuncoesDados.ClienteEcfNfe.DDD, FuncoesDados.ComCLS.nfe_Emite) Then
                    GoTo gravaImpresso
                Else
                    Return False
                End If
            Else

                ' Each payment amount is passed as the text "0" when it is zero, otherwise as the
                ' shared total itself.
                If FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaDINHEIRO) = 0 Then PagtoDinheiro = 0 Else PagtoDinheiro = FuncoesDados.ComCLS.EntregaDINHEIRO
                If FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaCHEQUE) = 0 Then PagtoCheque = 0 Else PagtoCheque = FuncoesDados.ComCLS.EntregaCHEQUE
                If FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaCARTAO) = 0 Then PagtoCartao = 0 Else PagtoCartao = FuncoesDados.ComCLS.EntregaCARTAO
                If FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaTICKET) = 0 Then PagtoTicket = 0 Else PagtoTicket = FuncoesDados.ComCLS.EntregaTICKET
                If FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaCONTRAVALE) = 0 Then PagtoContraVale = 0 Else PagtoContraVale = FuncoesDados.ComCLS.EntregaCONTRAVALE
                If FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaASSINADA) = 0 Then PagtoAssinada = 0 Else PagtoAssinada = FuncoesDados.ComCLS.EntregaASSINADA
                If FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaCORTESIA) = 0 Then PagtoCortesia = 0 Else PagtoCortesia = FuncoesDados.ComCLS.EntregaCORTESIA

                CancelaItemNegativo = False
                ' Delivery fee minus discount decides the sign handling. A fee of 5 with a
                ' discount of 2 gives 3 with CancelaItemNegativo True. A fee of 2 with a discount
                ' of 5 gives -3, which becomes 3 with the flag False. Equal values give 0 and
                ' False.
                ValorCreditoDesconto = Converters.C_dblCampo(txtTaxaEntrega.Text) - Converters.C_dblCampo(txtDesconto.Text)
                ' In a single-line If, the statement after the colon belongs to the Else branch,
                ' so the value is negated only when it is not positive.
                If ValorCreditoDesconto > 0 Then CancelaItemNegativo = True Else CancelaItemNegativo = False : ValorCreditoDesconto = -ValorCreditoDesconto
                ' Cupom is never empty after this line, so the name, address and phone lines below
                ' are always added, and only bairro and observation depend on their own values.
                Cupom = "<e>Pedido: " & txtPedido.Text & "</e>" & FuncoesDados.ComCLS.PulaLinhaImpressao
                If Cupom <> "" Then Cupom = Cupom & "<n>Cliente: " & EntregaNOME & "</n>" & FuncoesDados.ComCLS.PulaLinhaImpressao
                ' When the customer's address number is filled in, it is appended after the
                ' street.
                If Cupom <> "" Then Cupom += "<n>Endereco: " & IIf(Trim(CupomEstoque) <> "", EntregaEndereco & ", " & CupomEstoque, EntregaEndereco) & "</n>" & FuncoesDados.ComCLS.PulaLinhaImpressao
                If EntregaBairro <> "" Then Cupom = Cupom & "<n>Bairro: " & EntregaBairro & "</n>" & FuncoesDados.ComCLS.PulaLinhaImpressao
                If Observacao <> "" Then Cupom = Cupom & "<n>Obs. Entr: " & Observacao & "</n>" & FuncoesDados.ComCLS.PulaLinhaImpressao
                If Cupom <> "" Then Cupom = Cupom & "<e>Telefone: " & EntregaTelefone & "</e>" & FuncoesDados.ComCLS.PulaLinhaImpressao
                If Cupom <> "" Then Cupom = FuncoesDados.ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, Cupom, Chr(148), Chr(8), "C:\ms\misterchefnet\misterchefnet.ini", "")
                ' Every ECF model except G-ECF gets a three-second pause before the device is
                ' queried.
                If Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                    FuncoesDados.Sleep(3000)
                End If
                ' The empty-value fallback to the second customer field makes sure the coupon
                ' always gets a value when either field is filled.
                If LojaEntrega = "" And LojaecfNFD <> "" Then LojaEntrega = LojaecfNFD

                ' The current COO and CCF are read from the device one after the other, with a
                ' short pause after each. If either read fails, the code jumps to the emergency
                ' path.
                If Not FuncoesDados.UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, False, False, True) Then GoTo emitenf
                FuncoesDados.Sleep(200)
                COOInicial = FuncoesDados.UsarECF.RetornoTexto
                If Not FuncoesDados.UsarECF.ChecaCCFECF(Config.Config_Perifericos_Modelo_ECF, False, False, True) Then GoTo emitenf
                FuncoesDados.Sleep(200)
                cCCFinal = FuncoesDados.UsarECF.RetornoTexto
                ' With no ECF serial configured, the check screen repeats for as long as it
                ' returns True and the serial is still empty and the operator agrees to retry. A
                ' filled serial or a No answer ends the loop.
                If Config.Config_Perifericos_Serie_ECF.Trim = "" Then
                    Do While FuncoesDados.TelaChecaECF()
                        If Config.Config_Perifericos_Serie_ECF.Trim = "" Then
                            If MsgBox("Erro ao verificar o ECF, tentar novamente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                            Else
                                Exit Do
                            End If
                        Else
                            Exit Do
                        End If
                    Loop
                End If
                ' The Then branch is empty, so a failed coupon falls through to emitenf. A
                ' successful coupon marks ECF as OK and jumps to imprime.
                If Not FuncoesDados.UsarECF.EmiteCupomECF(Config.Config_Perifericos_Modelo_ECF, ClasseFuncoesGerais.ConfigLoja, LojaEntrega, "Mesa", Mesa, Cupom, FuncoesDados.FormataPreco(ValorCreditoDesconto), CancelaItemNegativo, PagtoDinheiro, PagtoCheque, PagtoCartao, PagtoTicket, PagtoContraVale, PagtoAssinada, PagtoCortesia, Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, "997", Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, Config.ConfigServicoECF, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.TerminalNumero, FuncoesDados.ClienteEcfNfe.Nome, FuncoesDados.ClienteEcfNfe.Endereco, FuncoesDados.ClienteEcfNfe.Cidade, False, "", FuncoesDados.ComCLS.comTempECF, Config.CaixaNumero, Config.ConexaoDados, Config.Config_Data_Movimento_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConexaoDadosLocal, COOInicial, cCCFinal, False) Then
                Else
                    FuncoesDados.ECF_OK = True
                    frmAlerta()
                    GoTo imprime
                End If
emitenf:
                ' The emergency path exists only when BNF is available. Without it, a device
                ' failure simply aborts the dispatch.
                If FuncoesDados.TemBNF() Then
                    FuncoesDados.ECF_OK = False
                Else
                    Return False
                End If
                ' A gross-sale check failure is never taken into emergency mode.
                If FuncoesDados.UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then
                    Return False
                End If
                If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                    Return False
                Else
                    ' In emergency mode a document number is entered by hand and recorded for the
                    ' order. The code then jumps straight to relinking, skipping the fiscal-print
                    ' update and the cancelled-item cleanup.
                    If Not FuncoesDados.TelaNotaFiscalNumero Then Return False
                    If FuncoesDados.ComCLS.comTempECF Then
                        If Not FuncoesDados.ComCLS.EmiteImpressoBNF(Mesa, ClasseFuncoesGerais.ConfigLoja, Config.ConexaoDados, Config.ConexaoDadosLocal, FuncoesDados.ComCLS.NumeroBNF, txtTaxaEntrega.Text, Config.CaixaNumero, EntregaNOME, LojaEntrega, FuncoesDados.FormataPreco(FuncoesDados.C_dblCampo(txtSubtotal.Text) + FuncoesDados.C_dblCampo(txtTaxaEntrega.Text)), txtDesconto.Text, txtTotal.Text, PagtoDinheiro, PagtoCheque, PagtoCartao, PagtoTicket, PagtoContraVale, PagtoAssinada, PagtoCortesia, 997) Then Return False
                    End If

                    If Not FuncoesDados.ComCLS.EntregaNotaFiscalInsert(Config.ConexaoDados, Mesa, FuncoesDados.ComCLS.NumeroBNF, FuncoesDados.ComCLS.SerieBNF, FuncoesDados.ComCLS.SubserieBNF) Then Return False
                    GoTo naoimprimirComprovante

                End If
            End If

imprime:
            ' When no COO is known yet, the device is asked again until it answers or the operator
            ' declines. Declining aborts the dispatch.
            If FuncoesDados.C_dblCampo(COOInicial) = 0 Then
                Do
                    If FuncoesDados.UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, True) Then
                        COOInicial = FuncoesDados.UsarECF.RetornoTexto
                        GoTo contravale
                    End If
                Loop Until MsgBox("Problemas com o ECF, deseja tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No
                Return False
            End If

contravale:
            ' The ECF contra-vale uses the same rule as the paper one: positive ticket change on
            ' an order not marked as repique. Success sets both flags that are later passed to
            ' GravaBancoGECF.
            If FuncoesDados.C_dblCampo(FuncoesDados.ComCLS.EntregaTrocoTICKET) > 0 And Not FuncoesDados.ComCLS.EntregaREPIQUE Then
                If FuncoesDados.UsarECF.ContraValeImprimeECF(Config.Config_Perifericos_Modelo_ECF, "Ticket", FuncoesDados.ComCLS.EntregaTrocoTICKET, PagtoTicket, FuncoesDados.ComCLS.comTempECF, Config.ConexaoDadosLocal,
                Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, Config.ConfigEstado, True) Then
                    COOInserido = True
                    CRZInserido = True
                Else
                    MsgBox("Erro ao imprimir o contra vale no ECF !", MsgBoxStyle.Critical, Config.paf_nome)
                    Return False
                End If
            End If
            ' For models other than G-ECF the COO is written against the order and
            ' InseriuCOOTabela is set, which makes gravaImpresso skip its own update. The result
            ' of the insert is not checked.
            If Not Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                If FuncoesDados.ComCLS.UsandoECF Then
                    InseriuCOOTabela = True
                    FuncoesDados.ComCLS.EntregaFiscalInsertCOO(Config.ConexaoDados, txtPedido.Text, True, , COOInicial, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF)
                End If
            Else

                ' For G-ECF the sale is recorded through GravaBancoGECF with the coupon text and
                ' totals. A failure there offers the same BNF emergency path as a device failure.
                If (Not FuncoesDados.ComCLS.GravaBancoGECF(Config.ConexaoDados, False, "0001", Now, , txtPedido.Text, Config.ConexaoDadosLocal, False, ContingenciaECF, COOInserido, PagtoDinheiro, PagtoCheque, PagtoCartao, PagtoTicket, PagtoContraVale, PagtoAssinada, PagtoCortesia, FuncoesDados.FormataPreco(ValorCreditoDesconto), CancelaItemNegativo, -8888, , LojaEntrega, , , "Mesa", Cupom, FuncoesDados.ComCLS.EntregaTrocoTICKET, , , , CRZInserido, 0, 0, , , , FuncoesDados.ClienteEcfNfe.Cidade, , , , 0)) Then
                    If FuncoesDados.TemBNF() Then
                        FuncoesDados.ECF_OK = False
                    Else
                        Return False
                    End If
                    If MsgBox("Problemas com o G-ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                        Return False
                    Else
                        If Not FuncoesDados.TelaNotaFiscalNumero Then Return False
                        If FuncoesDados.ComCLS.comTempECF Then
                            If Not FuncoesDados.ComCLS.EmiteImpressoBNF(Mesa, ClasseFuncoesGerais.ConfigLoja, Config.ConexaoDados, Config.ConexaoDadosLocal, FuncoesDados.ComCLS.NumeroBNF, txtTaxaEntrega.Text, Config.CaixaNumero, EntregaNOME, LojaEntrega, FuncoesDados.FormataPreco(FuncoesDados.C_dblCampo(txtSubtotal.Text) + FuncoesDados.C_dblCampo(txtTaxaEntrega.Text)), txtDesconto.Text, txtTotal.Text, PagtoDinheiro, PagtoCheque, PagtoCartao, PagtoTicket, PagtoContraVale, PagtoAssinada, PagtoCortesia, 997) Then Return False
                        End If
                        If Not FuncoesDados.ComCLS.EntregaNotaFiscalInsert(Config.ConexaoDados, Mesa, FuncoesDados.ComCLS.NumeroBNF, FuncoesDados.ComCLS.SerieBNF, FuncoesDados.ComCLS.SubserieBNF) Then Return False
                        GoTo naoimprimirComprovante
                    End If
                End If
            End If
gravaImpresso:
            ' The fiscal-print update runs only when the COO was not already written above. The
            ' NFD path always reaches it, because it jumps here without setting the flag.
            If Not InseriuCOOTabela Then
                If Not FuncoesDados.ComCLS.EntregaImpressoFiscalUpdate(Config.ConexaoDados, txtPedido.Text) Then Return False
            End If
            ' Cancelled products on the terminal's table are cleaned up before the order is
            ' relinked, and a failure here keeps the order on that table.
            If Not FuncoesDados.ComCLS.CancelaProdutoCanceladoECF(Mesa, Config.ConexaoDados) Then Return False
naoimprimirComprovante:
            ' Relinking the order to -8888 is the last step on every successful path.
            If FuncoesDados.ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, txtPedido.Text, -8888) Then Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
