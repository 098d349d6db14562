' Routes fiscal printer (ECF) operations to the driver class for the model named in ModeloECF:
' cash supply, TEF receipts and memory readings by date. Each method runs a Select Case over exact
' model strings and passes its parameters to the matching vendor class. Results go back through
' the Boolean return value and through the shared RetornoErro and RetornoTexto fields, which most
' branches fill from the driver's ExibeErro or ExibeRetorno. A model that matches no Case, or
' whose branch only exits the Try, ends in False.
Imports ECF.Bematech

Partial Public Class ClassesFiscais

#Region "Variável para Class"
    'Variáveis
#End Region

#Region "Variável para outros arquivos de class"
#End Region

#Region "Suprimentos"
    'Imprime Suprimento de Dinheiro no Caixa.
    Public Function SuprimentoImprimeECF(ModeloECF As String, ValorECF As String, FormaECF As String, SerieECF As String, comTempECF As Boolean, ConnL As String,
                                         ConfigDiaECF As String, arzCaixa As String, arzLoja As String, NumeroECF As String, UF As String) As Boolean

        ' res stays False unless a soft-error branch sets it. Branches that Exit Try (AFRAC,
        ' DARUMA318) reach the final Return res with it still False.
        Dim res As Boolean = False
        'Janela de Mensagem
        frmClear("")

        ' Both checks run before any printing. A serie mismatch returns False at once, and when
        ' comTempECF is True so does a total mismatch.
        Try

            'Serie de Compara
            If serieCompara(ModeloECF, True, UF, True) = False Then
                Return False
            End If

            'Serie de Total
            If comTempECF = True Then
                If totalCompara(ModeloECF, True) = False Then
                    Return False
                End If
            End If

            ' A failure to put the ECF in use only shows a critical message box. Execution
            ' continues and the supply is still attempted.
            If ComCLS.ColocaECFemUso_PADRAO = False Then
                MsgBox("Erro ao colocar ECF em uso !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
            End If

            ' The model string must match a Case label exactly, including case and spacing.
            Select Case ModeloECF

                Case "AFRAC"
                    ' AFRAC has no supply routine here. Exit Try skips the COO and log step, and
                    ' the function returns res, which is False.
                    Exit Try

                Case "G-ECF"
                    ' G-ECF returns its driver result directly. It skips the soft-error check and
                    ' the COO/log step even when comTempECF is True, and it leaves RetornoErro
                    ' untouched.
                    If ClasseGECF.GECFImprimeSuprimento(ValorECF, FormaECF) = True Then
                        Return True
                    Else
                        Return False
                    End If

                Case "DARUMA 345", "DARUMA 600"
                    ' Daruma, Bematech, Epson, Sweda and Elgin all follow this pattern. A False
                    ' print copies the driver error into RetornoErro. A True print is then
                    ' confirmed by reading the printer's return text: an empty trimmed text or a
                    ' soft error (ErroLeve) counts as success, and anything else returns False.
                    If DARUMA32.DarumaImprimeSuprimentoECF(ValorECF, FormaECF) = False Then
                        RetornoErro = DARUMA32.ExibeErro
                        Return False
                    Else

                        ' For example, a return text of only spaces trims to "" and sets res True.
                        ' A non-empty text with ErroLeve False returns False before any logging.
                        If Trim(DARUMA32.DarumaRetornoECF(True)) = "" Then
                            res = True
                        Else
                            'Checa se retorno de erro leve
                            If DARUMA32.ErroLeve = True Then
                                res = True
                            Else
                                Return False
                            End If
                        End If

                    End If


                Case "DARUMA318"
                    Exit Try

                ' This list has no MP4000, so that model falls to Case Else in this method. Only
                ' the exact uppercase "DINHEIRO" is rewritten, and MP20 keeps the uppercase form.
                Case "BEMATECH RESTAURANTE", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP20", "BEMATECH MP4200"
                    'Tira acento se tiver.
                    If FormaECF = "DINHEIRO" And ModeloECF <> "BEMATECH MP20" Then
                        FormaECF = "Dinheiro"
                    End If
                    ' On success the flow continues past the Select to the optional COO and log
                    ' step, with res holding the soft-error outcome.
                    If _ecfBema.BematechImprimeSuprimentoECF(ValorECF, FormaECF) = False Then
                        RetornoErro = _ecfBema.ExibeErro
                        Return False
                    Else

                        If Trim(_ecfBema.BematechRetornoECF(True)) = "" Then
                            res = True
                        Else
                            'Checa se retorno de erro leve
                            If _ecfBema.ErroLeve = True Then
                                res = True
                            Else
                                Return False
                            End If
                        End If

                    End If

                Case "EPSON"
                    ' Epson gets the same value and payment form as the other drivers and uses the
                    ' same soft-error rule.
                    If ClassesEpson.EpsonImprimeSuprimentoECF(ValorECF, FormaECF) = False Then
                        RetornoErro = ClassesEpson.ExibeErro
                        Return False
                    Else

                        If Trim(ClassesEpson.EpsonRetornoECF(True)) = "" Then
                            res = True
                        Else
                            'Checa se retorno de erro leve
                            If ClassesEpson.ErroLeve = True Then
                                res = True
                            Else
                                Return False
                            End If
                        End If

                    End If

                Case "SWEDA MFD"
                    ' Sweda follows the same pattern; its error and return text come from the
                    ' shared ClassesSweda members.
                    If ClassesSweda.SwedaImprimeSuprimentoECF(ValorECF, FormaECF) = False Then
                        RetornoErro = ClassesSweda.ExibeErro
                        Return False
                    Else

                        If Trim(ClassesSweda.SwedaRetornoECF(True)) = "" Then
                            res = True
                        Else
                            'Checa se retorno de erro leve
                            If ClassesSweda.ErroLeve = True Then
                                res = True
                            Else
                                Return False
                            End If
                        End If

                    End If

                Case "ZPM"
                    ' ZPM takes only the value. On success it copies its return text into
                    ' RetornoTexto and returns True at once, so like G-ECF it never reaches the
                    ' COO/log step.
                    If ClassesZPM.ZPMImprimeSuprimentoECF(ValorECF) = False Then
                        RetornoErro = ClassesZPM.ExibeErro
                        Return False
                    Else
                        RetornoTexto = ClassesZPM.ExibeRetorno
                        Return True
                    End If

                Case "ELGIN LOGGER"
                    'Tira acento se tiver.
                    If FormaECF = "DINHEIRO" Then
                        ' Elgin rewrites "DINHEIRO" for every Elgin model with no exception, and
                        ' its return-text query below takes a second True argument.
                        FormaECF = "Dinheiro"
                    End If
                    If _ecfElgin.ElginImprimeSuprimentoECF(ValorECF, FormaECF) = False Then
                        RetornoErro = _ecfElgin.ExibeErro
                        Return False
                    Else

                        If Trim(_ecfElgin.ElginRetornoECF(True, True)) = "" Then
                            res = True
                        Else
                            'Checa se retorno de erro leve
                            If _ecfElgin.ErroLeve = True Then
                                res = True
                            Else
                                Return False
                            End If
                        End If

                    End If


                Case Else
                    ' Any model string not listed above fails here with a fixed error message and
                    ' does no printing.
                    RetornoErro = "Modelo não existente."
                    Return False
            End Select

            ' When comTempECF is True, a successful print is followed by reading the COO and the
            ' non-fiscal operation counter, then logging the supply. Each helper reports its value
            ' through RetornoTexto, so the copy must happen right after that helper's call. A
            ' failure in any of these steps returns False even though the supply was already
            ' printed.
            If comTempECF = True Then

                'Checa numero do coo na impressora
                Dim COOBema As String
                If ChecaCOOECF(ModeloECF, True, False, True) = True Then
                    COOBema = RetornoTexto
                Else
                    Return False
                End If

                'Checa numero de operações not fiscal na impressora
                Dim CRZBema As String
                ' The counter is kept in CRZBema. The logECF call then writes SerieECF, the COO,
                ' ValorECF in two slots, the caixa, loja and ECF numbers, the counter and the code
                ' "CN". From here the function's result is the log call's result.
                If OperacoesNaoFiscalNumeroECF(ModeloECF, True, True) = True Then
                    CRZBema = RetornoTexto
                Else
                    Return False
                End If

                'Loga a tabela de sistema
                If ComCLS.logECF(ConnL, False, SerieECF, "0", COOBema, Now, ValorECF, "0", "", "0", "", ValorECF, "N", "0", "", "", "",
                                 False, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, CRZBema, "0", "0", "CN", False, True,
                                 "0", "0", "0", "0", "0", "0", "0", False, False, False, False,
                                 "", "", "", "", "", "", "", "", "", "", 0, "", Nothing, 0, Nothing, False, Nothing, Nothing, Nothing, 0) = True Then

                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            ' Exceptions show a message, and the function returns False even if a soft-error
            ' print had set res to True before the COO or log step threw.
            res = False
            MsgBox(ex.Message)
        End Try

        ' Reached when comTempECF is False, returning the soft-error outcome, or after an Exit Try
        ' or an exception, returning False.
        Return res
    End Function

#End Region

#Region "TipoPAF-ECF"

    ''' <summary>
    ''' Gera o ecf do tipo PAF-ECF
    ''' </summary>
    ''' <param name="ModeloECF"></param>
    ''' <param name="pTipoPagamento"></param>
    ''' <param name="viasCliente"></param>
    ''' <param name="viasEstabelecimento"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ImprimeTefEcfApenasTexto(
            ModeloECF As String,
            pTipoPagamento As String,
            viasCliente As List(Of String),
            viasEstabelecimento As List(Of String),
            valor As String,
            Optional QtdeParcelas As Integer = 1,
            Optional CNPJ_CPF As String = "",
            Optional Nome As String = "",
            Optional Endereco As String = "",
            Optional coo As String = "0",
            Optional ValorPago As String = "") As Boolean

        ' Unlike the other entry points, this one neither clears the message window nor runs the
        ' serie checks. It returns the driver's Boolean directly and never copies ExibeErro or
        ' ExibeRetorno into the shared fields.
        Try


            ' There is no Case Else. An unknown model, like AFRAC, G-ECF, DARUMA318 and ZPM,
            ' leaves the Try and falls off the end of the function, which returns the default
            ' False.
            Select Case ModeloECF

                Case "AFRAC"

                    Exit Try

                Case "G-ECF"

                    Exit Try

                Case "DARUMA 345", "DARUMA 600"

                    ' Daruma takes the client vias before the establishment vias and the payment
                    ' type; Bematech, Epson, Sweda and Elgin take the payment type first.
                    Return DARUMA32.DarumaImprimeTef(viasCliente, viasEstabelecimento, pTipoPagamento, coo, ValorPago)

                Case "DARUMA318"

                    Exit Try

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    ' Only Bematech receives the installment count and the customer CNPJ_CPF, name
                    ' and address.
                    Return _ecfBema.BematechImprimeTef(pTipoPagamento, viasCliente, viasEstabelecimento, QtdeParcelas, CNPJ_CPF, Nome, Endereco, ValorPago, coo)


                Case "EPSON"

                    ' Epson is always called with a literal 1 as its last argument, whatever
                    ' QtdeParcelas holds.
                    Return ClassesEpson.EpsonImprimeTef(pTipoPagamento, viasCliente, viasEstabelecimento, ValorPago, 1)


                Case "SWEDA MFD"

                    ' Sweda and Elgin receive coo and ValorPago but no installment or customer
                    ' data.
                    Return ClassesSweda.SwedaImprimeTef(pTipoPagamento, viasCliente, viasEstabelecimento, ValorPago, coo)


                Case "ZPM"

                    Exit Try

                Case "ELGIN LOGGER"

                    Return _ecfElgin.ElginImprimeTef(pTipoPagamento, viasCliente, viasEstabelecimento, ValorPago, coo)

            End Select


        Catch ex As Exception
            ' An exception only shows its message. The function then ends and returns False.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Imprime um comprovante TEF conforme Convênio PAF-ECF, registrando no ECF.
    ''' </summary>
    ''' <param name="ModeloECF"></param>
    ''' <param name="arqTEF"></param>
    ''' <param name="ViasTEF"></param>
    ''' <param name="ValorTEF"></param>
    ''' <param name="TpPagamento"></param>
    ''' <param name="arzCaixa"></param>
    ''' <param name="comTempECF"></param>
    ''' <param name="ConnL"></param>
    ''' <param name="SerieECF"></param>
    ''' <param name="ConfigDiaECF"></param>
    ''' <param name="arzLoja"></param>
    ''' <param name="NumeroECF"></param>
    ''' <param name="Exibe"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ImprimeTEFECF(ModeloECF As String, arqTEF As String, ViasTEF As Integer, ValorTEF As String, TpPagamento As String, arzCaixa As String, comTempECF As Boolean,
                                  ConnL As String, SerieECF As String, ConfigDiaECF As String, arzLoja As String, NumeroECF As String, Exibe As Boolean, coo As String,
                                  valor As String,
                                  Optional ByVal CNPJ_CPF As String = "",
                                  Optional ByVal Nome As String = "",
                                  Optional ByVal Endereco As String = "") As Boolean

        ' res is never set to True in this method. Every path that does not return inside a branch
        ' (AFRAC, DARUMA318 or an exception) therefore ends with False.
        Dim res As Boolean = False

        'Janela de mensagem
        frmClear("")

        Try

            ' Drivers take different inputs. Daruma gets coo and valor. Epson gets ValorTEF and
            ' Exibe. Sweda gets ValorTEF, valor and coo. Bematech and Elgin also get the caixa,
            ' loja, serie, day config and connection data together with comTempECF.
            Select Case ModeloECF

                Case "AFRAC"
                    Exit Try

                Case "G-ECF"
                    ' G-ECF reads the TEF file with the caixa id and sets neither RetornoErro nor
                    ' RetornoTexto.
                    If ClasseGECF.GECFImprimeTEF(arqTEF, arzCaixa) = True Then
                        Return True
                    Else
                        Return False
                    End If

                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaImprimeTEFECF(arqTEF, ViasTEF, TpPagamento, Exibe, coo, valor) = False Then
                        RetornoErro = DARUMA32.ExibeErro
                        Return False
                    Else
                        RetornoTexto = DARUMA32.ExibeRetorno
                        Return True
                    End If

                Case "DARUMA318"
                    Exit Try

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    ' IIf turns a Nothing CNPJ_CPF into "". In VB, comparing a String to Nothing
                    ' with = is also True for "", so both cases pass "". Only Bematech receives
                    ' the customer fields.
                    If _ecfBema.BematechImprimeTEFECF(arqTEF, ViasTEF, TpPagamento, ModeloECF, arzCaixa, comTempECF, ConnL, SerieECF, ConfigDiaECF, arzLoja, NumeroECF,
                                                         IIf(CNPJ_CPF = Nothing, "", CNPJ_CPF), Nome, Endereco) = False Then
                        RetornoErro = _ecfBema.ExibeErro
                        Return False
                    Else
                        RetornoTexto = _ecfBema.ExibeRetorno
                        Return True
                    End If

                Case "EPSON"
                    If ClassesEpson.EpsonImprimeTEFECF(arqTEF, ViasTEF, ValorTEF, TpPagamento, Exibe) = False Then
                        RetornoErro = ClassesEpson.ExibeErro
                        Return False
                    Else
                        RetornoTexto = ClassesEpson.ExibeRetorno
                        Return True
                    End If

                Case "SWEDA MFD"
                    If ClassesSweda.SwedaImprimeTEFECF(arqTEF, ViasTEF, ValorTEF, TpPagamento, valor, coo) = False Then
                        RetornoErro = ClassesSweda.ExibeErro
                        Return False
                    Else
                        RetornoTexto = ClassesSweda.ExibeRetorno
                        Return True
                    End If

                Case "ZPM"
                    ' ZPM receives only the file and the number of vias.
                    If ClassesZPM.ZPMImprimeTEFECF(arqTEF, ViasTEF) = False Then
                        RetornoErro = ClassesZPM.ExibeErro
                        Return False
                    Else
                        RetornoTexto = ClassesZPM.ExibeRetorno
                        Return True
                    End If

                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginImprimeTEFECF(arqTEF, ViasTEF, ValorTEF, TpPagamento, ModeloECF, arzCaixa, comTempECF, ConnL, SerieECF, ConfigDiaECF, arzLoja, NumeroECF) = False Then
                        RetornoErro = _ecfElgin.ExibeErro
                        Return False
                    Else
                        RetornoTexto = _ecfElgin.ExibeRetorno
                        Return True
                    End If

                Case Else

                    RetornoErro = "Modelo não existente."
                    Return False

            End Select

        Catch ex As Exception
            ' After an exception the message is shown and res (False) is returned.
            MsgBox(ex.Message)
        End Try

        Return res

    End Function

    ''' <summary>
    '''  Imprime um comprovante TEF Administrativo, que nao é registrado no ECF. 
    ''' </summary>
    ''' <param name="ModeloECF"></param>
    ''' <param name="ArquivoTEF"></param>
    ''' <param name="NumeroViasTEF"></param>
    ''' <param name="arzCaixa"></param>
    ''' <param name="comTempECF"></param>
    ''' <param name="ConnL"></param>
    ''' <param name="SerieECF"></param>
    ''' <param name="ConfigDiaECF"></param>
    ''' <param name="arzLoja"></param>
    ''' <param name="NumeroECF"></param>
    ''' <param name="Exibe"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ImprimeTEFADMECF(ModeloECF As String, ArquivoTEF As String, NumeroViasTEF As Integer, arzCaixa As String, comTempECF As String,
                                     ConnL As String, SerieECF As String, ConfigDiaECF As String, arzLoja As String, NumeroECF As String, Optional Exibe As Boolean = True) As Boolean

        ' This administrative TEF path has the same dispatch shape as ImprimeTEFECF but no payment
        ' type or value. res is returned only for AFRAC, DARUMA318 or an exception, and it is
        ' always False there.
        Dim res As Boolean = False
        'Janela de Mensagem
        frmClear("")

        Try

            Select Case ModeloECF

                Case "AFRAC"
                    Exit Try

                Case "G-ECF"
                    If ClasseGECF.GECFImprimeTEFADM(ArquivoTEF, arzCaixa) = True Then
                        Return True
                    Else
                        Return False
                    End If


                Case "DARUMA 345", "DARUMA 600"
                    ' Daruma and Epson receive Exibe; Sweda and ZPM do not.
                    If DARUMA32.DarumaImprimeTEFADMECF(ArquivoTEF, NumeroViasTEF, Exibe) = False Then
                        RetornoErro = DARUMA32.ExibeErro
                        Return False
                    Else
                        RetornoTexto = DARUMA32.ExibeRetorno
                        Return True
                    End If

                Case "DARUMA318"
                    Exit Try

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    ' Here comTempECF is a String. It is passed unchanged to the Bematech and
                    ' Elgin drivers, which also receive the connection, serie, caixa and loja data
                    ' and the model name.
                    If _ecfBema.BematechImprimeTEFADMECF(ArquivoTEF, NumeroViasTEF, comTempECF, ConnL, SerieECF, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, ModeloECF) = False Then
                        RetornoErro = _ecfBema.ExibeErro
                        Return False
                    Else
                        RetornoTexto = _ecfBema.ExibeRetorno
                        Return True
                    End If

                Case "EPSON"
                    If ClassesEpson.EpsonImprimeTEFADMECF(ArquivoTEF, NumeroViasTEF, Exibe) = False Then
                        RetornoErro = ClassesEpson.ExibeErro
                        Return False
                    Else
                        RetornoTexto = ClassesEpson.ExibeRetorno
                        Return True
                    End If

                Case "SWEDA MFD"
                    If ClassesSweda.SwedaImprimeTEFADMECF(ArquivoTEF, NumeroViasTEF) = False Then
                        RetornoErro = ClassesSweda.ExibeErro
                        Return False
                    Else
                        RetornoTexto = ClassesSweda.ExibeRetorno
                        Return True
                    End If

                Case "ZPM"
                    If ClassesZPM.ZPMImprimeTEFADMECF(ArquivoTEF, NumeroViasTEF) = False Then
                        RetornoErro = ClassesZPM.ExibeErro
                        Return False
                    Else
                        RetornoTexto = ClassesZPM.ExibeRetorno
                        Return True
                    End If

                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginImprimeTEFADMECF(ArquivoTEF, NumeroViasTEF, comTempECF, ConnL, SerieECF, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, ModeloECF) = False Then
                        RetornoErro = _ecfElgin.ExibeErro
                        Return False
                    Else
                        RetornoTexto = _ecfElgin.ExibeRetorno
                        Return True
                    End If

                Case Else

                    ' The unknown-model text here is uppercase without an accent, unlike the
                    ' message in the supply and TEF methods.
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return False

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return res

    End Function


    'Não tem instalado no ECF em nenhuma impressora.
    'Usar PAF-ECF utf8ECF
    Public Function ImprimeTextoGerencialECF(ModeloECF As String) As Boolean
        'Janela de mensagem
        Try
            ' This method only clears the message window and ignores any exception from it. It
            ' uses no model and returns the default False.
            frmClear("")
        Catch ex As Exception

        End Try

    End Function

    'Não tem instalado no ecf em nenhuma impressora.
    'Usar PAF-ECF_utf8ECF.
    Public Function ImprimeValeECF(ModeloECF As String) As Boolean
        'Janela de mensagem
        Try
            ' Like ImprimeTextoGerencialECF, it clears the window, ignores errors and returns
            ' False.
            frmClear("")
        Catch ex As Exception

        End Try

    End Function
#End Region

#Region "Leituras"
    ''' <summary>
    ''' Prints a memory reading for a date range on the selected model, after the same serie and
    ''' optional total checks as the supply method. Unlike the supply, it does not put the ECF in
    ''' use first and has no logging step.
    ''' </summary>
    Public Function LeituraMemoriaDataECF(ModeloECF As String, Data1ECF As String, Data2ECF As String, SerialECF As Boolean, Simples As Boolean, SerieECF As String,
                                          comTempECF As Boolean, UF As String) As Boolean

        Dim res As Boolean = False
        'Janela de mensagem
        frmClear("")

        Try

            'Serie de Compara
            If serieCompara(ModeloECF, True, UF, True) = False Then
                Return False
            End If

            'Serie de Total
            If comTempECF = True Then
                If totalCompara(ModeloECF, True) = False Then
                    Return False
                End If
            End If

            ' Simples goes to Daruma, Bematech, Sweda and Elgin. G-ECF and ZPM take only the two
            ' dates and SerialECF. Epson gets a literal 1 before Simples.
            Select Case ModeloECF

                Case "AFRAC"
                    Exit Try

                Case "G-ECF"
                    ' G-ECF returns directly and leaves RetornoErro and RetornoTexto unchanged.
                    If ClasseGECF.GECFLeituraMemoriaData(Data1ECF, Data2ECF, SerialECF) = True Then
                        Return True
                    Else
                        Return False
                    End If

                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaLeituraMemoriaDataECF(Data1ECF, Data2ECF, SerialECF, Simples) = False Then
                        RetornoErro = DARUMA32.ExibeErro
                        Return False
                    Else
                        RetornoTexto = DARUMA32.ExibeRetorno
                        Return True
                    End If

                Case "DARUMA318"
                    Exit Try

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechLeituraMemoriaDataECF(Data1ECF, Data2ECF, SerialECF, Simples) = False Then
                        RetornoErro = _ecfBema.ExibeErro
                        Return False
                    Else
                        RetornoTexto = _ecfBema.ExibeRetorno
                        Return True
                    End If

                Case "EPSON"
                    If ClassesEpson.EpsonLeituraMemoriaECF(Data1ECF, Data2ECF, SerialECF, 1, Simples) = False Then
                        RetornoErro = ClassesEpson.ExibeErro
                        Return False
                    Else
                        RetornoTexto = ClassesEpson.ExibeRetorno
                        Return True
                    End If

                Case "SWEDA MFD"
                    If ClassesSweda.SwedaLeituraMemoriaDataECF(Data1ECF, Data2ECF, SerialECF, Simples) = False Then
                        RetornoErro = ClassesSweda.ExibeErro
                        Return False
                    Else
                        RetornoTexto = ClassesSweda.ExibeRetorno
                        Return True
                    End If

                Case "ZPM"
                    If ClassesZPM.ZPMLeituraMemoriaDataECF(Data1ECF, Data2ECF, SerialECF) = False Then
                        RetornoErro = ClassesZPM.ExibeErro
                        Return False
                    Else
                        RetornoTexto = ClassesZPM.ExibeRetorno
                        Return True
                    End If

                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginLeituraMemoriaDataECF(Data1ECF, Data2ECF, SerialECF, Simples) = False Then
                        RetornoErro = _ecfElgin.ExibeErro
                        Return False
                    Else
                        RetornoTexto = _ecfElgin.ExibeRetorno
                        Return True
                    End If

                Case Else

                    ' An unmatched model sets this error text and returns False without printing.
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return False

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Stub models and exceptions arrive here with res still False.
        Return res

    End Function
#End Region

End Class
