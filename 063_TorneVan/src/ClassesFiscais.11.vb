' Turns one sale or cancellation line into a fiscal printer command and an item log record.
' PreparaItemECF loads the product's tax data through a stored-procedure query and builds the
' rate, quantity, price and discount strings in the layout the current mode expects. For a sale it
' prints the item, either through the Bematech NFC-e call or through ImprimeItemECF for classic
' fiscal printers, and then writes the item log. For a cancellation it calls
' ImprimeCancelamentoItemECFRestaurante instead. Outcomes come back as Boolean results plus the
' shared RetornoErro and RetornoTexto fields, which several calls here set, so each is read right
' after the call that filled it.
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports Util.Conversoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class ClassesFiscais

#Region "Funções de Impressão de ECF"

    ''' <summary>
    ''' Returns True only when the code reaches its last step. A failed lookup, print, counter read
    ''' or log write exits with False, usually with RetornoErro set, and an exception shows its
    ''' message and also returns False. Quantity, price and discount are ByVal, so the reformatting
    ''' below changes only local copies.
    ''' </summary>
    Function PreparaItemECF(ByVal ModeloECF As String, ByVal arzMesa As String, ByVal LojaECF As String, ByVal CodigoProdutoECF As String, ByVal QuantidadeECF As String, ByVal PrecoECF As String, ByVal ValorDescontoECF As String, ByVal CPF_CNPJ As String _
                                   , ByVal UF As String, ByVal SerieECF As String, ByVal Venda As Boolean, ByVal VendaBruta As Boolean, ByVal ConferenciaImprime As Boolean, ByVal RegimeEspecial As Boolean, ByVal Cliente As String, ByVal Endereco As String, ByVal comTempECF As Boolean, ByVal ConnR As String _
                                   , ByVal NumeroECF As String, ByVal ConfigDiaECF As String, ByVal arzCaixa As String, ByVal ConnL As String, ByVal arzCOO As String, ByVal arzCCF As String, ByVal ItemNumero As String, Optional ByVal G_ECF As Boolean = False, Optional ByVal MostraErro As Boolean = True, Optional ByVal printECF As Boolean = True, Optional ByVal guidVendaGravar As String = Nothing) As Boolean

        Dim PrecoRecebido As Decimal, IdCFOP As Integer, Estoque As Decimal
        Dim selImposto As Boolean = False
        ' This default makes every Exit Function and the Catch path report failure.
        PreparaItemECF = False
        Try

            'Checa aqui qual a serie do ECF caso venha vazio
            If SerieECF.Trim = "" Then
                ' CapturaSerieECF hands back the serial through the shared RetornoTexto field,
                ' which is copied at once.
                If CapturaSerieECF(ModeloECF, False) = False Then
                    PreparaItemECF = False
                    RetornoErro = "Numero de serie do ECF não identificado..."
                    Exit Function
                Else
                    SerieECF = Trim(RetornoTexto)
                End If
            End If


            Dim codigoEAN As String = "", UnidadeECF As String = "", valortaxaITEMStr As String = "", DescontoItemStr As String = ""
            Dim CodigoNossoItem As String, TextoFiscal As String, TipoProdutoCancelaItem As String
            Dim codigoMotor As String, codigoCombustivel As String
            Dim Porcentagem_ICMS_ST As String, EstoqueRestaurante As String
            Dim CodigoGrupoProduto As String
            Dim UnidadeItem As String, CstPis As String, TipoItem As String, CstCofins As String
            Dim CofinsTipoCalculo As String, CofinsValor As String, CofinsAliquota As String, taxaITEM As String
            Dim ConexaoSql As String

            ' Offline terminals query the local database; all others use the main data connection.
            If ComCLS.TerminalOffLine = True Then
                ConexaoSql = config.ConexaoDadosLocal
            Else
                ConexaoSql = config.ConexaoDados
            End If

            ' Runs EstoqueSelectProduto for the product code and store. Single quotes are doubled
            ' so the code stays one SQL string literal. The answers are then read from the
            ' ComCLS.RetornoN fields.
            If ComCLS.CampoOptional(ConexaoSql, "EstoqueSelectProduto " _
                                        & "'" & CodigoProdutoECF.Replace("'", "''") & "'," & LojaECF, False, False, "Imposto" _
                                             , "Tributo" _
                                             , "Texto Fiscal" _
                                             , "Unidade" _
                                             , "CFOP_Venda" _
                                             , "CST_CSOSN_Venda" _
                                             , "CST_PIS" _
                                             , "PIS_Tipo_Calculo" _
                                             , "PIS_valor" _
                                             , "PIS" _
                                             , "TIPO_ITEM" _
                                             , "CST_COFINS" _
                                             , "COFINS_Tipo_Calculo" _
                                             , "COFINS_valor" _
                                             , "COFINS" _
                                             , "PER_REDUCAO_BC_ICMS" _
                                             , "CSOSN" _
                                             , "BC_ICMSST_Entrada" _
                                             , "Valor_ICMSST_Entrada" _
                                             , "Cod_Fornecedor_ST" _
                                             , "NF_Fornec_ST" _
                                             , "Serie_NF_ST" _
                                             , "UtilizaCodigoBarras" _
                                             , "COD_NCM" _
                                             , "", "", "", "", "", "" _
                                             , "", "", "", "", "", "" _
                                             , "", "", "", "", "", "" _
                                             , "", "", "", "", "", "" _
                                             , "", "", "", "", "", "" _
                                             , "", "", "", "", "", "") = False Then

                ' A failed query stops the item before anything is printed or logged.
                PreparaItemECF = False
                RetornoErro = "Erro na busca do produto."
                Exit Function

            Else

                ' Each variable is tied to a fixed RetornoN slot, so the slot numbers, not the
                ' variable names, decide which query value lands where.
                CodigoNossoItem = ComCLS.Retorno1
                Porcentagem_ICMS_ST = ComCLS.Retorno2
                TextoFiscal = ComCLS.Retorno3
                UnidadeItem = ComCLS.Retorno4
                CstPis = ComCLS.Retorno7
                EstoqueRestaurante = ComCLS.Retorno8
                TipoProdutoCancelaItem = ComCLS.Retorno9
                CodigoGrupoProduto = ComCLS.Retorno10
                TipoItem = ComCLS.Retorno11
                CstCofins = ComCLS.Retorno12
                CofinsTipoCalculo = ComCLS.Retorno13
                CofinsValor = ComCLS.Retorno14
                CofinsAliquota = ComCLS.Retorno15
                taxaITEM = ComCLS.Retorno16
            End If

            ' cfopItem and CstItem may be empty here; the sale branch fills them with defaults
            ' derived from Porcentagem_ICMS_ST before logging.
            Dim cfopItem As String = ComCLS.Retorno5
            Dim CstItem As String = ComCLS.Retorno6

            ' Optional flags and numbers are converted only when present and otherwise stay False
            ' or zero. A present value that does not convert throws and ends in the Catch.
            If Not String.IsNullOrWhiteSpace(ComCLS.Retorno17) Then
                selImposto = CBool(ComCLS.Retorno17)
            End If

            If Not String.IsNullOrWhiteSpace(ComCLS.Retorno18) Then
                PrecoRecebido = CDec(ComCLS.Retorno18)
            End If

            If Not String.IsNullOrWhiteSpace(ComCLS.Retorno19) Then
                Estoque = CDec(ComCLS.Retorno19)
            End If

            If Not String.IsNullOrWhiteSpace(ComCLS.Retorno20) Then
                IdCFOP = CInt(ComCLS.Retorno20)
            End If

            codigoMotor = ComCLS.Retorno21
            codigoCombustivel = ComCLS.Retorno22

            Dim precoSaida As String

            precoSaida = Format(CDbl(ComCLS.FormataPreco(Convert.ToDouble(CodigoNossoItem) - Convert.ToDouble(CDbl2(CodigoNossoItem)) * (Convert.ToDouble(CDbl2(taxaITEM)) / 100))), "00.00")

            Dim isST As Boolean

            ' When Retorno23 is True, the product code is also sent as the EAN on the NFC-e item.
            If Not String.IsNullOrWhiteSpace(ComCLS.Retorno23) Then
                isST = Convert.ToBoolean(ComCLS.Retorno23)
            End If

            Dim ISS As String = ComCLS.Retorno24

            If isST = True Then
                codigoEAN = CodigoProdutoECF
            End If

            Dim AliquotaECF As String

            ' For "T", the rate becomes four digits with no separator: 18 gives "18.00" and then
            ' "1800", and 7 gives "0700". Any other code becomes the trimmed, upper-cased code
            ' plus "1", so "F" gives "F1".
            If Porcentagem_ICMS_ST.ToUpper.Trim = "T" Then
                AliquotaECF = Format(CDbl(CodigoNossoItem), "00.00").Replace(",", "").Replace(".", "").PadLeft(4, "0"c)
            Else
                AliquotaECF = Porcentagem_ICMS_ST.ToUpper.Trim & "1"
            End If

            Dim decimaisquantidade As String

            ' Without the Retorno17 flag, Retorno6 is split when it is longer than two characters.
            ' Its first character becomes the quantity-decimals digit and the rest becomes the
            ' unit, so "3KG" gives "3" and "KG". With the flag set, Retorno6 goes to
            ' DescontoItemStr and the unit stays empty.
            If String.IsNullOrWhiteSpace(ComCLS.Retorno17) OrElse Convert.ToBoolean(ComCLS.Retorno17) = False Then
                UnidadeECF = ComCLS.Retorno6.Trim

                If UnidadeECF.Length > 2 Then
                    decimaisquantidade = UnidadeECF.Substring(0, 1)
                    UnidadeECF = UnidadeECF.Substring(1)
                Else
                    decimaisquantidade = "0"
                End If
                DescontoItemStr = ""
            Else
                decimaisquantidade = "0"
                DescontoItemStr = ComCLS.Retorno6
            End If

            ' An empty fiscal description stops the item with a warning. The result stays False,
            ' so the caller neither prints nor logs it.
            If ComCLS.Retorno3 = "" Then
                PreparaItemECF = False
                KeyBloqueado(False)
                MsgBox("O produto código " & CodigoProdutoECF & " não possui descrição para ECF, por favor ajuste seu cadastro antes de tentar imprimir este cupom novamente !", MsgBoxStyle.Exclamation, config.paf_nome)
                Exit Function
            End If

            Dim UsarPEDNF As Boolean = False
            ' Reads PED/Chave from the configuration file, defaulting to "0"; only "1" turns it
            ' on.
            UsarPEDNF = Util.ConfigFile.Ler("PED", "Chave", "0", Util.ConfigFile.file) = "1"

            ' Blocks a taxed ("T") product whose rate is zero, unless PED is on, the model name
            ' contains BEMATECH, or the CST is "102". This path sets no RetornoErro; the user sees
            ' the message box instead.
            If UsarPEDNF = False And Porcentagem_ICMS_ST = "T" And Convert.ToDouble(CodigoNossoItem) = 0 And InStr(ModeloECF, "BEMATECH") = 0 And CstItem <> "102" Then
                KeyBloqueado(False)
                MsgBox("O produto código " & CodigoProdutoECF & " (" & TextoFiscal.Trim & ") está cadastrado com tributado porém com aliquota 0, " & vbCrLf & "Por favor corrija o cadastro desse produto informando a aliquota conforme sua tributação.", MsgBoxStyle.Exclamation, config.paf_nome)
                Exit Function
            End If

            Dim FormaAliquota As String

            ' FormaAliquotaECF builds the printer rate from the net price and the Retorno2 code.
            FormaAliquota = FormaAliquotaECF(ModeloECF, precoSaida, ComCLS.Retorno2)

            ' An empty rate is fatal in printer modes. NFC-e mode tolerates it, because that mode
            ' sends AliquotaECF instead.
            If FormaAliquota = "" And config.MODO_SISTEMA <> ModoSistema.NFCE Then
                PreparaItemECF = False
                RetornoErro = "Erro na montagem da aliquota."
                Exit Function
            End If

            Dim TipoQuantidade As String

            ' NFC-e mode uses plain decimals: quantity 1.5 gives "1.500" and price 12.5 gives
            ' "12.50" after FormataPreco. taxaITEM 10 gives "1000", but only when it is positive.
            ' The separator comes from the current culture.
            If (config.MODO_SISTEMA = ModoSistema.NFCE) Then
                QuantidadeECF = Format(CDbl(QuantidadeECF), "0.000")
                PrecoECF = Format(CDbl(ComCLS.FormataPreco(PrecoECF)), "0.00")
                ValorDescontoECF = Format(CDbl2(ValorDescontoECF), "0.00")
                If CDbl2(taxaITEM) > 0 Then
                    valortaxaITEMStr = Format(CDbl(taxaITEM), "0.00").Replace(",", "").Replace(".", "").PadLeft(4, "0"c)
                End If
            Else
                ' Printer modes mark fractional quantities as "F" with format "00.000", so 1.5
                ' gives "01.500". Whole quantities are marked "I" and left as received. Price and
                ' discount get 11 integer digits, so 12.5 gives "00000000012.50". TipoQuantidade
                ' is assigned only in this branch.
                If Converters.VerificaDecimais(QuantidadeECF) = True Then
                    TipoQuantidade = "F"
                    QuantidadeECF = Format(CDbl(QuantidadeECF), "00.000")
                Else
                    TipoQuantidade = "I"
                    QuantidadeECF = QuantidadeECF
                End If

                PrecoECF = Format(CDbl(ComCLS.FormataPreco(PrecoECF)), "00000000000.00")
                ValorDescontoECF = Format(CDbl2(ValorDescontoECF), "00000000000.00")
            End If

            Dim TipoFracao As String
            ' TipoFracao is derived from the Retorno4 unit. It is passed as the unit argument of
            ' ImprimeItemECF and is also written to the item log.
            TipoFracao = Converters.C_fixoCampo(ComCLS.Retorno4, 2, 1)

            If Venda = True Then

                'Imresão da Venda PDV
                If arzMesa <> "" And ConferenciaImprime = True And RegimeEspecial = True Then
                    arzMesa = Nullo
                End If

                ' When printECF is False nothing goes to the printer, but the counters below are
                ' still read and the item is still logged.
                If printECF = True Then

                    If (config.MODO_SISTEMA = ModoSistema.NFCE) Then

                        'Imprime item no ECF 
                        _ecfBema.ExibeErro = ""
                        ' ExibeErro is cleared first, so any message present after the call
                        ' belongs to this item.
                        If Not _ecfBema.BematechImprimeItemNFCe(CodigoProdutoECF,
                                                            codigoEAN,
                                                            ComCLS.Retorno3,
                                                            AliquotaECF,
                                                            UnidadeItem,
                                                            QuantidadeECF, PrecoECF, ValorDescontoECF, ISS, cfopItem, UnidadeECF, decimaisquantidade, "",
                                                            "", "", "", "", DescontoItemStr, "", "", valortaxaITEMStr,
                                                            "", "", "", "", "", "", "", "", "", "", MostraErro) Then

                            ' The driver's message becomes RetornoErro for the caller.
                            RetornoErro = _ecfBema.ExibeErro
                            PreparaItemECF = False
                            Exit Function
                        End If
                    Else

                        ' On these two Daruma models an "S" item is sent with the letter joined to
                        ' precoSaida as its rate, so "S" and "16.20" give "S16.20". Other cases
                        ' use the FormaAliquotaECF result. In both calls, ImprimeItemECF receives
                        ' TipoQuantidade as its fraction type and VendaBruta as ComGTL.
                        If (ModeloECF = "DARUMA 345" Or ModeloECF = "DARUMA 600") And Porcentagem_ICMS_ST = "S" Then
                            'Imprime item no ECF somente qd ST

                            If ImprimeItemECF(ModeloECF, arzMesa, CodigoProdutoECF, ComCLS.Retorno3, Porcentagem_ICMS_ST & precoSaida, TipoQuantidade, QuantidadeECF, "3", PrecoECF, "$", ValorDescontoECF, CPF_CNPJ, UF, SerieECF, VendaBruta, TipoFracao, RegimeEspecial, Cliente, Endereco, comTempECF, G_ECF, MostraErro) = False Then
                                PreparaItemECF = False
                                Exit Function
                            End If

                        Else

                            'Imprime item no ECF
                            If ImprimeItemECF(ModeloECF, arzMesa, CodigoProdutoECF, ComCLS.Retorno3, FormaAliquota, TipoQuantidade, QuantidadeECF, "3", PrecoECF, "$", ValorDescontoECF, CPF_CNPJ, UF, SerieECF, VendaBruta, TipoFracao, RegimeEspecial, Cliente, Endereco, comTempECF, G_ECF, MostraErro) = False Then
                                PreparaItemECF = False
                                Exit Function
                            End If


                        End If
                    End If
                End If
                ' A COO, CCF or item number that CDbl2 turns into zero is read back from the
                ' printer; comparing a number with Nothing tests for zero. Each helper returns its
                ' value in RetornoTexto, which is copied before the next helper runs. These copies
                ' feed only the log call below.
                If CDbl2(arzCOO) = Nothing Then
                    If ChecaCOOECF(ModeloECF, True, False, True) = True Then
                        arzCOO = RetornoTexto
                    Else
                        PreparaItemECF = False
                        Exit Function
                    End If
                End If

                If CDbl2(arzCCF) = Nothing Then
                    If ChecaCCFECF(ModeloECF, True, False, True) = True Then
                        arzCCF = RetornoTexto
                    Else
                        PreparaItemECF = False
                        Exit Function
                    End If
                End If

                If CDbl2(ItemNumero) = Nothing Then
                    If UltimoItemVendidoECF(ModeloECF) = True Then
                        ItemNumero = RetornoTexto
                    Else
                        PreparaItemECF = False
                        Exit Function
                    End If
                End If

                ComCLS.ConfiguracaoMrCHEF(False, False)

                ' A missing CFOP or CST falls back to a value derived from the tax code. A
                ' defaulted CST also forces selImposto to False before logging.
                If cfopItem = "" Then
                    cfopItem = ClassesMisterChefNet.ClasseFuncoesGerais.CFOPItem(Porcentagem_ICMS_ST, "")
                End If

                If CstItem = "" Then
                    CstItem = ClassesMisterChefNet.ClasseFuncoesGerais.CSTItem(Porcentagem_ICMS_ST)
                    selImposto = False
                End If

                ' Writes the item record through ConnL with the formatted strings, the printer
                ' counters and the product's tax fields. This runs after printing, so False here
                ' can mean the item is already on the printer.
                If ComCLS.GravaLogItemECF(ConnL,
                                      False,
                                      SerieECF,
                                      NumeroECF,
                                      arzCOO,
                                      arzCCF,
                                      ItemNumero,
                                      CodigoProdutoECF,
                                      TextoFiscal,
                                      QuantidadeECF,
                                      TipoFracao,
                                      PrecoECF,
                                      ValorDescontoECF,
                                      0, PrecoECF, CodigoNossoItem, Porcentagem_ICMS_ST, "N", 0, 0, 0, 3, 2, ConfigDiaECF, Now, arzCaixa, LojaECF, True, False, False, cfopItem, CstItem, False, CstPis, EstoqueRestaurante, TipoProdutoCancelaItem, CodigoGrupoProduto, TipoItem, CstCofins,
                                      CofinsTipoCalculo, CofinsValor, CofinsAliquota, taxaITEM, "", selImposto, PrecoRecebido, Estoque, IdCFOP, codigoMotor, codigoCombustivel, Nothing, guidVendaGravar, 0D) = False Then
                    PreparaItemECF = False
                    Exit Function
                End If
            Else
                'Cancelamento do item no ECF
                ComCLS.AliquotaNaoProgramada = False

                If ImprimeCancelamentoItemECFRestaurante(ModeloECF, arzMesa, CodigoProdutoECF, ComCLS.Retorno3, FormaAliquota, TipoQuantidade, QuantidadeECF, "3", PrecoECF, "$", ValorDescontoECF, CPF_CNPJ, UF, SerieECF) = False Then
                    PreparaItemECF = False
                    Exit Function
                End If
            End If
            PreparaItemECF = True
        Catch ex As Exception
            ' Any exception shows its message and leaves the result False.
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Cancels one item on a restaurant printer, and handles only the "BEMATECH RESTAURANTE" model.
    ''' Any other model name leaves the result False without setting RetornoErro. On success the
    ''' driver's reply is passed on through RetornoTexto.
    ''' </summary>
    Function ImprimeCancelamentoItemECFRestaurante(ByVal ModeloECF As String, ByVal Mesa As String, ByVal CodigoProdutoECF As String, ByVal DescricaoECF As String, ByVal AliquotaECF As String _
                                    , ByVal TipoFracaoECF As String, ByVal QuantidadeECF As String, ByVal DecimaisECF As String, ByVal PrecoECF As String, ByVal TipoDescontoECF As String _
                                    , ByVal ValorDescontoECF As String, ByVal CNPJCPF As String, ByVal Estado As String, ByVal SerieECF As String) As Boolean


        ImprimeCancelamentoItemECFRestaurante = False
        Try
            Select Case ModeloECF
                Case "BEMATECH RESTAURANTE"
                    'Cancela item no ECF

                    If _ecfBema.BematechCancelaItemECFRestaurante(Mesa, CodigoProdutoECF, DescricaoECF, AliquotaECF, TipoFracaoECF, QuantidadeECF, DecimaisECF, PrecoECF, TipoDescontoECF, ValorDescontoECF) = False Then
                        ImprimeCancelamentoItemECFRestaurante = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        ImprimeCancelamentoItemECFRestaurante = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                        Exit Function
                    End If
            End Select
        Catch ex As Exception
            ' Exceptions are shown to the user, and the result stays False.
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Sends one item to the fiscal printer chosen by ModeloECF and returns whether it was
    ''' accepted. Each driver reports failure through its own ExibeErro, copied into RetornoErro.
    ''' For Daruma, Bematech, Epson, Sweda and Elgin, success outside Bahia ("BA") is final. In
    ''' Bahia the printer's status reply is then read, and the item counts only when the reply is
    ''' empty or flagged as ErroLeve.
    ''' </summary>
    Function ImprimeItemECF(ByVal ModeloECF As String, ByVal arzMesa As String, ByVal CodigoProdutoECF As String, ByVal DescricaoECF As String, ByVal AliquotaECF As String, ByVal TipoFracaoECF As String, ByVal QuantidadeECF As String, _
                            ByVal DecimaisECF As String, ByVal PrecoECF As String, ByVal TipoDescontoECF As String, ByVal ValorDescontoECF As String, ByVal CNPJCPF As String, ByVal UF As String, ByVal SerieECF As String, ByVal ComGTL As Boolean, ByVal UnidadeECF As String, ByVal EspecialRegime As Boolean _
                            , ByVal Cliente As String, ByVal Endereco As String, ByVal comTempECF As Boolean, Optional ByVal G_ECF As Boolean = False, Optional ByVal MostraErro As Boolean = True) As Boolean

        'Imprime item no ECF
        'Valido para todos os ECFS

        ImprimeItemECF = False
        frmClear("")
        Try
            Select Case ModeloECF
                ' AFRAC and G-ECF have no handler: the result stays False, RetornoErro is not set
                ' and FileAuxiliarECF is skipped.
                Case "AFRAC"
                Case "G-ECF"
                Case "DARUMA 345", "DARUMA 600"
                    'Imprime item no ECF
                    QuantidadeECF = ComCLS.FormataCasasDecimais(QuantidadeECF, config.ConfigNumeroCasasQuantidadeDaruma)

                    ' Sends the quantity just reformatted to the configured Daruma decimal places.
                    ' The Finally block also uses that reformatted string.
                    If DARUMA32.DarumaImprimeItemECF(CodigoProdutoECF, DescricaoECF, AliquotaECF, TipoFracaoECF, QuantidadeECF, DecimaisECF, PrecoECF, TipoDescontoECF, ValorDescontoECF, ComGTL, UnidadeECF, comTempECF, UF, SerieECF, MostraErro) = False Then
                        ImprimeItemECF = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    Else
                        ' Outside Bahia success is final. In Bahia an empty status reply or a
                        ' light error (ErroLeve) still counts as printed, and any other reply
                        ' fails.
                        If UF <> "BA" Then
                            ImprimeItemECF = True
                            Exit Function
                        End If
                        If Trim(DARUMA32.DarumaRetornoECF(MostraErro)) = "" Then
                            ImprimeItemECF = True
                            Exit Function
                        Else
                            If DARUMA32.ErroLeve = True Then
                                ImprimeItemECF = True
                                Exit Function
                            Else
                                ImprimeItemECF = False
                                Exit Function
                            End If
                        End If
                    End If
                ' DARUMA318 behaves like AFRAC: no action, a False result and no error text.
                Case "DARUMA318"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    ' G_ECF is passed only to this driver, and the trailing False is a fixed extra
                    ' argument. The case list includes the restaurant model.
                    If _ecfBema.BematechImprimeItemECF(CodigoProdutoECF,
                                                       DescricaoECF,
                                                       AliquotaECF,
                                                       TipoFracaoECF,
                                                       QuantidadeECF,
                                                       DecimaisECF,
                                                       PrecoECF,
                                                       TipoDescontoECF,
                                                       ValorDescontoECF,
                                                       ComGTL,
                                                       UnidadeECF,
                                                       comTempECF,
                                                       UF,
                                                       SerieECF,
                                                       G_ECF,
                                                       MostraErro,
                                                       False) = False Then
                        ImprimeItemECF = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else

                        ' Same Bahia-only status check as the Daruma branch.
                        If UF <> "BA" Then
                            ImprimeItemECF = True
                            Exit Function
                        End If

                        If Trim(_ecfBema.BematechRetornoECF(MostraErro)) = "" Then
                            ImprimeItemECF = True
                            Exit Function
                        Else
                            If _ecfBema.ErroLeve = True Then
                                ImprimeItemECF = True
                                Exit Function
                            Else
                                ImprimeItemECF = False
                                Exit Function
                            End If
                        End If

                    End If

                ' Epson follows the same pattern. Errors come from ClassesEpson.ExibeErro, and the
                ' Bahia check uses EpsonRetornoECF and ErroLeve.
                Case "EPSON"
                    'Imprime item no ECF
                    If ClassesEpson.EpsonImprimeItemECF(CodigoProdutoECF, DescricaoECF, AliquotaECF, TipoFracaoECF, QuantidadeECF, DecimaisECF, PrecoECF, TipoDescontoECF, ValorDescontoECF, ComGTL, UnidadeECF, comTempECF, UF, SerieECF, MostraErro) = False Then
                        ImprimeItemECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    Else
                        If UF <> "BA" Then
                            ImprimeItemECF = True
                            Exit Function
                        End If
                        If Trim(ClassesEpson.EpsonRetornoECF(MostraErro)) = "" Then
                            ImprimeItemECF = True
                            Exit Function
                        Else
                            If ClassesEpson.ErroLeve = True Then
                                ImprimeItemECF = True
                                Exit Function
                            Else
                                ImprimeItemECF = False
                                Exit Function
                            End If
                        End If
                    End If
                Case "SWEDA MFD"
                    ' Sweda takes comTempECF and UF before UnidadeECF, an order that differs from
                    ' the other drivers' calls.
                    If ClassesSweda.SwedaImprimeItemECF(CodigoProdutoECF,
                                           DescricaoECF,
                                           AliquotaECF,
                                           TipoFracaoECF,
                                           QuantidadeECF,
                                           DecimaisECF,
                                           PrecoECF,
                                           TipoDescontoECF,
                                           ValorDescontoECF,
                                           ComGTL,
                                           comTempECF,
                                           UF,
                                           UnidadeECF,
                                           SerieECF,
                                           MostraErro) = False Then
                        ImprimeItemECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    Else
                        If UF <> "BA" Then
                            ImprimeItemECF = True
                            Exit Function
                        End If
                        If Trim(ClassesSweda.SwedaRetornoECF(MostraErro)) = "" Then
                            ImprimeItemECF = True
                            Exit Function
                        Else
                            If ClassesSweda.ErroLeve = True Then
                                ImprimeItemECF = True
                                Exit Function
                            Else
                                ImprimeItemECF = False
                                Exit Function
                            End If
                        End If
                    End If


                ' ZPM has no Bahia check and returns the driver's reply in RetornoTexto. It
                ' receives no UF, serial, comTempECF or MostraErro.
                Case "ZPM"

                    If ClassesZPM.ZPMImprimeItemECF(CodigoProdutoECF, DescricaoECF, AliquotaECF, TipoFracaoECF, QuantidadeECF, DecimaisECF, PrecoECF, TipoDescontoECF, ValorDescontoECF, ComGTL, UnidadeECF) = False Then
                        ImprimeItemECF = False
                        RetornoErro = ClassesZPM.ExibeErro
                        Exit Function
                    Else
                        ImprimeItemECF = True
                        RetornoTexto = ClassesZPM.ExibeRetorno
                        Exit Function
                    End If

                Case "ELGIN LOGGER"

                    If _ecfElgin.ElginImprimeItemECF(CodigoProdutoECF, DescricaoECF, AliquotaECF, TipoFracaoECF, QuantidadeECF, DecimaisECF, PrecoECF, TipoDescontoECF, ValorDescontoECF, ComGTL, UnidadeECF, comTempECF, UF, SerieECF, MostraErro) = False Then
                        ImprimeItemECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    Else
                        If UF <> "BA" Then
                            ImprimeItemECF = True
                            Exit Function
                        End If

                        ' Elgin's status read takes an extra True argument; otherwise the Bahia
                        ' check matches the other drivers.
                        If Trim(_ecfElgin.ElginRetornoECF(MostraErro, True)) = "" Then
                            ImprimeItemECF = True
                            Exit Function
                        Else
                            If _ecfElgin.ErroLeve = True Then
                                ImprimeItemECF = True
                                Exit Function
                            Else
                                ImprimeItemECF = False
                                Exit Function
                            End If
                        End If

                    End If
                ' Unknown model names fail with a fixed message.
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    ImprimeItemECF = False
                    Exit Function
            End Select

        Catch ex As Exception
            KeyBloqueado(False)
            ' Exceptions are logged through cErro rather than shown, and the result stays False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            ' The Finally runs on every exit, including the Exit Function paths inside Try. Only
            ' accepted items pass price times quantity to FileAuxiliarECF, so "00000000012.50" and
            ' "01.500" give 18.75. Both strings are parsed by CDbl in the current culture.
            If ImprimeItemECF = True Then
                FileAuxiliarECF(ModeloECF, False, SerieECF, CDbl(PrecoECF) * CDbl(QuantidadeECF))
            End If
        End Try

    End Function

#End Region

End Class
