Imports TalraRel.FuncoesDados

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Finaliza Pedido de Entrega"

    Private Function FinalizaEntrega(ByVal itemSuspende As Boolean, ByVal TEFHipercard As Boolean, ByVal TEFPadrao As Boolean) As Boolean

        ' The result starts as False and only the assignment after the whole sequence sets it
        ' True. Every GoTo Final therefore reports failure, while the FrmErase calls on the
        ' success paths report True.
        FinalizaEntrega = False

        'Se o Sistema est apto para executar a funo dever deixar entrar, caso no, ir limpar as variveis e voltar ao sistema para vrios erros e possveis testes
        Try

            'Deixa a tela seguindo com todos os botoes inabilitados e declarando como no final da pgina
            BloqueiaMenu(PbMenuImprimir)

            txtInputDado.Enabled = False

            'Valida se o Numero da Mesa esta liberado ou no. Caso no esteja, seguir
            If Not UsarCLS.ValidaEmAberto(UsarCLS.ConexaoDados, itemNumero) Then GoTo Final


            'Caso o Item seja de entrega DELIVERY, segue por nessa condio
            If itemSuspende = True And itemNovo = False Then

                MsgBox("Esse pedido nao pode ser colocado em espera !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                GoTo Final

            End If

            Dim FinalizaTerminal As Boolean
            ' FinalizaTerminal becomes True when the query returns any row. It decides later
            ' whether pending items are printed or the order is closed.
            If UsarCLS.ProcuraCampos1("Código Produto", UsarCLS.ConexaoDados, "SELECT [Código Produto] FROM [Movimentação] WHERE [Mesa] = " & crtNumero(itemNumero) & " AND ([Encerrado] = 0 OR [Impresso Pendente] = 1)", False) Then
                FinalizaTerminal = True
            Else
                FinalizaTerminal = False
            End If

            'Validao Para Ver se o Valor Total No nulo
            If UsarCLS.UsandoECF() And C_dblCampo(txtSubtotal.Text) <= 0 Then

                MsgBox("Subtotal do pedido igual a zero, nao e possivel finalizar !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                GoTo Final

            End If

            'Validao Para ter certeza que no exista qualquer desconto
            If C_dblCampo(txtDesconto.Text) > 0 Then

                MsgBox("O valor do desconto sera zerado, caso necessario aplique-o novamente !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                DescontoCancela(False)

            End If

            'Caso o sistema seja configurado para verificar Endereos do cliente para casos de entrega
            If UsarCLS.Config_Geral_CIB Then

                'Se o Endereo estiver em branco, apresentar msg e sair da funo para verificao
                If txtEndereco.Text = "" Then

                    MsgBox("Endereço do cliente em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    GoTo Final

                    'Se o Bairro estiver em branco, apresentar msg e sair da funo para verificao
                ElseIf txtBairro.Text = "" Then

                    MsgBox("Bairro do cliente em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    GoTo Final

                End If

            End If

            'Verifica se houve alguma alterao nos dados do cliente
            If Not ClienteUpdate() Then GoTo Final

            'Se no for pedido pedir operador, deixar o operador ativo
            If UsarCLS.Config_Entrega_Pedir_Operador = False Then ArmazenaOperador = UsarCLS.ConfigUsuarioNome

            'Caso a entrega seja para suspender, passar por esse local, deixando ele em Aguardar
            If itemSuspende = True Then

                'Suspende a Entrega
                If Not SuspendeEntrega(UsarCLS.ConexaoDados, itemNumero, False, ArmazenaOperador) Then GoTo Final

                ' A suspended order is cleared from the screen without any fiscal or payment step
                ' and still returns True.
                FrmErase()

            Else

                'Valida antes de entrar para emitir Impresso Fiscal/Emitir NFD, se todos os produtos foram cadastrados para impresso fiscal
                If Not PedidoCompleto(itemNumero, UsarCLS.ConfigLoja) Then GoTo Final

                'Variveis para controle de TEF
                Dim TEFEntrega As Boolean
                Dim Tipo_Cartao As String
                ' Hipercard is checked before the standard TEF, so it wins if both flags are set.
                ' Without TEF, leftover TEF data is cleared.
                If TEFHipercard = False And TEFPadrao = False Then

                    TEFEntrega = False

                    'Garante que variveis de TEF se mantenham limpas caso no seja usado
                    LimpaTxtTEF()

                ElseIf TEFHipercard = True Then

                    TEFEntrega = True
                    TipoTEF = "Hipercard"
                    TipoOperacaoTEF = "CARTAO"

                ElseIf TEFPadrao = True Then

                    TEFEntrega = True
                    TipoTEF = "GPDiscado"
                    TipoOperacaoTEF = "CARTAO"

                End If

                'Caso a Loja use Entrega Central, abrir a tela de seleo e fazer as Regras conforme o movimento
                If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = True And UsarCLS.Config_Entrega_Central_de_Entrega_Central = True And itemNovo = True Then

                    'Caso o Cliente selecione a loja de destino e posteriormente clique em CANCELAR, interromper o sistema
                    If Not TelaEntregaLojaDestino(txtBairro.Text, EntregaCentralLoja) Then GoTo Final

                    'Caso no selecione e no dado o tempo estimado, nem segue nenhum pas, interromper o sistema
                    If Not TempoPedidoCE(EntregaCentralLoja) Then GoTo Final

                End If

                'Variveis para controle de Cupom Fiscal
                Dim controleECF, ControleCupom As Boolean
                ' And binds tighter than Or. No coupon is printed when the expedition coupon is
                ' configured or this terminal is the delivery central. Only ControleCupom reaches
                ' the fiscal block further down.
                If UsarCLS.Config_Entrega_Imprimir_Cupom_Expedicao = True Or UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = True And UsarCLS.Config_Entrega_Central_de_Entrega_Central = True Then

                    ControleCupom = False
                    controleECF = False

                    'Se a rea de Parmetros determinar que no seja impresso, ento permanecer nisso (NO IMPRIME)
                ElseIf UsarCLS.Config_Entrega_Nao_Imprimir_Cupom_Entregador = True Then

                    ControleCupom = True
                    controleECF = False

                Else

                    ControleCupom = True
                    controleECF = True

                End If


                '  Inicio da Finalizao do Cupom/Nota Fiscal, Segue aps esse comentrio te o fim

                Dim TextoFiscalEntIni As String

                'Tela de finalizacao da entrega com as formas de pagamento
                If TelaFinalizaEntrega(itemNaoAceitarPendura, txtTaxaEntrega.Text, itemNumero, itemRetiradaBalcao, txtPedido.Tag, TEFEntrega) Then
                    Util.Formulario.evento()
                Else
                    GoTo Final
                End If

                'Verifica se o Terminal nao e a Central de Entrega
                If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = False Or UsarCLS.Config_Entrega_Central_de_Entrega_Central = False Then

                    'Passa por aqui caso tenha utilizado TEF e tenha Cartes Cadastrados
                    If TEFEntrega = True Then

                        ' Only the first payment slot is sent to TEF, and only with an ECF, a TEF
                        ' licence and a positive amount.
                        If C_dblCampo(EntregaPagamento(1).Valor) > 0 And TipoOperacaoTEF = "CARTAO" And (UsarCLS.UsandoECF = True) And Licenca_TEF = True Then

                            If UsarCLS.ProcuraCampoBD1("Tipo Cartão", UsarCLS.ConexaoDados, "SELECT [Tipo Cartão] FROM [Cartões Crédito] WHERE [Nome Cartão] = '" & Replace(EntregaPagamento(1).Pagamento, "'", "''") & "' AND Loja = " & UsarCLS.ConfigLoja, False) Then

                                Tipo_Cartao = UsarCLS.Retorno1

                            Else

                                ' A card name with no type registered for this store aborts before
                                ' any TEF call.
                                GoTo Final

                            End If

                            If Not PagamentoTEF(Tipo_Cartao, TipoTEF, TipoOperacaoTEF, EntregaPagamento(1).Valor, Me, PwRespostaTEF, txtInputDado, txtTotal.Text, UsarCLS.ConfigEstado) Then GoTo Final

                        End If

                    End If

                End If


                'Salva a Hora Prevista no Caixa para fazer o Fechamento caso no tenha sido impresso
                TextoFiscalEntIni = DateAdd(DateInterval.Minute, C_dblCampo(UsarCLS.TempoPrevistoTelaEntrega), Now())

                'Grava os dados da Entrega na movimentao
                UsarCLS.ClienteTelaEntrega = txtNome.Text

                ' The address is built as "street, number - complement", with each part added only
                ' when filled in.
                UsarCLS.EnderecoTelaEntrega = txtEndereco.Text
                If txtNumero.Text <> "" Then
                    UsarCLS.EnderecoTelaEntrega &= ", " & txtNumero.Text
                End If
                If txtComplemento.Text <> "" Then
                    UsarCLS.EnderecoTelaEntrega &= " - " & txtComplemento.Text
                End If

                UsarCLS.BairroTelaEntrega = txtBairro.Text

                UsarCLS.ObservacaoTelaEntrega = txtObs.Text

                UsarCLS.TelefoneTelaEntrega = txtTelefone.Text

                UsarCLS.NewPedidoTelaEntrega = itemNovo

                If itemNovo = True Then


                    ' Courtesy products are marked as delivered only when the order is new. A
                    ' failed update aborts before the account is created.
                    If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "UPDATE [Produto Cortesia Cliente] SET [Entregue] = 1 WHERE [Código Cliente] = " & ModuloClienteCodigo & " AND [Loja Cliente] = " & ModuloClienteLoja, False) Then GoTo Final

                    If Not UsarCLS.NumeroContaInsert(UsarCLS.ConexaoDados, itemNumero, 0, txtDesconto.Text, False, VazioTxt, 0, MontaTextoPagamento(TextoFiscalEntIni), controleECF, False, "Rot: 2", UsarCLS.arqConfig, UsarCLS.OperadorDesconto, UsarCLS.ExpliqueDesconto, ArmazenaOperador, txtCodigo.Text, "ENTREGA FECHADA", txtTaxaEntrega.Text, UsarCLS.TerminalNumero, "", UsarCLS.ConfigEstado, ECF_OK, UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, Nothing, txtNome.Text, txtEndereco.Text, txtBairro.Text, txtTelefone.Text, txtObs.Text, UsarCLS.RetiradaBalcaoTelaEntrega, itemNovo, TemBNF(), UsarCLS.ValidadorDesconto) Then GoTo Final

                    txtHoraPedido.Tag = Now()

                    'Informao para qual pedido vai para os clculos de Valor de Contra-Vale e Troco
                    UsarCLS.CupomEntrega = UsarCLS.CupomPgto

                Else

                    'Avisar que foi alterada alguma informao, apresentar a tela de finalizao e gerar o cupom
                    If UsarCLS.NumeroContaUpdate(UsarCLS.ConexaoDados, txtPedido.Tag, itemNumero, ArmazenaOperador, UsarCLS.ConfigPeriodo, txtDesconto.Text, UsarCLS.OperadorDesconto, UsarCLS.ExpliqueDesconto, txtCodigo.Text, "ENTREGA FECHADA", UsarCLS.ValidadorDesconto) Then
                        UsarCLS.CupomEntrega = txtPedido.Tag
                    Else
                        GoTo Final
                    End If

                    ' For an existing order, the coupon and the local reprint record are produced
                    ' only when the ECF coupon is enabled.
                    If controleECF = True Then

                        'Fechamento dos Pedidos de Delivery
                        'Tenta abrir o dataset se no conseguir, cria uma NOVA MOVIMENTAO DE SADA
                        If Not UsarCLS.ContaNumeroImprime(UsarCLS.ConexaoDados, itemNumero, UsarCLS.FrmVenda, "ENTREGAS", UsarCLS.arqConfig, "Rot: 2", 0, MontaTextoPagamento(TextoFiscalEntIni), ArmazenaOperador, txtTaxaEntrega.Text, UsarCLS.TerminalNumero, "", UsarCLS.ConfigEstado, ECF_OK, UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, txtNome.Text, txtEndereco.Text, txtBairro.Text, txtTelefone.Text, txtObs.Text, UsarCLS.RetiradaBalcaoTelaEntrega, itemNovo, TemBNF(), False) Then GoTo Final

                        If Not UsarCLS.ReimpressoMesaInsert(UsarCLS.ConexaoDadosLocal, txtPedido.Tag, itemNumero, Now(), ArmazenaOperador, UsarCLS.ConfigPeriodo, "", txtTotal.Text, ModuloClienteCodigo, UsarCLS.ConfigLoja, True, UsarCLS.ConfigDataCaixa, ModuloClienteLoja) Then GoTo Final

                    End If

                End If

                'Caso a Loja nao seja a Central de Entrega, imprime contra-vale, troco e cartoes
                If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = False Or UsarCLS.Config_Entrega_Central_de_Entrega_Central = False Then

                    'Gravao no banco das informaes do Cupom Fiscal
                    If controleECF = True And UsarCLS.UsandoECF() = False And C_dblCampo(UsarCLS.EntregaTrocoTICKET) <> 0 And UsarCLS.EntregaREPIQUE = False Then

                        'Calcula o Troco para Imprimir na Entrega
                        If Not UsarCLS.ContraValeImprime(UsarCLS.ConexaoDados, "CAIXA", UsarCLS.arqConfig, ArmazenaOperador, UsarCLS.CupomEntrega, UsarCLS.EntregaTrocoTICKET) Then GoTo Final

                    End If

                    'Calcula o Troco para Imprimir na Entrega
                    If UsarCLS.Config_Entrega_Imprimir_Troco_Caixa = True Then

                        ' New orders always print the change slip. Edited orders reprint it only
                        ' when the INI key "Reimprime Troco" is on, which defaults to "1".
                        If itemNovo = True OrElse CBool2(UsarCLS.CampoRetornoINI("Entregas", "Reimprime Troco", "1", UsarCLS.arqConfig)) Then
                            If Not UsarCLS.TrocoEntregaImprime(UsarCLS.ConexaoDados, "CAIXA", UsarCLS.arqConfig, txtTelefone.Text, UsarCLS.CupomEntrega, UsarCLS.EntregaTrocoDINHEIRO, UsarCLS.RetiradaBalcaoTelaEntrega, UsarCLS.EntregaTrocoTICKET, UsarCLS.EntregaDINHEIRO, UsarCLS.EntregaCHEQUE, UsarCLS.EntregaCARTAO, UsarCLS.EntregaTICKET, UsarCLS.EntregaCONTRAVALE, UsarCLS.EntregaASSINADA, UsarCLS.EntregaCORTESIA) Then GoTo Final
                        End If

                    End If


                    'Caso passe, quer dizer que pode imprimir os nmeros dos cartes
                    For I As Integer = 1 To 100

                        If CartaoDelivery(I).Valor = "" Then Exit For

                        If Not UsarCLS.ImprimeNumeroCC(UsarCLS.ConexaoDados, "CAIXA", UsarCLS.arqConfig, UsarCLS.CupomEntrega, _
                        txtTelefone.Text, CartaoDelivery(I).Cartao, CartaoDelivery(I).nCartao, CartaoDelivery(I).Seguranca, _
                        CartaoDelivery(I).Validade, CartaoDelivery(I).Valor) Then GoTo Final

                    Next

                End If

                'Se passou daqui significa que finalizou a parte fiscal - pode-se finalizar o pedido e os respectivos pagamentos
                If Not UsarCLS.FechaPedidoDelivery(UsarCLS.ConexaoDados, itemNumero, txtHoraPedido.Tag, UsarCLS.RetiradaBalcaoTelaEntrega, TextoFiscalEntIni, UsarCLS.CupomEntrega, UsarCLS.EntregaDINHEIRO, UsarCLS.EntregaCHEQUE, UsarCLS.EntregaCARTAO, UsarCLS.EntregaTICKET, UsarCLS.EntregaCONTRAVALE, UsarCLS.EntregaASSINADA, UsarCLS.EntregaCORTESIA, UsarCLS.EntregaTrocoDINHEIRO, UsarCLS.EntregaTrocoTICKET, UsarCLS.EntregaREPIQUE, UsarCLS.EntregaPERGUNTO, EntregaCentralLoja, Nothing) Then GoTo Final

                'Caso seja alterao o pedido, excluir todos os pagamentos e inserir novamente
                'Garante que sero acrescentadas apenas as formas utilizadas
                If Not UsarCLS.EntregaDeletePagamento(UsarCLS.ConexaoDados, UsarCLS.CupomEntrega, False) Then GoTo Final

                ' Payment slots start at 1 and stop at the first empty name, with at most 100
                ' slots. Any failed insert aborts.
                For I As Integer = 1 To 100
                    If EntregaPagamento(I).Pagamento = "" Then Exit For
                    If Not UsarCLS.EntregaInsertPagamento(UsarCLS.ConexaoDados, UsarCLS.CupomEntrega, EntregaPagamento(I).Pagamento, EntregaPagamento(I).Valor, EntregaPagamento(I).Codigo, False) Then GoTo Final
                Next


                'Apenas Encerra a Conta quando for realmente necessrio
                If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = True And UsarCLS.Config_Entrega_Central_de_Entrega_Central = True Then

                    ' The delivery central closes the order only when the earlier query found open
                    ' or pending items.
                    If FinalizaTerminal Then
                        UsarCLS.EncerrarPedido(UsarCLS.ConexaoDados, itemNumero, UsarCLS.TerminalNumero)
                    End If

                Else

                    'Caso tenha lanado alguma informao, o Cupom (ENTREGA, segue a configurao normal)
                    If FinalizaTerminal Then
                        'Verifica se realmente h algo a ser impresso, verificando se o ltimo item realmente foi impresso
                        If Not UsarCLS.FinalizaImprimePedido(UsarCLS.ConexaoDados, itemNumero, True, 6, UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, False, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, UsarCLS.UsandoTouch, txtNome.Text, txtEndereco.Text, txtBairro.Text, txtTelefone.Text, txtObs.Text, TextoFiscalEntIni, UsarCLS.RetiradaBalcaoTelaEntrega, itemNovo, UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, False, UsarCLS.ComPrint, 0, 0, UsarCLS.CupomEntrega, "") Then GoTo Final
                    End If

                End If

                'Se for usado ECF para impresso do cupom fiscal, verifica as vias e se era usado TEF
                If ControleCupom = True And Licenca_Terminal_Lancamento = False Then

                    Dim ChecarCOOCancelado As Boolean
                    Dim ImprimirContra As Boolean
                    Dim ExibirMensagemTEF As Boolean

                    ' Without an ECF, an NFD is emitted instead. The customer must be identified
                    ' first.
                    If UsarCLS.UsandoECF() = False Then

                        Dim TextoDescontoNFD As String = txtDesconto.Text
                        If C_dblCampo(TextoDescontoNFD) <> 0 Then
                            ' The discount becomes a fraction of subtotal plus fee: 10.00 / (90.00
                            ' + 10.00) = 0.1. When the discount is zero, the original text is
                            ' passed unchanged.
                            TextoDescontoNFD = C_dblCampo(txtDesconto.Text) / C_dblCampo(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text))
                        End If

                        'Validacao para caso o Cliente NO TEM CHECADO, ento ir para a tela de busca de CPF de cliente, caso no seja encontrado um cliente, travar a Finalizao
                        If NomeClienteECF = "" Then
                            If Not TelaProcuraClienteECFNFD() Then GoTo Final
                        End If

                        Dim NumeroInterno As String

                        'Caso seja usado NFe, validar qual o nmero para poder fazer as inseres no banco de dados dos itens
                        If Util.ConfigFile.Ler("NFe", "Habilitado", "0", Util.ConfigFile.file) = "1" Then
                            If Not UsarCLS.GeraNumeroNFD(Util.Banco.redeServer, False) Then GoTo Final
                            NumeroInterno = UsarCLS.Retorno1
                        End If

                        ' The value passed is total plus discount, the amount before the discount.
                        If Not UsarCLS.EmiteImpressoNFD2(NumeroInterno, txtCodigo.Text, UsarCLS.ConfigLoja, TextoDescontoNFD, itemNumero, UsarCLS.ConexaoDados, "NFD", UsarCLS.arqConfig, UsarCLS.TerminalNumero, QueryProdutoNFD(itemNumero, True, False), txtTaxaEntrega.Text, UsarCLS.ConfigLoja, False, False, C_dblCampo(txtTotal.Text) + C_dblCampo(txtDesconto.Text), NomeClienteECF, CPFClienteECF, EnderecoClienteECF, BairroClienteECF, CEPClienteECF, CidadeClienteECF, TelefoneClienteECF, EstadoClienteECF, InscricaoClienteECF, _
                        1, UsarCLS.EntregaCORTESIA, UsarCLS.FrmVenda, UsarCLS.ConexaoDadosLocal, UsarCLS.CaixaNumero, UsarCLS.ComPAF, UsarCLS.EntregaDINHEIRO, UsarCLS.EntregaCHEQUE, UsarCLS.EntregaCARTAO, UsarCLS.EntregaTICKET, UsarCLS.EntregaCONTRAVALE, UsarCLS.EntregaASSINADA, "N", False, EscolheuTipoCPF, NumeroClienteECF, ComplementoClienteECF, DDDClienteECF) Then GoTo Final
                        ' The NFD route skips the ECF coupon, TEF receipt and contra-vale
                        ' printing. ChecarCOOCancelado is still False there, so the fiscal-print
                        ' update at ECF_Finaliza_1 runs.
                        GoTo ECF_Finaliza_1

                    End If

                    'Caso seja ECF, envia as informaes de endereo e tudo mais juntamente com o dinheiro de pagamento

                    Dim DinheiroECF As String
                    Dim ChequeECF As String
                    Dim CartaoECF As String
                    Dim TicketECF As String
                    Dim ContraValeECF As String
                    Dim ChequeParceladoECF As String
                    Dim CortesiaECF As String

                    'Muda para 0 (zero) caso no tenha sido informado algum valor, para no quebrar o ECF
                    If C_dblCampo(UsarCLS.EntregaDINHEIRO) = 0 Then
                        DinheiroECF = 0
                    Else
                        DinheiroECF = UsarCLS.EntregaDINHEIRO
                    End If

                    If C_dblCampo(UsarCLS.EntregaCHEQUE) = 0 Then
                        ChequeECF = 0
                    Else
                        ChequeECF = UsarCLS.EntregaCHEQUE
                    End If

                    If C_dblCampo(UsarCLS.EntregaCARTAO) = 0 Then
                        CartaoECF = 0
                    Else
                        CartaoECF = UsarCLS.EntregaCARTAO
                    End If

                    If C_dblCampo(UsarCLS.EntregaTICKET) = 0 Then
                        TicketECF = 0
                    Else
                        TicketECF = UsarCLS.EntregaTICKET
                    End If

                    If C_dblCampo(UsarCLS.EntregaCONTRAVALE) = 0 Then
                        ContraValeECF = 0
                    Else
                        ContraValeECF = UsarCLS.EntregaCONTRAVALE
                    End If

                    If C_dblCampo(UsarCLS.EntregaASSINADA) = 0 Then
                        ChequeParceladoECF = 0
                    Else
                        ChequeParceladoECF = UsarCLS.EntregaASSINADA
                    End If

                    If C_dblCampo(UsarCLS.EntregaCORTESIA) = 0 Then
                        CortesiaECF = 0
                    Else
                        CortesiaECF = UsarCLS.EntregaCORTESIA
                    End If

                    Dim EntraECF12 As String
                    Dim EntraECF13 As String
                    Dim EntraECF15 As String
                    Dim infoCPF As String

                    Dim controleGorjeta As Boolean = False
                    ' The delivery fee minus the discount goes to the printer as a positive
                    ' amount, with the sign carried by controleGorjeta. Fee 5.00 and discount 2.00
                    ' give 3.00 and True. Fee 2.00 and discount 5.00 give 3.00 and False. Zero
                    ' gives 0 and False.
                    Dim valorGorjeta As Decimal = UsarCLS.C_dblCampo(txtTaxaEntrega.Text) - UsarCLS.C_dblCampo(txtDesconto.Text)
                    If valorGorjeta > 0 Then
                        controleGorjeta = True
                    Else
                        controleGorjeta = False
                        valorGorjeta = -valorGorjeta
                    End If

                    If UsarCLS.ComPAF = True Then
                        ' Each header field is cut to a fixed width: MD-5 to 35 characters, order
                        ' to 13, phone to 11, driver to 29, client to 32. The address is not cut.
                        EntraECF15 = EntraECF15 & "<n>MD-5:" & Mid(UsarCLS.paf_md5, 1, 35) & "</n>" & Chr(13) & Chr(10)
                    End If

                    If UsarCLS.CupomEntrega <> "" Then
                        EntraECF15 = EntraECF15 & "<e>Pedido:" & Mid(UsarCLS.CupomEntrega, 1, 13) & "</e>"
                    End If
                    ' Phone, client and address lines are added only when an earlier line already
                    ' exists, so each starts with a line break.
                    If EntraECF15 <> "" Then
                        EntraECF15 = EntraECF15 & Chr(13) & Chr(10) & "<e>Telefone:" & Mid(txtTelefone.Text, 1, 11) & "</e>"
                    End If
                    If PBExibicao.Text <> "" Then
                        EntraECF15 = EntraECF15 & Chr(13) & Chr(10) & "<n>Entregador:" & Mid(PBExibicao.Text, 1, 29) & "</n>"
                    End If
                    If EntraECF15 <> "" Then
                        EntraECF15 = EntraECF15 & Chr(13) & Chr(10) & "<n>Cliente:" & Mid(txtNome.Text, 1, 32) & "</n>"
                    End If
                    If EntraECF15 <> "" Then
                        EntraECF15 = EntraECF15 & Chr(13) & Chr(10) & "<n>Endereco:" & txtEndereco.Text
                        If txtNumero.Text <> "" Then
                            EntraECF15 = EntraECF15 & ", " & txtNumero.Text & " "
                        End If
                        If txtComplemento.Text <> "" Then
                            EntraECF15 = EntraECF15 & "- " & txtComplemento.Text
                        End If
                        EntraECF15 = EntraECF15 & "</n>"
                    End If
                    If txtBairro.Text <> "" Then
                        EntraECF15 = EntraECF15 & " - Bairro:" & txtBairro.Text
                    End If
                    If txtObs.Text <> "" Then
                        EntraECF15 = EntraECF15 & " - Obs. Entr:" & txtObs.Text
                    End If
                    If EntraECF15 <> "" Then
                        EntraECF15 = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, EntraECF15, Chr(148), Chr(8))
                    End If

                    ' Every model except G-ECF waits 3 seconds before the printer is queried.
                    If UsarCLS.Config_Perifericos_Modelo_ECF <> "G-ECF" Then Sleep(3000)

                    ' The customer document is taken from the CPF field first, then CNPJ, then the
                    ' till's configured default.
                    If txtCPF.Text <> "" Then
                        infoCPF = txtCPF.Text
                    ElseIf txtCNPJ.Text <> "" Then
                        infoCPF = txtCNPJ.Text
                    Else
                        infoCPF = ReadConfig("Caixa", "CPF ou CNPJ", "", UsarCLS.arqConfig)
                    End If

ImprimirCupomFiscal:

                    ' COO is read first, then CCF, each followed by a 200 ms pause. Both are
                    ' handed to EmiteCupomECF as its last two arguments. If either read or the
                    ' emission fails, control falls through to the retry and emergency handling
                    ' below.
                    If UsarECF.ChecaCOOECF(UsarCLS.Config_Perifericos_Modelo_ECF, False, False) Then

                        Sleep(200)
                        EntraECF13 = UsarECF.RetornoTexto

                        If UsarECF.ChecaCCFECF(UsarCLS.Config_Perifericos_Modelo_ECF, False, False) Then

                            Sleep(200)
                            EntraECF12 = UsarECF.RetornoTexto

                            If UsarECF.EmiteCupomECF(UsarCLS.Config_Perifericos_Modelo_ECF, _
                            UsarCLS.ConfigLoja, infoCPF, "Mesa", itemNumero, EntraECF15, _
                            FormataPreco(valorGorjeta), controleGorjeta, DinheiroECF, ChequeECF, _
                            CartaoECF, TicketECF, ContraValeECF, ChequeParceladoECF, CortesiaECF, _
                            UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, _
                            "997", _
                            UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, UsarCLS.ConfigServicoECF, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, _
                            UsarCLS.TerminalNumero, "", "", False, _
                            "", UsarCLS.ComPAF, UsarCLS.CaixaNumero, UsarCLS.ConexaoDados, _
                            UsarCLS.Config_Data_Movimento_ECF, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.ConexaoDadosLocal, EntraECF13, EntraECF12) Then

                                ' Marks the fiscal print as successful for the rest of the form
                                ' and skips the emergency branch.
                                ECF_OK = True
                                frmAlerta()
                                GoTo ECF_Finaliza

                            End If

                        End If

                    End If

                    ' A retry prompt is offered only while a card transaction is pending. Without
                    ' TEF, a printer failure goes straight to the emergency decision.
                    If ImprimirTEF = True Then

                        If MsgBox("Problemas com o ECF, deseja tentar imprimir o cupom novamente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                            GoTo ImprimirCupomFiscal
                        Else

                            ImprimirTEF = False
                            ' Declining the retry leaves the card transaction unconfirmed before
                            ' the emergency invoice path is tried.
                            UsarTEF.Nao_Confirma_TEF(TipoTEF, Tipo_Cartao, NSU)

                            FrmEvento()
                            Me.Focus()
                            focoAplicativo("MisterChefNet")

                            If UsarTEF.Resposta_Negativa_TEF <> "" Then MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Critical, "TEF")

                            ' This does not leave the function. Execution continues into the
                            ' emergency invoice path below, which either ends at Final or at
                            ' Finaliza_Cupom.
                            FinalizaEntrega = False

                        End If

                    End If

                    'Emisso de Nota Fiscal Modelo 2 caso no esteja em operao emergencial
                    If TemBNF() Then
                        ECF_OK = False
                    Else
                        PedidoDelete()
                        GoTo Final
                    End If

                    ' A gross-sale limit error from the ECF never offers emergency mode. The order
                    ' is deleted.
                    If UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then
                        PedidoDelete()
                        GoTo Final
                    End If

                    ' Answering No here deletes the order instead of issuing a manual invoice.
                    If (MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No) Then
                        PedidoDelete()
                        GoTo Final
                    End If

                    'Se usou guarda o Valor e o Nmero da Nota Fiscal
                    If Not TelaNotaFiscalNumero() Then
                        PedidoDelete()
                        GoTo Final
                    End If

                    ' The printed series-2 invoice is emitted only with PAF. Without PAF, only the
                    ' number typed in TelaNotaFiscalNumero is stored.
                    If (UsarCLS.ComPAF = True) Then
                        'Emitir Nota Fiscal Modelo 2 - CRO
                        If Not UsarCLS.EmiteImpressoBNF(itemNumero, UsarCLS.ConfigLoja, UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal, UsarCLS.NumeroBNF, txtTaxaEntrega.Text, UsarCLS.CaixaNumero, txtNome.Text, infoCPF, FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text)), txtDesconto.Text, txtTotal.Text, DinheiroECF, ChequeECF, CartaoECF, TicketECF, ContraValeECF, ChequeParceladoECF, CortesiaECF, "997", "N") Then
                            'Caso tenha erro, apenas deleta tudo e segue adiante
                            PedidoDelete()
                            GoTo Final
                        End If
                    End If

                    'Inserta a Nota Fiscal no Banco para ser imprimida na Finalizao do pedido
                    If UsarCLS.EntregaNotaFiscalInsert(UsarCLS.ConexaoDados, itemNumero, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, False) Then
                        ' Finaliza_Cupom skips ECF_Finaliza_1, so an emergency invoice never runs
                        ' the fiscal-print update or the gross-sale product cancellation.
                        GoTo Finaliza_Cupom
                    Else
                        PedidoDelete()
                        GoTo Final
                    End If
