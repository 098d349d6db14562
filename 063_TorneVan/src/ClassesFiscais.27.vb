' Checks the fiscal printer's last Z reduction against the saved reduction records before the
' printer's auxiliary configuration file is written. It also turns each model's "Z already issued"
' check into a validity flag, and prints non-fiscal receipts split by payment method. Printer
' reads leave their answer in the shared RetornoTexto, so each value is copied out before the next
' read overwrites it. CorrigeFileAuxiliarECF gets the serial, then the COO, then reads both
' databases and compares them with the last Z before it calls FileAuxiliarECF.
' ImprimeRecebimentoNaoFiscal builds a payment list and a total, then sends them to a model
' routine, to AssinadasPadrao or to SuprimentoImprimeECF.
Imports System.Data.OleDb
Imports System.ServiceProcess
Imports System.Security.Cryptography
Imports DLLSEG_MD = SegurancaSelleRio.ClassesMD5
Imports NFe


Imports TorneVan.ECF.Bematech
Imports TorneVan.ECF.Elgin
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.MetodosExtensao
Imports DLLSEG = SegurancaSelleRio
Imports Util.Conversoes
Imports TorneVan.ClassesFiscais
Imports TorneVan.ECFEspera
Partial Public Class ClassesFiscais

#Region "Variaveis_Membro"

#End Region

