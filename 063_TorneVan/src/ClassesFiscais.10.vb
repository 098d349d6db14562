' Closes an open fiscal coupon on the ECF printer and registers its payments. EncerraCupom drives
' the sequence: totalize the sale, fill in COO/CCF, build the state-specific footer, log the sale
' once in the local [ECF LOG LOCAL] table, print the payments through
' ImprimeTodasasFormasdePagamento, then close the coupon. Both methods share ECF replies through
' Me.RetornoTexto, which each ECF query overwrites, so it must be read right after the call that
' filled it. Any failed step returns False at once, so the steps after it never run.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ECF.Bematech
Imports ClassesMisterChefNet.BancoDados.Util


Partial Public Class ClassesFiscais


#Region "Fecha Cupom"
    ''' <summary>
    ''' Returns True only when totalization, COO/CCF lookup, logging, payment printing and closing
    ''' all succeed. On the ModoSistema.TeddyUser path it also needs the NFC-e key update to
    ''' succeed. An exception is logged through ComCLS.cErro and the method returns False.
    ''' </summary>
    Public Function EncerraCupom(telaOrigem As String, ModeloECF As String, arzMesa As String, MensagemRodape As String, _
                                 ValorAcrescimoDesconto As String, ehAcrescimo As Boolean, ValorDinheiro As String, _
                                 ValorCheque As String, ValorCartao As String, ValorTicket As String, ValorCV As String, _
                                 ValorPendura As String, ValorCortesia As String, LojaECF As String, CPF_CNPJ As String, _
                                 UF As String, SerieECF As String, CodigoComplemento As String, chkBruta As Boolean, _
                                 ConferenciaImprime As Boolean, RegimeEspecial As Boolean, Servico As Boolean, NomeAdquirente As String, _
                                 Endereco As String, comTempECF As Boolean, CaixaECF As String, ConnR As String, ConfigDiaECF As String, _
                                 NumeroECF As String, ConnL As String, arzCOO As String, arzCCF As String, IiemNumero As String, _
                                 Optional G_ECF As Boolean = False, Optional MostraErro As Boolean = True, _
                                 Optional arzTaxaServico As Decimal = Nothing, Optional ValorSinal As String = "0", _
                                 Optional ValorConsumacao As String = "0", Optional ValorTotalConta As Decimal = Nothing, _
                                 Optional DarumaCPFFinalCupomPeltebex As Boolean = False, Optional Varios_ECF As Boolean = False, _
                                 Optional ValorTroco As Double = Nothing, Optional ByVal taxaEntrega As Decimal = 0, _
                                 Optional ByVal acrescimoFracionado As Decimal = 0, Optional ByVal nomeSetorVenda As String = "", _
                                 Optional ByVal cartoes As Object = Nothing, Optional ByVal guidVendaGravar As String = Nothing, Optional ByVal multiplosRecebimentos As Boolean = False, Optional ByVal nomeCartao As String = "Cartao") As Boolean

        Dim SubTotalAchou As Boolean = False

        Dim subtotalAcres As String
        Dim _STRECF As String

        Dim SubTotal_ECF As String

        Dim SUBtotalSemconsumacao As Decimal = 0

        Dim ValorNota As Decimal

        Dim arzTipoAcrDesc As String

        Dim valorTotaldosPagamentos As Decimal

        Dim valorDesconto As Decimal
        Dim valorAcrescimo As Decimal


        Try
            ' Reads the ECF subtotal before totalization and keeps it in SubTotal_ECF so it can be
            ' restored later.
            SubTotalAchou = CupomSubtotalECF(ModeloECF)
            SubTotal_ECF = Me.RetornoTexto

            SUBtotalSemconsumacao = ComCLS.C_decCampo(SubTotal_ECF) + ComCLS.C_decCampo(ValorConsumacao)

            valorAcrescimo = 0
            valorDesconto = 0

            valorTotaldosPagamentos = 0

            ' Normalizes the adjustment to the price format before it reaches TotalizaECF and the
            ' later CDbl/CDec2 conversions.
            ValorAcrescimoDesconto = ComCLS.FormataPreco(ValorAcrescimoDesconto)

            If Not TotalizaECF(telaOrigem, ModeloECF, arzMesa, ValorAcrescimoDesconto, ehAcrescimo, LojaECF, CPF_CNPJ, UF, SerieECF, _
                                      CodigoComplemento, chkBruta, ConferenciaImprime, RegimeEspecial, Servico, NomeAdquirente, Endereco, _
                                      comTempECF, ConnR, NumeroECF, ConfigDiaECF, CaixaECF, ConnL, arzCOO, arzCCF, IiemNumero, _
                                      G_ECF, MostraErro, arzTaxaServico, ValorConsumacao, taxaEntrega, acrescimoFracionado, guidVendaGravar) Then
                ' Flags that totalization failed so other code can see that this coupon did not
                ' reach the totalized state.
                ComCLS.ErroCupomTotalizado = True
                Return False
            End If


            Dim arzAcrDesc As String
            Dim ValorTotalCupom As String
            Dim ValorSubtotalAcres As String
            Dim X As String
            Dim inscricaoEstadual As String

            arzTipoAcrDesc = ""
            subtotalAcres = ""
            ValorSubtotalAcres = ""
            arzAcrDesc = ""

            ' A COO of zero means the caller did not supply it, so it is queried from the ECF. If
            ' that query fails, the coupon stays unclosed.
            If CDec2(arzCOO) = 0 Then
                If ChecaCOOECF(ModeloECF, True, False, True) Then
                    arzCOO = Me.RetornoTexto
                Else
                    Return False
                End If
            End If

            ' Same rule for CCF: a zero value is filled from the ECF, and a failed query aborts.
            If CDec2(arzCCF) = 0 Then
                If ChecaCCFECF(ModeloECF, True, False, True) Then
                    arzCCF = Me.RetornoTexto
                Else
                    Return False
                End If
            End If

            ' Keeps the pre-totalization subtotal, because the MG and PB branches below overwrite
            ' SubTotal_ECF to build the footer value.
            _STRECF = SubTotal_ECF

            ' Reads the subtotal again after totalization, so subtotalAcres holds the amount
            ' including any surcharge or discount. This value is logged further down.
            If CupomSubtotalECF(ModeloECF) Then
                subtotalAcres = Me.RetornoTexto

                If UF = "MG" Then
                    ' Turns the subtotal into cents without separators: a reply that parses to
                    ' 12.34 becomes "1234". Right(…, 8) keeps at most the last eight digits, so
                    ' 1234567.89 yields "23456789".
                    SubTotal_ECF = CStr(CDbl(Me.RetornoTexto) * 100)
                    MensagemRodape = Replace(MensagemRodape, "<[VALOR]>", Right(SubTotal_ECF, 8))
                End If

                If UF = "RJ" Then
                    inscricaoEstadual = IEMFD(ModeloECF)
                    ' Strips dots, dashes and slashes so the state registration reaches the RJ
                    ' message as digits only.
                    inscricaoEstadual = inscricaoEstadual.Replace(".", "").Replace("-", "").Replace("/", "")
                    ClasseFuncoesGerais.MsgCupomManiaRJ(MensagemRodape, arzCOO, NumeroECF, inscricaoEstadual)
                End If

                If UF = "PB" Then
                    SubTotal_ECF = CStr(CDbl(Me.RetornoTexto) * 100)
                    MensagemRodape = Replace(MensagemRodape, "<[VALOR]>", Right(SubTotal_ECF, 8))
                    ' Pads the COO to six digits, for example 42 becomes "000042". Convert.ToInt32
                    ' throws if arzCOO is not numeric, and that exception lands in the Catch.
                    MensagemRodape = Replace(MensagemRodape, "<[COO]>", Convert.ToInt32(arzCOO).ToString("000000"))
                End If

                ' The DF message is added only when the incentive message is enabled in Config.
                If UF = "DF" And Config.ExibirMsgIncentivoFiscal Then
                    MensagemRodape = ClasseFuncoesGerais.MsgNotaLegalDF(MensagemRodape, arzCOO, SerieECF, ModeloECF)
                End If
            Else
                Return False
            End If

            SubTotal_ECF = _STRECF

            ' The type is set to "D" only for a nonzero discount. Surcharges and zero adjustments
            ' leave it empty.
            If CDec2(ValorAcrescimoDesconto) <> 0 And Not ehAcrescimo Then
                arzTipoAcrDesc = "D"
            End If

            SubTotalAchou = CupomSubtotalECF(ModeloECF)
            If Not SubTotalAchou Then
                Return False
            End If

            ' ValorNota is the post-totalization subtotal that both branches below adjust back.
            ValorNota = ComCLS.C_decCampo(Me.RetornoTexto)

            ' For a surcharge, the value is logged as the coupon-total field and subtracted: a
            ' subtotal of 110 with a surcharge of 10 logs 100. For a discount, it is logged in
            ' arzAcrDesc and added back: 90 with a discount of 10 also logs 100.
            If ehAcrescimo Then
                arzAcrDesc = "0"
                ValorTotalCupom = ComCLS.FormataPreco(ValorAcrescimoDesconto)
                ValorSubtotalAcres = CStr(CDbl(ValorNota) - CDbl(ValorAcrescimoDesconto))
            Else
                ValorTotalCupom = "0"
                arzAcrDesc = ComCLS.FormataPreco(ValorAcrescimoDesconto)
                ValorSubtotalAcres = CStr(CDbl(ValorNota) + CDbl(ValorAcrescimoDesconto))
            End If


            ' Looks for an existing log row with this ECF serial and COO. A retried close of the
            ' same coupon then does not insert a second row.
            X = " SELECT COO FROM [ECF LOG LOCAL]  WHERE [Nº Serie ECF] = " & _
                Util.Texto.banco(SerieECF, 0, False) & " AND COO = " & _
                Util.Numero.banco(arzCOO, False)

            ComCLS.CampoOptional(ConnL, X, False, False, "COO")


            ' Logs only when the lookup returned nothing. Cash, cheque, card, ticket, CV, pendura
            ' and cortesia amounts are passed separately so the cash register records each payment
            ' method.
            If String.IsNullOrWhiteSpace(ComCLS.Retorno1) Then
                'gravando no caixa nas devidas formas de pagamento

                If Not ComCLS.logECF(ConnL, False, SerieECF, arzCCF, arzCOO, Now, ValorSubtotalAcres, arzAcrDesc, "V", ValorTotalCupom, "V", ComCLS.FormataPreco(CDec2(subtotalAcres)), _
                    "N", 0, arzTipoAcrDesc, NomeAdquirente, CPF_CNPJ, True, ConfigDiaECF, CaixaECF, LojaECF, NumeroECF, 0, 0, _
                    0, "", False, False, _
                    ValorDinheiro, ValorCheque, ValorCartao, ValorTicket, ValorCV, ValorPendura, ValorCortesia, _
                    False, False, False, False, "", "", "", "", _
                    "", "", "", "", "", "", arzTaxaServico, nomeSetorVenda, Nothing, 0, guidVendaGravar, _
                    False, Nothing, Nothing, Nothing, 0) Then

                    Return False

                End If
            End If

            ' ImpFPG stays False unless every payment was sent. Other members can use it to tell
            ' whether payment registration completed.
            ImpFPG = False

            If Not ImprimeTodasasFormasdePagamento(ModeloECF, ValorDinheiro, ValorCheque, ValorCartao, ValorTicket, ValorCV, ValorPendura, ValorCortesia, G_ECF, ValorSinal, cartoes, multiplosRecebimentos, nomeCartao, SerieECF) = True Then
                Return False
            End If

            ImpFPG = True

            Dim ImpAquir As String = ""

            ' Builds the tax-transparency text from the footer, COO and serial. It is handed
            ' separately to FechaCupomECF.
            ImpAquir = ComCLS.SetTextoLeiOlhoNoImposto(MensagemRodape, arzCOO, SerieECF)

            ' Fits the footer to what each printer family accepts. The first two model strings get
            ' 48 columns by 7 lines. The next two get a cut to 384 characters, which is 48 × 8.
            ' All others get 48 columns by 8 lines.
            If InStr(ModeloECF, "ELGIN") > 0 Or InStr(ModeloECF, "SWEDA MFD") Then
                MensagemRodape = ComCLS.FormatarMensagemRodapeEcf(MensagemRodape, 48, 7)
            ElseIf InStr(ModeloECF, "EPSON") > 0 Or InStr(ModeloECF, "DARUMA") > 0 Then
                MensagemRodape = Mid(MensagemRodape, 1, 384)
            Else
                'ISSO E MENSAGEM NA 8 LINHAS
                MensagemRodape = ComCLS.FormatarMensagemRodapeEcf(MensagemRodape, 48, 8)

            End If

            ' Buyer CPF/CNPJ, name and address are printed at closing only when this flag is set.
            ' Otherwise empty strings are passed.
            If DarumaCPFFinalCupomPeltebex Then
                If FechaCupomECF(ModeloECF, MensagemRodape, UF, G_ECF, CPF_CNPJ, NomeAdquirente, Endereco, ImpAquir) Then
                Else
                    Return False
                End If

            Else
                If FechaCupomECF(ModeloECF, MensagemRodape, UF, G_ECF, "", "", "", ImpAquir) Then
                Else
                    Return False
                End If
            End If


            ' In TeddyUser mode, the NFC-e access key returned for this COO is written to the log
            ' row matched by COO and serial. If that update fails the method returns False, even
            ' though the coupon was already closed on the device.
            If Config.MODO_SISTEMA = ModoSistema.TeddyUser Then
                If _ecfBema.RetornaChaveAcessoNFCe(arzCOO) Then
                    Dim nfce_chave As String = _ecfBema.ExibeRetorno
                    Dim sqlUpdate As String = "UPDATE [ECF LOG LOCAL] SET chave_nfe = " & Util.Texto.banco(nfce_chave, 0, False) & " WHERE COO = " & Util.Numero.banco(arzCOO, False) & " AND [Nº Serie ECF] = " & Util.Texto.banco(SerieECF, 0, False)
                    Dim result As Boolean = DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, sqlUpdate, False, True, False)
                    If Not result Then Return False
                End If
            End If

            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)

        End Try

        Return False
    End Function


    ''' <summary>
    ''' Sends each nonzero payment to the ECF as a named payment method and stops at the first one
    ''' that fails, so later payments are not sent. Empty strings are skipped. A non-empty value
    ''' that CDbl cannot parse throws, and the Catch then shows the message and the function ends
    ''' with Boolean's default, False.
    ''' </summary>
    Public Function ImprimeTodasasFormasdePagamento(ByVal ModeloECF As String, ByVal ValorDinheiro As String, ByVal ValorCheque As String, _
                               ByVal ValorCartao As String, ByVal ValorTicket As String, ByVal ValorCV As String, ByVal ValorPendura As String, ByVal ValorCortesia As String, _
                               Optional ByVal G_ECF As Boolean = False, _
                               Optional ByVal ValorSinal As String = "0", Optional ByVal cartoes As Object = Nothing, Optional ByVal multiplosRecebimentos As Boolean = False, Optional ByVal nomeCartao As String = "Cartao", Optional ByVal numSerieEcf As String = "") As Boolean

        Try

            Dim fp As String = ""
            ' The ECF/Ordem key in the local ini file, default "1", decides where cash goes. With
            ' any other value cash is sent first; with "1" it is sent last, in the block at the
            ' end of the method.
            If Not ComCLS.ReadConfig("ECF", "Ordem", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                If Not ValorDinheiro = "" Then
                    If CDbl(ValorDinheiro) > 0 Then
                        If Not FormaPagamentoECF(ModeloECF, "Dinheiro", ValorDinheiro, G_ECF) Then
                            Return False
                        End If
                    End If
                End If
            End If
            If Not ValorCartao = "" Then
                If CDbl(ValorCartao) > 0 Then

                    ' Card payments take one of three paths. In TeddyUser mode with a card list,
                    ' each positive item is sent as credit or debit, based on its Credito text.
                    ' Otherwise, with a list and no multiple receipts, each positive non-Sinal
                    ' item is sent under the method name mapped from its card name. Otherwise the
                    ' whole ValorCartao is sent under the name mapped from nomeCartao.
                    If Config.MODO_SISTEMA = ModoSistema.TeddyUser AndAlso Not cartoes Is Nothing Then
                        ' cartoes is an Object, so the iteration and the member access on item are
                        ' late-bound at run time. A missing member throws.
                        For Each item In cartoes
                            If IsNumeric(item.CartaoValor) AndAlso item.CartaoValor > 0 Then
                                If item.Credito.ToUpper = "CRÉDITO" Then
                                    fp = "Cartao Credito"
                                Else
                                    fp = "Cartao Debito"
                                End If
                                If Not FormaPagamentoECF(ModeloECF, fp, _
                                                         item.CartaoValor, G_ECF) Then
                                    Return False
                                End If
                            End If
                        Next
                    ElseIf (Not cartoes Is Nothing) AndAlso (Not multiplosRecebimentos) Then

                        For Each item In cartoes
                            ' Items marked as Sinal are skipped here, because the deposit is sent
                            ' on its own below when scheduled delivery is enabled.
                            If IsNumeric(item.CartaoValor) AndAlso item.CartaoValor > 0 And Not item.Sinal Then
                                ' RetornaDescricaoFormaPagamentoECF maps the card name to the
                                ' payment-method description for this ECF serial, and the result
                                ' is trimmed before use.
                                If Not FormaPagamentoECF(ModeloECF, ComCLS.RetornaDescricaoFormaPagamentoECF(numSerieEcf, item.CartaoNome).Trim, item.CartaoValor, G_ECF) Then
                                    Return False
                                End If
                            End If
                        Next
                    ElseIf Not FormaPagamentoECF(ModeloECF, ComCLS.RetornaDescricaoFormaPagamentoECF(numSerieEcf, nomeCartao).Trim, ValorCartao, G_ECF) Then
                        Return False
                    End If

                End If
            End If

            'Esta linha de código, colocada abaixo do retorno Cartão vem dar mais prioridade para este valor, 
            'já que cartões de sinal vem maiores que o valor Real da consumação.
            If Config.Config_Entrega_Habilitar_Entrega_Programada Then

                If Not ValorSinal = "" Then
                    If CDbl(ValorSinal) > 0 Then

                        fp = "Sinal"
                        ' TeddyUser mode sends the deposit, contra-vale, pendura/assinada and
                        ' cortesia all as "Outros", and ticket as "Vale Refeicao". The other modes
                        ' use the specific names.
                        If Config.MODO_SISTEMA = ModoSistema.TeddyUser Then
                            fp = "Outros"
                        End If

                        If Not FormaPagamentoECF(ModeloECF, fp, ValorSinal, G_ECF) Then
                            Return False
                        End If

                    End If
                End If
            End If

            If Not ValorCheque = "" Then
                If CDbl(ValorCheque) > 0 Then
                    If Not FormaPagamentoECF(ModeloECF, "Cheque", ValorCheque, G_ECF) Then
                        Return False
                    End If
                End If
            End If
            If Not ValorTicket = "" Then
                If CDbl(ValorTicket) > 0 Then
                    fp = "Ticket"
                    If Config.MODO_SISTEMA = ModoSistema.TeddyUser Then
                        fp = "Vale Refeicao"
                    End If
                    If Not FormaPagamentoECF(ModeloECF, fp, ValorTicket, G_ECF) Then
                        Return False
                    End If
                End If
            End If

            If Not ValorCV = "" Then
                If CDbl(ValorCV) > 0 Then
                    '    'CUPOM VINCULADO

                    fp = "Contra-Vale"
                    If Config.MODO_SISTEMA = ModoSistema.TeddyUser Then
                        fp = "Outros"
                    End If

                    If Not FormaPagamentoECF(ModeloECF, fp, ValorCV, G_ECF) Then
                        Return False
                    End If

                End If
            End If

            ' Forma Assinada
            If Not ValorPendura = "" Then
                If CDbl(ValorPendura) > 0 Then

                    ' The ECF/Pendura key, default "0", chooses the method name. "1" sends the
                    ' amount as "Pendura", and any other value sends it as "Assinada".
                    Dim tipoAssinada = ComCLS.ReadConfig("ECF", "Pendura", "0", "C:\ms\misterchefnet\misterchefnet.ini")

                    If tipoAssinada = "1" Then


                        fp = "Pendura"
                        If Config.MODO_SISTEMA = ModoSistema.TeddyUser Then
                            fp = "Outros"
                        End If
                        If Not FormaPagamentoECF(ModeloECF, fp, ValorPendura, G_ECF) Then
                            Return False
                        End If
                    Else
                        fp = "Assinada"
                        If Config.MODO_SISTEMA = ModoSistema.TeddyUser Then
                            fp = "Outros"
                        End If
                        If Not FormaPagamentoECF(ModeloECF, fp, ValorPendura, G_ECF) Then
                            Return False
                        End If
                    End If

                End If
            End If

            If Not ValorCortesia = "" Then
                If CDbl(ValorCortesia) > 0 Then
                    fp = "Cortesia"
                    If Config.MODO_SISTEMA = ModoSistema.TeddyUser Then
                        fp = "Outros"
                    End If
                    If Not FormaPagamentoECF(ModeloECF, fp, ValorCortesia, G_ECF) Then
                        Return False
                    End If
                End If
            End If
            ' With Ordem at its default "1", cash is sent after every other method. This is the
            ' counterpart of the check at the top.
            If ComCLS.ReadConfig("ECF", "Ordem", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                If Not ValorDinheiro = "" Then
                    If CDbl(ValorDinheiro) > 0 Then
                        If Not FormaPagamentoECF(ModeloECF, "Dinheiro", ValorDinheiro, G_ECF) Then
                            Return False
                        End If
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function


#End Region

End Class