ECF_Finaliza:
                    'Validao Final e pega os valores de nmero de Cupom Fiscal
                    If C_dblCampo(EntraECF13) = 0 Then
                        While True
                            If UsarECF.ChecaCOOECF(UsarCLS.Config_Perifericos_Modelo_ECF, True, False) Then
                                EntraECF13 = UsarECF.RetornoTexto
                                Exit While
                            ElseIf MsgBox("Problemas com o ECF, deseja tentar novamente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then

                                ' Giving up without TEF just aborts. With TEF, the card
                                ' transaction is first left unconfirmed so it is not kept.
                                If ImprimirTEF = False Then
                                    EntraECF13 = Nullo
                                    GoTo Final
                                Else

                                    ImprimirTEF = False
                                    EntraECF13 = Nullo

                                    UsarTEF.Nao_Confirma_TEF(TipoTEF, Tipo_Cartao, NSU)

                                    FrmEvento()
                                    Me.Focus()
                                    focoAplicativo("MisterChefNet")

                                    If UsarTEF.Resposta_Negativa_TEF <> "" Then MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")

                                    GoTo Final

                                End If

                            End If
                        End While
                    End If

                    'Para impresso de comprovantes de cartes em ECF's que aceitam C.C.F. e C.O.O.
                    If ImprimirTEF = True Then

                        Dim CaminhoArquivoTEF As String

                        If Not UsarCLS.Config_Perifericos_TEF_Dedicado Then

                            ' Response file name without a dedicated TEF: path, response folder,
                            ' then "\INTPOS." plus the TEF terminal padded to 3 digits, so
                            ' terminal 1 gives INTPOS.001.
                            CaminhoArquivoTEF = UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\INTPOS." & Util.Numero.fixo(UsarTEF.Terminal_TEF, 3, False)

                        Else

                            ' With a dedicated TEF and no NSU, there is no receipt file. Card
                            ' printing and confirmation are both skipped.
                            If UsarCLS.C_dblCampo(NSU) = 0 Then GoTo Final_ECF_Finaliza

                            ' Dedicated TEF file name is the NSU plus the till number padded to 3
                            ' digits, so NSU 1234 on till 3 gives 1234.003.
                            CaminhoArquivoTEF = UsarTEF.Config_Caminho_TEF & NSU & "." & UsarCLS.Formata_Numero_Fixo(UsarCLS.CaixaNumero, 3, 0)

                        End If

                        'Caso consiga imprimir o primeiro, tenta imprimir o segundo..
                        If UsarECF.ImprimeTEFECF(UsarCLS.Config_Perifericos_Modelo_ECF, CaminhoArquivoTEF, UsarTEF.Config_Vias_TEF, CartaoECF, "Cartao", UsarCLS.CaixaNumero, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF) Then

                            TEFEntrega = True
                            ExibirMensagemTEF = True
                            Sleep(500)
                            ' The card transaction is confirmed only after its receipt has printed
                            ' on the ECF. If printing fails, it is left unconfirmed instead.
                            UsarTEF.Confirma_TEF(False, TipoTEF, Tipo_Cartao, NSU)

                        Else

                            UsarTEF.Nao_Confirma_TEF(TipoTEF, Tipo_Cartao, NSU)

                            FrmEvento()
                            Me.Focus()
                            focoAplicativo("MisterChefNet")

                            If UsarTEF.Resposta_Negativa_TEF <> "" Then MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")

                            ImprimirTEF = False

                        End If

                    End If

Final_ECF_Finaliza:

                    ' The store contra-vale is printed on the ECF only when there is ticket change
                    ' and the payment is not repique. A print failure aborts.
                    If C_dblCampo(UsarCLS.EntregaTrocoTICKET) > 0 And UsarCLS.EntregaREPIQUE = False Then
                        'Imprime o Contra-Vale da Loja se necessrio

                        If UsarECF.ContraValeImprimeECF(UsarCLS.Config_Perifericos_Modelo_ECF, "Ticket", UsarCLS.EntregaTrocoTICKET, TicketECF, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.ConfigEstado) Then
                            ImprimirContra = True
                            ExibirMensagemTEF = True
                        Else
                            MsgBox("Erro ao imprimir o contra-vale no ECF !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                            GoTo Final
                        End If

                    End If


                    'Pega o ttulo do Cupom do ECF e grava no Banco de Dados
                    If UsarCLS.Config_Perifericos_Modelo_ECF <> "G-ECF" Then

                        If UsarCLS.UsandoECF() Then
                            ' Setting this flag makes ECF_Finaliza_1 skip
                            ' EntregaImpressoFiscalUpdate, because the COO has just been recorded
                            ' here.
                            ChecarCOOCancelado = True
                            UsarCLS.EntregaFiscalInsertCOO(UsarCLS.ConexaoDados, UsarCLS.CupomEntrega, True, False, EntraECF13, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Numero_ECF, False)
                        End If

                    Else

                        'No modelo G-ECF, os comprovantes do cupom so gravados no banco de dados, no final da operao
                        If Not UsarCLS.GravaBancoGECF(UsarCLS.ConexaoDados, False, "0001", Now(), UsarCLS.ConsultaNomePC, _
                            UsarCLS.CupomEntrega, UsarCLS.ConexaoDadosLocal, False, TEFEntrega, ImprimirContra, DinheiroECF, ChequeECF, _
                            CartaoECF, TicketECF, ContraValeECF, ChequeParceladoECF, CortesiaECF, FormataPreco(valorGorjeta), controleGorjeta, _
                            itemNumero, "", infoCPF, "", "", UsarCLS.FrmVenda, EntraECF15, UsarCLS.EntregaTrocoTICKET, False, "C:\Ms\MisterChefNet\TEF\Req\Arquivo." & C_dblCampo(UsarCLS.CaixaNumero).ToString("000"), _
                            TipoTEF, _
                            ExibirMensagemTEF, 0, 0, False, "") Then

                            If TemBNF() Then
                                ECF_OK = False
                            Else
                                PedidoDelete()
                                GoTo Final
                            End If

                            If MsgBox("Problemas com o G-ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No Then
                                PedidoDelete()
                                GoTo Final
                            End If

                            'Se usou guarda o Valor e o Nmero da Nota Fiscal
                            If Not TelaNotaFiscalNumero() Then
                                PedidoDelete()
                                GoTo Final
                            End If

                            If (UsarCLS.ComPAF = True) Then
                                'Emitir Nota Fiscal Modelo 2 - CRO
                                If Not UsarCLS.EmiteImpressoBNF(itemNumero, UsarCLS.ConfigLoja, UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal, UsarCLS.NumeroBNF, txtTaxaEntrega.Text, UsarCLS.CaixaNumero, txtNome.Text, infoCPF, FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text)), txtDesconto.Text, txtTotal.Text, DinheiroECF, ChequeECF, CartaoECF, TicketECF, ContraValeECF, ChequeParceladoECF, CortesiaECF, "997", "N") Then
                                    'Caso tenha erro, apenas deleta tudo e segue adiante
                                    PedidoDelete()
                                    GoTo Final
                                End If
                            End If

                            'Inserta a Nota Fiscal no Banco para ser imprimida na Finalizao do pedido
                            If UsarCLS.EntregaNotaFiscalInsert(UsarCLS.ConexaoDados, itemNumero, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, False) Then
                                GoTo Finaliza_Cupom
                            Else
                                PedidoDelete()
                                GoTo Final
                            End If
                        End If
                    End If

ECF_Finaliza_1:

                    ' The fiscal-print update runs only when the COO was not already recorded in
                    ' the ECF branch.
                    If ChecarCOOCancelado = False Then
                        If Not UsarCLS.EntregaImpressoFiscalUpdate(UsarCLS.ConexaoDados, UsarCLS.CupomEntrega, False, False) Then GoTo Final
                    End If


                    'Verifica se houve algum problema com o Limitador de Venda Bruta do ECF para cancelar o produto que no foi impresso no Cupom
                    If Not UsarCLS.CancelaProdutoCanceladoECF(itemNumero, UsarCLS.ConexaoDados, False) Then GoTo Final

                End If

Finaliza_Cupom:

                'Altera a hora de finalizar o pedido para 8888 dessa forma, o sistema ir entender que o pedido est PAGO
                If UsarCLS.CupomDeliveryUpdate(UsarCLS.ConexaoDados, UsarCLS.CupomEntrega, -8888, False) Then

                    FrmErase()

                Else
                    GoTo Final
                End If

            End If

            'Como foi encerrado corretamente, devolve VERDADEIRO
            FinalizaEntrega = True

        Catch ex As Exception

            ' Any unexpected exception is shown and the function returns False. Work already
            ' printed or saved before it stays as it is.
            MsgBox(ex.Message)
            GoTo Final

        Finally

            'Libera as opes da tela
            PwRespostaTEF.Visible = False
            ' Leaving the Try block, including every GoTo Final jump to the label after End Try,
            ' runs this Finally block. The TEF panel, input field and menu are always restored,
            ' whatever the outcome.
            LimpaeFoco(txtInputDado, False)
            DesbloqueiaMenu(Me.PbMenuImprimir, Shortcut.F3)

        End Try

Final:

    End Function

#End Region

End Class