#Region "AUXILIAR_MP20"

    ''' <summary>
    ''' Returns True only in developer mode or when FileAuxiliarECF succeeds. Every other path
    ''' returns False: the Homologando flag, a failed printer read, no saved reduction, a mismatch,
    ''' a failed file write or a caught exception. With validarGrandeTotal False, only the serial is
    ''' read and the database comparison is skipped.
    ''' </summary>
    Public Function CorrigeFileAuxiliarECF(ByVal ModeloECF As String, ByVal ComErro As Boolean, Optional ByVal validarGrandeTotal As Boolean = True) As Boolean
        ' This check runs outside the Try, so a value CDbl cannot convert reaches the caller
        ' instead of the error log.
        If CDbl(Config.LeDadoArquivoIni("Homologando", "PAF2.01", "0")) = 1 Then Return False
        Try
            If Config.MODO_SISTEMA = ModoSistema.Desenvolvedor Then Return True

            Dim CRO, VBR, serieECF As String, GTc As String
            CRO = "0" : VBR = "0" : GTc = "0"

            ' The serial is stored in Config before the MD5 is generated, and both happen before
            ' any comparison, even if validation fails later.
            If CapturaSerieECF(ModeloECF, True) = True Then
                serieECF = Trim(RetornoTexto)
                Config.ConfigSerieECF = serieECF
                Config.ConfigMD5ECF = ClasseFuncoesGerais.GeraMD5AnexoIII()
            Else : Return False : End If

            If validarGrandeTotal Then
                Dim coo As String
                ' The COO is copied out of RetornoTexto at once, because RetornaDadosUltimaZ below
                ' overwrites that buffer.
                If CapturaNumeroECF(ModeloECF) = True Then
                    coo = Trim(RetornoTexto)
                Else
                    Return False
                End If

                Dim StrSql As String
                Dim vCRZ As String, vCRO As String, vVENDA As String
                Dim cooBanco As String

                ' The same query covers both reduction tables. Rows are ordered by CRZ descending
                ' and then CRO ascending, so the highest CRZ row for this serial comes first.
                StrSql = " SELECT [CRZ], [CRO], [COO], [Venda Bruta] "
                StrSql += " FROM [Mapa Resumo] "
                StrSql += " WHERE [Nº Serie ECF] = " & C_strCampo(serieECF)
                StrSql += " UNION ALL "
                StrSql += " SELECT [CRZ], [CRO], [COO], [Venda Bruta] "
                StrSql += " FROM [Mapa Resumo Local] "
                StrSql += " WHERE [Nº Serie ECF] = " & C_strCampo(serieECF)
                StrSql += " ORDER BY [CRZ] DESC, [CRO] "

                ' The local connection is read first. Its row is the baseline that the main
                ' connection's row can replace.
                If ComCLS.CampoOptional(Config.ConexaoDadosLocal, StrSql, , , "CRZ", "CRO", "Venda Bruta", "COO") = False Then
                    Return False
                Else
                    vCRZ = ComCLS.Retorno1
                    vCRO = ComCLS.Retorno2
                    vVENDA = ComCLS.Retorno3
                    cooBanco = ComCLS.Retorno4
                End If

                ' If the main connection query fails, the method returns False even though the
                ' local read succeeded.
                If ComCLS.CampoOptional(Config.ConexaoDados, StrSql, , , "CRZ", "CRO", "Venda Bruta", "COO") = False Then
                    Return False
                End If

                ' The main row replaces the local one only when its CRZ is strictly greater. For
                ' example, local 15 and main 16 gives main; 16 and 16 keeps local.
                If CDbl2(ComCLS.Retorno1) > CDbl2(vCRZ) Then
                    vCRZ = ComCLS.Retorno1
                    vCRO = ComCLS.Retorno2
                    vVENDA = ComCLS.Retorno3
                    cooBanco = ComCLS.Retorno4
                End If

                ' An empty CRZ means neither table had a row for this serial. Past this point the
                ' following non-empty check always holds.
                If Trim(vCRZ) = "" Then
                    Return False
                End If


                '*************************
                '' Inicio Validar dados
                '*************************
                If Trim(vCRZ) <> "" Then
                    ' Inicio CRZ, CRO e VENDA
                    If RetornaDadosUltimaZ(ModeloECF, "",,,,, False, serieECF, coo) = False Then Return False

                    ' Each model answers in its own layout, so the counters are cut from fixed
                    ' positions, or from comma fields for ELGIN LOGGER. The printer value held in
                    ' CRO is later compared with vCRZ, and VBR with vCRO. A model not listed keeps
                    ' both values at "0".
                    Select Case ModeloECF
                        Case "DARUMA 600"
                            CRO = ClassesEpson.Meio(RetornoTexto, 927, 4)
                            VBR = ClassesEpson.Meio(RetornoTexto, 923, 4)
                        Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                            CRO = ClassesEpson.Meio(RetornoTexto, 9, 4)
                            VBR = ClassesEpson.Meio(RetornoTexto, 4, 4)
                        Case "ELGIN LOGGER"
                            Dim dados As String() = Split(RetornoTexto.Trim(), ",")
                            CRO = dados(2)
                            VBR = dados(1)
                        Case "EPSON"
                            CRO = ClassesEpson.Meio(RetornoTexto, 27, 6)
                            VBR = ClassesEpson.Meio(RetornoTexto, 33, 6)
                        Case "SWEDA MFD"
                            CRO = ClassesEpson.Meio(RetornoTexto, 9, 4)
                            VBR = ClassesEpson.Meio(RetornoTexto, 4, 4)
                    End Select

                    ' The gross total read from the same RetornoTexto is compared with the saved
                    ' Venda Bruta.
                    GTc = ValorBrutoECF(ModeloECF, RetornoTexto)
                    'fim CRZ, CRO e VENDA

                    Dim Validaz As Boolean = False

                    ' The loop runs at most twice. The first pass compares the last Z. A second
                    ' pass happens only when the OutraZ flag was set and the CRZ values differ; it
                    ' then compares the Z found by the saved COO. A match, or an empty printer
                    ' CRZ, ends the loop and accepts the data.
                    Do
                        'RETORNO DADOS REFERENTE A Z DO CUPOM DE MAIOR CRO E MAIOR GT-ULTIMA-Z
                        If Validaz Then
                            ' RetornaDadosZEspecifica fills CRO_ESP, CRZ_ESP and GT_ESP. They are
                            ' assigned crosswise so the comparison below lines up fields the same
                            ' way as on the first pass.
                            If RetornaDadosZEspecifica(ModeloECF, cooBanco) = False Then
                                If ComErro Then MsgBox("O arquivo auxiliar de configuração do ECF não será gerado. Os dados da ultima redução Z não conferem com os salvos em banco de dados !", MsgBoxStyle.Exclamation, "PAF-ECF")
                                Return False
                            End If
                            VBR = CRO_ESP
                            CRO = CRZ_ESP
                            GTc = GT_ESP
                        End If

                        ' The OutraZ flag is reset as soon as it is used, so it allows the retry
                        ' only once. Without the flag, Validaz becomes True on the first pass, and
                        ' any mismatch then fails with no retry.
                        If Not Validaz And DARUMA32.CBool2(ComCLS.ReadConfig("ECF", "OutraZ", "0")) Then
                            ComCLS.WriteConfig("ECF", "OutraZ", "0")
                        Else
                            Validaz = True
                        End If

                        If Trim(CRO) <> "" Then

                            ' For example, saved CRZ 120 against printer CRZ 121 retries only if
                            ' OutraZ allowed it. If the CRZ values are equal but the totals
                            ' differ, it fails at once, because a second Z would not change the
                            ' outcome.
                            If CDbl2(vCRZ) <> CDbl2(CRO) Or CDbl2(vCRO) <> CDbl2(VBR) Or CDbl2(vVENDA) <> CDbl2(GTc) Then
                                If Validaz OrElse CDbl2(vCRZ) = CDbl2(CRO) Then
                                    If ComErro Then MsgBox("O arquivo auxiliar de configuração do ECF não será gerado. Os dados da ultima redução Z não conferem com os salvos em banco de dados !", MsgBoxStyle.Exclamation, "PAF-ECF")
                                    Return False
                                Else
                                    Validaz = True
                                End If
                            Else
                                Exit Do
                            End If

                        Else
                            Exit Do
                        End If

                    Loop

                End If

            End If

            '*************************
            ' FIM Validar dados ECF
            '*************************
            If FileAuxiliarECF(ModeloECF, True, serieECF, 0) = True Then Return True ' TRUE

        Catch ex As Exception
            ' The exception is logged and the function falls through to return False.
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Function

