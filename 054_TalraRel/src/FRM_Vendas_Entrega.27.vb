' Builds and issues the electronic consumer invoice (NFC-e) for a delivery order, then records
' what follows from it. EmitirNFCe collects payment amounts from FuncoesDados.ComCLS, the discount
' and customer fields from the form, the sale items from a dataset query and a tagged footer text.
' It fills an EmissaoNFCe object and passes it to m_NFCe.EmitirNFCe. Only when the returned
' DadosSefaz reports success does it finish any pending TEF card transaction, save sold combos,
' link the invoice number to the order and handle loyalty points. ComandoPagamentoOnline builds
' the command text used to ask whether the order was paid online.
Imports RenbeTia
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports IntegracaoSocioTorcedor.SocioTorcedor
Imports EmissorEletronico
Imports Fidelidade
Imports Util.Conversoes.Converters

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm



    Private Function EmitirNFCe(ByVal GuidNFCe As String, ByVal guidVendaGravarTexto As String) As Boolean

        ' These are all Strings, so each zero branch below stores the text "0" rather than a
        ' number.
        Dim entregaDinheiro, entregaCheque, EntregaCartao, EntregaTicket, EntregaContraVale, EntregaAssinada, EntregaCortesia, PercDesconto, PedidoNum As String


        'grava entrega do caixa físico
        If FuncoesDados.C_decCampo(FuncoesDados.ComCLS.EntregaDINHEIRO) = 0 Then
            entregaDinheiro = 0
        Else
            entregaDinheiro = FuncoesDados.ComCLS.EntregaDINHEIRO
        End If
        If FuncoesDados.C_decCampo(FuncoesDados.ComCLS.EntregaCHEQUE) = 0 Then
            entregaCheque = 0
        Else
            entregaCheque = FuncoesDados.ComCLS.EntregaCHEQUE
        End If
        If FuncoesDados.C_decCampo(FuncoesDados.ComCLS.EntregaCARTAO) = 0 Then
            EntregaCartao = 0
        Else
            EntregaCartao = FuncoesDados.ComCLS.EntregaCARTAO
        End If
        If FuncoesDados.C_decCampo(FuncoesDados.ComCLS.EntregaTICKET) = 0 Then
            EntregaTicket = 0
        Else
            EntregaTicket = FuncoesDados.ComCLS.EntregaTICKET
        End If
        If FuncoesDados.C_decCampo(FuncoesDados.ComCLS.EntregaCONTRAVALE) = 0 Then
            EntregaContraVale = 0
        Else
            EntregaContraVale = FuncoesDados.ComCLS.EntregaCONTRAVALE
        End If
        If FuncoesDados.C_decCampo(FuncoesDados.ComCLS.EntregaASSINADA) = 0 Then
            EntregaAssinada = 0
        Else
            EntregaAssinada = FuncoesDados.ComCLS.EntregaASSINADA
        End If
        If FuncoesDados.C_decCampo(FuncoesDados.ComCLS.EntregaCORTESIA) = 0 Then
            EntregaCortesia = 0
        Else
            EntregaCortesia = FuncoesDados.ComCLS.EntregaCORTESIA
        End If

        PercDesconto = txtDesconto.Text
        ' The discount becomes a fraction of subtotal plus delivery fee, e.g. 10 / (90 + 10) =
        ' 0.1. A zero discount leaves the text unchanged.
        If FuncoesDados.C_decCampo(PercDesconto) <> 0 Then
            PercDesconto = FuncoesDados.C_decCampo(txtDesconto.Text) / FuncoesDados.C_decCampo(FuncoesDados.C_decCampo(txtSubtotal.Text) + FuncoesDados.C_decCampo(txtTaxaEntrega.Text))
        End If

        ' ClienteEcfNfe is shared state. PontosFidelidade set here is read again after emission to
        ' decide on loyalty points.
        FuncoesDados.ClienteEcfNfe.CPF = txtCPF.Text
        FuncoesDados.ClienteEcfNfe.PontosFidelidade = chkFidelidadeWeb.Checked
        FuncoesDados.ClienteEcfNfe.CpfNoCupomFiscal = chkCpfNoCupomFiscal.Checked


        Dim docCliente As String
        If txtCPF.Text <> "" Then
            docCliente = txtCPF.Text
        ElseIf txtCNPJ.Text <> "" Then
            docCliente = txtCNPJ.Text
        End If


        Dim EmissaoNFCe = New EmissaoNFCe
        EmissaoNFCe.GuidNFCe = GuidNFCe
        EmissaoNFCe.ValorDinheiro = entregaDinheiro
        EmissaoNFCe.ValorCheque = entregaCheque
        ' Cards are passed as the per-card list from FuncoesDados.CartoesCredito, so a TEF
        ' discount can be taken off one specific card.
        EmissaoNFCe.ValorCartoes = FuncoesDados.CartoesCredito
        EmissaoNFCe.ValorTicket = EntregaTicket
        EmissaoNFCe.ValorContraVale = EntregaContraVale
        EmissaoNFCe.ValorAssinada = EntregaAssinada
        EmissaoNFCe.ValorCortesia = EntregaCortesia
        EmissaoNFCe.TaxaEntrega = txtTaxaEntrega.Text
        EmissaoNFCe.DescontoSubtotal = txtDesconto.Text
        ' A TEF discount is added to the subtotal discount and taken off the first card whose
        ' value equals the transaction amount. For example, a 50 card with a 5 discount becomes
        ' 45, keeping the payment total in step with the lower sale total. Exit For stops after
        ' that one card.
        If _resultadoTransacao IsNot Nothing AndAlso _resultadoTransacao.Desconto > 0 Then
            EmissaoNFCe.DescontoSubtotal += _resultadoTransacao.Desconto

            For i As Integer = 0 To EmissaoNFCe.ValorCartoes.Length - 1
                Dim cartao As CartaoCredito = EmissaoNFCe.ValorCartoes(i)
                If IsNumeric(cartao.CartaoValor) Then
                    If cartao.CartaoValor = _resultadoTransacao.Transacao.ValorOperacao Then
                        cartao.CartaoValor -= _resultadoTransacao.Desconto
                        ' The modified element is written back into the array.
                        EmissaoNFCe.ValorCartoes(i) = cartao
                        Exit For
                    End If
                End If
            Next
        End If
        EmissaoNFCe.GuidVendaGravar = guidVendaGravarTexto


        ' The home-delivery indicator is read from the NFe table only for non-counter orders.
        ' Otherwise EntregaADomicilio keeps its default.
        If Not itemRetiradaBalcao Then
            Dim sqlEntrega As String = "SELECT IndicadorPresencialDomicilioTelaEnrtega_NFCe FROM NFe"
            FuncoesDados.ComCLS.ProcuraCampoBD1("IndicadorPresencialDomicilioTelaEnrtega_NFCe", Config.ConexaoDadosLocal, sqlEntrega, False, True)
            EmissaoNFCe.EntregaADomicilio = Convert.ToBoolean(FuncoesDados.ComCLS.Retorno1)
        End If


        EmissaoNFCe.Itens = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, FuncoesDados.QueryProdutoNFD(itemNumero, True, False, False), False, False)

        ' CupomEntrega wins when it is not blank. Otherwise the order number comes from
        ' txtPedido.Tag.
        Dim PedidoNumeroEntrega As String = IIf(String.IsNullOrWhiteSpace(FuncoesDados.ComCLS.CupomEntrega), txtPedido.Tag, FuncoesDados.ComCLS.CupomEntrega)
        Dim textoAdicionalNF As String
        ' The footer starts with up to 13 characters of the order number only when internal codes
        ' may be printed and a number exists. The online-paid mark then goes inside the same <e>
        ' tag.
        If (Not Config.Config_Perifericos_NaoImprimir_Codigo_Interno_NoCupom) And (Not String.IsNullOrWhiteSpace(PedidoNumeroEntrega)) Then
            textoAdicionalNF = textoAdicionalNF & "<e>Pedido:" & Mid(PedidoNumeroEntrega, 1, 13)

            Dim sqlPagamentoOnline = ComandoPagamentoOnline(PedidoNumeroEntrega)
            ' Retorno1 is read as PagoOnline only when CampoOptional returns True.
            If FuncoesDados.ComCLS.CampoOptional(Config.ConexaoDados, sqlPagamentoOnline, False, False, "PagoOnline", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                If CBool2(FuncoesDados.ComCLS.Retorno1) Then
                    textoAdicionalNF = textoAdicionalNF & " - PAGO ONLINE"
                End If
            End If

            textoAdicionalNF = textoAdicionalNF & "</e>"
        Else
            ' When no order line is printed, an online payment still gets its own <e>PAGO
            ' ONLINE</e> entry.
            Dim sqlPagamentoOnline = ComandoPagamentoOnline(PedidoNumeroEntrega)
            If FuncoesDados.ComCLS.CampoOptional(Config.ConexaoDados, sqlPagamentoOnline, False, False, "PagoOnline", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                If CBool2(FuncoesDados.ComCLS.Retorno1) Then
                    textoAdicionalNF = textoAdicionalNF & "<e>PAGO ONLINE</e>"
                End If
            End If
        End If


        ' The telephone, customer and address lines are added only if the footer already has text.
        ' The courier line below does not depend on this, and once it is added it enables the
        ' customer and address lines.
        If textoAdicionalNF <> "" Then
            textoAdicionalNF = textoAdicionalNF & vbNewLine & "<e>Telefone:" & Mid(txtTelefone.Text, 1, 11) & "</e>"
        End If

        If lblExibicao.Text <> "" Then
            textoAdicionalNF = textoAdicionalNF & vbNewLine & "<n>Entregador:" & Mid(lblExibicao.Text, 1, 29) & "</n>"
        End If

        If textoAdicionalNF <> "" Then
            textoAdicionalNF = textoAdicionalNF & vbNewLine & "<n>Cliente:" & Mid(txtNome.Text, 1, 32) & "</n>"
        End If

        If textoAdicionalNF <> "" Then
            textoAdicionalNF = textoAdicionalNF & vbNewLine & "<n>"

            Dim textoEnd As String
            textoEnd = "Endereco:" & txtEndereco.Text
            If txtNumero.Text <> "" Then
                textoEnd = textoEnd & ", " & txtNumero.Text & " "
            End If

            If txtComplemento.Text <> "" Then
                textoEnd = textoEnd & "- " & txtComplemento.Text
            End If

            ' The address is passed through FormatarMensagemRodapeEcf with 48 and 2 before it is
            ' closed in the <n> tag.
            textoEnd = FuncoesDados.ComCLS.FormatarMensagemRodapeEcf(textoEnd, 48, 2)
            textoAdicionalNF = textoAdicionalNF & textoEnd

            textoAdicionalNF = textoAdicionalNF & "</n>"
        End If

        ' Neighbourhood and delivery notes are appended on the current line after the closing tag,
        ' even when the footer was otherwise empty.
        If txtBairro.Text <> "" Then
            textoAdicionalNF = textoAdicionalNF & " - Bairro:" & txtBairro.Text
        End If

        If txtObs.Text <> "" Then
            textoAdicionalNF = textoAdicionalNF & " - Obs. Entr:" & txtObs.Text
        End If

        ' Each non-empty promotional message and the resale phrase is trimmed, run through
        ' crtTextoFixo with 40 and 2, and placed on its own line.
        If Config.Config_Conta_Msg_Promocional1 <> "" Then
            textoAdicionalNF = textoAdicionalNF & vbNewLine & crtTextoFixo(Trim(Config.Config_Conta_Msg_Promocional1), 40, 2)
        End If
        If Config.Config_Conta_Msg_Promocional2 <> "" Then
            textoAdicionalNF = textoAdicionalNF & vbNewLine & crtTextoFixo(Trim(Config.Config_Conta_Msg_Promocional2), 40, 2)
        End If
        If Config.Config_Conta_Msg_Promocional3 <> "" Then
            textoAdicionalNF = textoAdicionalNF & vbNewLine & crtTextoFixo(Trim(Config.Config_Conta_Msg_Promocional3), 40, 2)
        End If

        If Config.ConfigFraseRevenda <> "" Then
            textoAdicionalNF = textoAdicionalNF & vbNewLine & crtTextoFixo(Trim(Config.ConfigFraseRevenda), 40, 2)
        End If

        EmissaoNFCe.InformacaoAdicional = textoAdicionalNF

        ' For state RJ, the ClasseFuncoesGerais.CupomManiaRJ text is always appended after the
        ' footer.
        If Config.ConfigEstado = "RJ" Then
            EmissaoNFCe.InformacaoAdicional += vbNewLine & ClasseFuncoesGerais.CupomManiaRJ
        End If

        ' Recipient data is filled for home delivery or when any CPF/CNPJ exists, with CPF
        ' preferred. Convert.ToInt32 throws if txtCodigo or itemLojaCliente is not a valid
        ' integer.
        If EmissaoNFCe.EntregaADomicilio Or Not String.IsNullOrWhiteSpace(txtCPF.Text) Or Not String.IsNullOrWhiteSpace(txtCNPJ.Text) Then
            EmissaoNFCe.CpfCnpjDestinatario = IIf(String.IsNullOrWhiteSpace(txtCPF.Text), txtCNPJ.Text, txtCPF.Text)
            EmissaoNFCe.NomeDestinatario = txtNome.Text
            EmissaoNFCe.CodigoCliente = Convert.ToInt32(txtCodigo.Text)
            EmissaoNFCe.CodigoLojaCliente = Convert.ToInt32(itemLojaCliente)
        End If

        ' The difference passed on is the sum of cash change and ticket change.
        EmissaoNFCe.Diferenca = FuncoesDados.C_decCampo(FuncoesDados.ComCLS.EntregaTrocoDINHEIRO) + FuncoesDados.C_decCampo(FuncoesDados.ComCLS.EntregaTrocoTICKET)

        Dim retEmissaoNFCe = m_NFCe.EmitirNFCe(EmissaoNFCe, True)

        ' On failure, the error is shown and the function returns False before any TEF, combo,
        ' order or loyalty step runs.
        If retEmissaoNFCe.DadosSefaz.Sucesso = False Then
            MessageBox.Show(retEmissaoNFCe.DadosSefaz.MensagemErro, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
            EmitirNFCe = False
            Exit Function
        End If

        Dim NumCOO As String
        NumCOO = retEmissaoNFCe.NumeroNota.ToString

        ' The TEF receipt is printed with the issued note number and series, and the pending
        ' transaction is concluded. Clearing _resultadoTransacao keeps its discount from being
        ' applied to a later invoice.
        If Not _resultadoTransacao Is Nothing AndAlso _resultadoTransacao.Sucesso Then
            FuncoesDados.ComCLS.ComprovanteTEFNaoFiscalImprime(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", _resultadoTransacao, retEmissaoNFCe.NumeroNota, retEmissaoNFCe.NumeroSerie, 1, False)
            TEFFactory.GetInstance.ConcluirTransacaoPendente()
            _resultadoTransacao = Nothing
        End If

        ' Guid.Parse throws if guidVendaGravarTexto is not a valid GUID.
        FuncoesDados.GravarCombosVendidos(comboDesconto, "", "", NumCOO, 0, Guid.Parse(guidVendaGravarTexto))


        ' Links the issued note number to the delivery order number chosen earlier.
        FuncoesDados.ComCLS.EntregaFiscalInsertCOO(Config.ConexaoDados, PedidoNumeroEntrega, True, False, NumCOO, "", "", False, True, False, "")

        ' Points are calculated on subtotal minus discount, e.g. 100 − 10 = 90. This runs only
        ' when FidelidadeWeb is enabled and the customer opted in.
        If Config.Config_Fidelidade_FidelidadeWeb And FuncoesDados.ClienteEcfNfe.PontosFidelidade Then
            Dim subTotalCalculo As Decimal = FuncoesDados.FormataPreco(txtSubtotal.Text) - FuncoesDados.FormataPreco(txtDesconto.Text)
            FidelidadeWeb.CalcularPontosGanhos(subTotalCalculo)
            FidelidadeWeb.TrataPontoFidelidade(NumCOO, Guid.Parse(guidVendaGravarTexto), DateTime.Now)
        End If

        Return True

    End Function

    ''' <summary>
    ''' A null or empty order yields the command with no argument. Otherwise the order is quoted
    ''' with single quotes doubled, so O'K becomes 'O''K'.
    ''' </summary>
    Private Shared Function ComandoPagamentoOnline(ByVal pedido As String) As String
        If String.IsNullOrEmpty(pedido) Then
            Return "VerificaEntregaPagamentoOnline "
        End If
        Return "VerificaEntregaPagamentoOnline '" & pedido.Replace("'", "''") & "'"
    End Function

End Class