#End Region

#Region "Form_Frontal_ECF"

    Public Sub FrmNullo()
        Try
            'NAO_REMOVER_ESTE_CODIGO
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "ValidaZEmitidaECF"

    ''' <summary>
    ''' The driver result is inverted: a driver returning False means the Z is valid. AFRAC, G-ECF,
    ''' DARUMA318, ZPM and any model not listed return True without calling a driver. After an
    ''' exception, the message is shown and the value held at that point is returned.
    ''' </summary>
    Public Function ValidaZEmitidaECF(ByVal ModeloECF As String) As Boolean ' TRUE = VALIDO
        Dim valido As Boolean = True
        Try

            Select Case ModeloECF
                Case "AFRAC", "G-ECF"

                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaValidaZEmitidaECF() = False Then
                        valido = True
                    Else
                        valido = False
                    End If
                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechValidaZEmitidaECF() = False Then
                        valido = True
                    Else
                        valido = False
                    End If

                Case "EPSON"
                    If ClassesEpson.EpsonValidaZEmitidaECF() = False Then
                        valido = True
                    Else
                        valido = False
                    End If
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaValidaZEmitidaECF() = False Then
                        valido = True
                    Else
                        valido = False
                    End If
                Case "ZPM"

                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginValidaZEmitidaECF() = False Then
                        valido = True
                    Else
                        valido = False
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return valido
    End Function

#End Region

#Region "Recebimento Nao Fiscal Generico"

    ''' <summary>
    ''' Adds two amounts as Decimal and returns the sum as text, parsed and formatted with the
    ''' current culture. For example, "0,00" plus "12,50" gives "12,50" under a comma-decimal
    ''' culture. Text that cannot be parsed throws to the caller's Catch.
    ''' </summary>
    Private Function SetTotalAssinadas(ByVal total As String, novoValor As String) As String
        Return (Convert.ToDecimal(total) + Convert.ToDecimal(novoValor)).ToString()
    End Function

    ''' <summary>
    ''' Only null or empty amounts are skipped, so "0" is still added to the list and the total. The
    ''' list order is fixed: Dinheiro, Cheque, Cartao, Ticket, Assinada, Cortesia, then the
    ''' contra-vale. On an exception a message is shown and False is returned.
    ''' </summary>
    Public Function ImprimeRecebimentoNaoFiscal(ModeloECF As String, SerieECF As String, comTempECF As Boolean, ConnL As String, ConfigDiaECF As String, arzCaixa As String, arzLoja As String, NumeroECF As String, UF As String, ValorDinheiro As String, ValorCheque As String, ValorCartao As String, ValorTicket As String, ValorCV As String, ValorPendura As String, ValorCortesia As String) As Boolean
        Try
            Dim listaPagamentos As List(Of TipoPagamento) = New List(Of TipoPagamento)()
            Dim totalNaoFiscal As String = "0,00"

            If Not String.IsNullOrEmpty(ValorDinheiro) Then
                listaPagamentos.Add(New TipoPagamento("Dinheiro", ValorDinheiro))
                totalNaoFiscal = SetTotalAssinadas(totalNaoFiscal, ValorDinheiro)
            End If

            If Not String.IsNullOrEmpty(ValorCheque) Then
                listaPagamentos.Add(New TipoPagamento("Cheque", ValorCheque))
                totalNaoFiscal = SetTotalAssinadas(totalNaoFiscal, ValorCheque)
            End If

            If Not String.IsNullOrEmpty(ValorCartao) Then
                listaPagamentos.Add(New TipoPagamento("Cartao", ValorCartao))
                totalNaoFiscal = SetTotalAssinadas(totalNaoFiscal, ValorCartao)
            End If

            If Not String.IsNullOrEmpty(ValorTicket) Then
                listaPagamentos.Add(New TipoPagamento("Ticket", ValorTicket))
                totalNaoFiscal = SetTotalAssinadas(totalNaoFiscal, ValorTicket)
            End If

            If Not String.IsNullOrEmpty(ValorPendura) Then
                listaPagamentos.Add(New TipoPagamento("Assinada", ValorPendura))
                totalNaoFiscal = SetTotalAssinadas(totalNaoFiscal, ValorPendura)
            End If

            If Not String.IsNullOrEmpty(ValorCortesia) Then
                listaPagamentos.Add(New TipoPagamento("Cortesia", ValorCortesia))
                totalNaoFiscal = SetTotalAssinadas(totalNaoFiscal, ValorCortesia)
            End If

            ' SWEDA MFD receives the contra-vale under the label "Contra#". Every other model
            ' receives "Contra-Vale".
            If ModeloECF = "SWEDA MFD" Then
                If Not String.IsNullOrEmpty(ValorCV) Then
                    listaPagamentos.Add(New TipoPagamento("Contra#", ValorCV))
                    totalNaoFiscal = SetTotalAssinadas(totalNaoFiscal, ValorCV)
                End If
            Else
                If Not String.IsNullOrEmpty(ValorCV) Then
                    listaPagamentos.Add(New TipoPagamento("Contra-Vale", ValorCV))
                    totalNaoFiscal = SetTotalAssinadas(totalNaoFiscal, ValorCV)
                End If
            End If

            ' When other receipt types are configured, the list and the total go to the model's
            ' routine. Otherwise the whole total is printed as a single cash supply.
            If Convert.ToInt32(Config.NumOutrosRecebimentos) > 0 Then
                Select Case ModeloECF
                    Case "DARUMA 345", "DARUMA 600"
                        Return DARUMA32.DarumaRecebimentoAssinadasNaoFiscal(totalNaoFiscal, listaPagamentos, UF)
                    Case "EPSON"
                        Return ClassesEpson.EpsonRecebimentoAssinadasNaoFiscal(totalNaoFiscal, listaPagamentos, UF)
                    Case "SWEDA MFD"
                        Return ClassesSweda.SwedaRecebimentoAssinadasNaoFiscal(totalNaoFiscal, listaPagamentos, UF)
                    Case Else
                        ' The overload with an index is chosen here, with the configured count
                        ' passed as that index. Unlike the model routines, it prints one receipt
                        ' per payment method.
                        Return AssinadasPadrao(Config.NumOutrosRecebimentos, ModeloECF, ValorDinheiro, "Dinheiro", SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF, ValorDinheiro, ValorCheque, ValorCartao, ValorTicket, ValorCV, ValorPendura, ValorCortesia)
                End Select
            Else

                ' This branch uses the printer, date, cashier and store values from Config, not
                ' the matching parameters passed to this method.
                Return SuprimentoImprimeECF(Config.Config_Perifericos_Modelo_ECF, totalNaoFiscal, "DINHEIRO", Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, Config.ConfigEstado)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Prints one non-fiscal receipt per method whose amount C_dblCampo reads as greater than zero,
    ''' in a fixed order. It stops at the first failure, and receipts already printed stay printed.
    ''' If every amount is zero or less, it returns True without printing anything.
    ''' </summary>
    Public Function AssinadasPadrao(ByVal indice As String, ModeloECF As String, ValorECF As String, FormaECF As String, SerieECF As String, comTempECF As Boolean, ConnL As String, ConfigDiaECF As String, arzCaixa As String, arzLoja As String, NumeroECF As String, UF As String, ValorDinheiro As String, ValorCheque As String, ValorCartao As String, ValorTicket As String, ValorCV As String, ValorPendura As String, ValorCortesia As String) As Boolean

        Dim retorno As Boolean = True

        If C_dblCampo(ValorDinheiro) > 0 Then
            retorno = CupomRecebimentoNaoFiscalAssinadas(indice, ModeloECF, ValorDinheiro, "Dinheiro", SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
        End If
        If retorno = True Then
            If C_dblCampo(ValorCheque) > 0 Then
                retorno = CupomRecebimentoNaoFiscalAssinadas(indice, ModeloECF, ValorCheque, "Cheque", SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
            End If
            If retorno = True Then
                If C_dblCampo(ValorCartao) > 0 Then
                    retorno = CupomRecebimentoNaoFiscalAssinadas(indice, ModeloECF, ValorCartao, "Cartao", SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
                End If
                If retorno = True Then
                    If C_dblCampo(ValorTicket) > 0 Then
                        retorno = CupomRecebimentoNaoFiscalAssinadas(indice, ModeloECF, ValorTicket, "Ticket", SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
                    End If
                    If retorno = True Then
                        If C_dblCampo(ValorCV) > 0 Then
                            retorno = CupomRecebimentoNaoFiscalAssinadas(indice, ModeloECF, ValorCV, "Contra-Vale", SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
                        End If
                        If retorno = True Then
                            If C_dblCampo(ValorPendura) > 0 Then
                                Dim tipo As String
                                ' The ECF/Pendura setting decides the label printed for the
                                ' pendura amount: "1" gives "Pendura", and anything else gives
                                ' "Assinada".
                                If ComCLS.ReadConfig("ECF", "Pendura", "0") = "1" Then tipo = "Pendura" Else tipo = "Assinada"
                                retorno = CupomRecebimentoNaoFiscalAssinadas(indice, ModeloECF, ValorPendura, tipo, SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
                            End If
                            If retorno = True Then
                                If C_dblCampo(ValorCortesia) > 0 Then
                                    retorno = CupomRecebimentoNaoFiscalAssinadas(indice, ModeloECF, ValorCortesia, "Cortesia", SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return retorno
    End Function

    ''' <summary>
    ''' Runs the same sequence and stop-on-first-failure rule as the indexed overload, but calls
    ''' CupomRecebimentoNaoFiscal, which takes no index.
    ''' </summary>
    Public Function AssinadasPadrao(ByVal ModeloECF As String, ByVal ValorECF As String, ByVal FormaECF As String, SerieECF As String, comTempECF As Boolean, ConnL As String, ConfigDiaECF As String, arzCaixa As String, arzLoja As String, NumeroECF As String, UF As String, ValorDinheiro As String, ValorCheque As String, ValorCartao As String, ValorTicket As String, ValorCV As String, ValorPendura As String, ValorCortesia As String) As Boolean

        Dim retorno As Boolean = True

        If C_dblCampo(ValorDinheiro) > 0 Then
            retorno = CupomRecebimentoNaoFiscal(ModeloECF, ValorDinheiro, "Dinheiro", SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
        End If
        If retorno = True Then
            If C_dblCampo(ValorCheque) > 0 Then
                retorno = CupomRecebimentoNaoFiscal(ModeloECF, ValorCheque, "Cheque", SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
            End If
            If retorno = True Then
                If C_dblCampo(ValorCartao) > 0 Then
                    retorno = CupomRecebimentoNaoFiscal(ModeloECF, ValorCartao, "Cartao", SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
                End If
                If retorno = True Then
                    If C_dblCampo(ValorTicket) > 0 Then
                        retorno = CupomRecebimentoNaoFiscal(ModeloECF, ValorTicket, "Ticket", SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
                    End If
                    If retorno = True Then
                        If C_dblCampo(ValorCV) > 0 Then
                            retorno = CupomRecebimentoNaoFiscal(ModeloECF, ValorCV, "Contra-Vale", SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
                        End If
                        If retorno = True Then
                            If C_dblCampo(ValorPendura) > 0 Then
                                Dim tipo As String
                                ' Uses the same Pendura/Assinada label rule as the indexed
                                ' overload.
                                If ComCLS.ReadConfig("ECF", "Pendura", "0") = "1" Then tipo = "Pendura" Else tipo = "Assinada"
                                retorno = CupomRecebimentoNaoFiscal(ModeloECF, ValorPendura, tipo, SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
                            End If
                            If retorno = True Then
                                If C_dblCampo(ValorCortesia) > 0 Then
                                    retorno = CupomRecebimentoNaoFiscal(ModeloECF, ValorCortesia, "Cortesia", SerieECF, comTempECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, UF)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' True means every positive amount printed, or that there was nothing to print.
        Return retorno
    End Function


#End Region

End Class
