' Routes fiscal-printer (ECF) operations to a driver picked by the model name in ModeloECF:
' Daruma, Bematech, Epson, Sweda, ZPM or Elgin. Most methods follow one pattern: start with a
' False or Nullo result, select on the model, call the matching driver, and copy its ExibeErro
' into RetornoErro on failure or its ExibeRetorno into RetornoTexto on success. RetornoErro,
' RetornoTexto and logOn are state shared across the class, so callers read RetornoTexto right
' after a call. A model name not listed in a Select sets RetornoErro to "MODELO NAO EXISTENTE".
' CupomFiscalAbreValida chains the status checks, cancellations and opening of a coupon in a fixed
' order.
Imports ECF.Bematech.BemaFI32
Imports ECF.Elgin
Imports ClassesSelleRioNet
Imports System.IO.Ports
Imports TorneVan.ECF.Daruma

Partial Public Class ClassesFiscais

    ''' <summary>
    ''' Closes the management report on the selected printer, and passes MsgErro through to the
    ''' driver. AFRAC, G-ECF and DARUMA318 have empty cases, so they return False and leave
    ''' RetornoErro untouched. If an exception is caught, it is shown in a message box and the
    ''' result is False, because True is only assigned on paths that exit at once.
    ''' </summary>
    Public Function FechaRelatorioGerencialECF(ByVal ModeloECF As String, ByVal MsgErro As Boolean) As Boolean

        ' The default of False is what the empty model cases and the exception path return.
        FechaRelatorioGerencialECF = False
        frmClear("")
        Try

            Select Case ModeloECF

                Case "AFRAC"

                Case "G-ECF"

                ' On each driver branch, Exit Function runs right after the result is set, so
                ' nothing after the Select runs for these models.
                Case "DARUMA 345", "DARUMA 600"
                    If Not DARUMA32.DarumaFechaRelatorioGerencialECF(MsgErro) Then
                        FechaRelatorioGerencialECF = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    Else
                        FechaRelatorioGerencialECF = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                        Exit Function
                    End If

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", _
                         "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If Not _ecfBema.BematechFechaRelatorioGerencialECF(MsgErro) Then
                        FechaRelatorioGerencialECF = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        FechaRelatorioGerencialECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                        Exit Function
                    End If

                Case "EPSON"
                    If Not ClassesEpson.EpsonFechaRelatorioGerencialECF(MsgErro) Then
                        FechaRelatorioGerencialECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    Else
                        FechaRelatorioGerencialECF = True
                        RetornoTexto = ClassesEpson.ExibeRetorno
                        Exit Function
                    End If

                Case "SWEDA MFD"
                    If Not ClassesSweda.SwedaFechaRelatorioGerencialECF(MsgErro) Then
                        FechaRelatorioGerencialECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    Else
                        FechaRelatorioGerencialECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                        Exit Function
                    End If

                ' ZPM returns True without calling a driver, so RetornoTexto keeps whatever an
                ' earlier call left in it.
                Case "ZPM"
                    FechaRelatorioGerencialECF = True
                Case "ELGIN LOGGER"
                    If Not _ecfElgin.ElginFechaRelatorioGerencialECF(MsgErro) Then
                        FechaRelatorioGerencialECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    Else
                        FechaRelatorioGerencialECF = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                        Exit Function
                    End If

                Case Else

                    RetornoErro = "MODELO NAO EXISTENTE"
                    FechaRelatorioGerencialECF = False
            End Select


        Catch Excec As Exception
            MsgBox(Excec.Message)
        End Try

    End Function

    ''' <summary>
    ''' Releases the driver or port for the selected model. Only the Sweda, ZPM and Elgin branches
    ''' check a driver result. Those three write the outcome to the log even when logOn is False,
    ''' then exit.
    ''' </summary>
    Public Function FechaDriverECF(ByVal ModeloECF As String) As Boolean
        Dim intRetorno As Integer
        FechaDriverECF = False
        frmClear("")
        Try
            ' Logs the start of the call, and only when logging is on.
            If logOn Then logFile("FechaDriverECF", True, "com SUCESSO")
            Select Case ModeloECF

                Case "AFRAC"

                Case "G-ECF"
                    ' G-ECF needs no close step and reports success.
                    FechaDriverECF = True
                Case "DARUMA 345", "DARUMA 600"
                    ' The Daruma close call's result is not read, so this branch always returns
                    ' True.
                    DARUMA32.DarumaFechaDriverECF()
                    FechaDriverECF = True

                Case "DARUMA318"
                Case "BEMATECH MP20", "BEMATECH MP25", _
                         "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    ' The result is set to True before the port is closed. The code stored in
                    ' intRetorno does not change the returned value.
                    FechaDriverECF = True
                    intRetorno = Bematech_FI_FechaPortaSerial()

                Case "EPSON"

                Case "SWEDA MFD"

                    ' Sweda, ZPM and Elgin share one shape: on failure, log "com ERRO" plus
                    ' RetornoErro; on success, log "com SUCESSO" plus RetornoTexto.
                    If Not ClassesSweda.SwedaFechaDriverECF() Then
                        RetornoErro = ClassesSweda.ExibeErro
                        FechaDriverECF = False
                        logFile("FechaDriverECF", False, "com ERRO " & RetornoErro)
                        Exit Function
                    Else
                        RetornoTexto = ClassesSweda.ExibeRetorno
                        FechaDriverECF = True
                        logFile("FechaDriverECF", False, "com SUCESSO " & RetornoTexto)
                        Exit Function
                    End If

                Case "ZPM"
                    If Not ClassesZPM.ZPMFechaDriverECF() Then
                        RetornoErro = ClassesZPM.ExibeErro
                        FechaDriverECF = False
                        logFile("FechaDriverECF", False, "com ERRO " & RetornoErro)
                        Exit Function
                    Else
                        RetornoTexto = ClassesZPM.ExibeRetorno
                        FechaDriverECF = True
                        logFile("FechaDriverECF", False, "com SUCESSO " & RetornoTexto)
                        Exit Function
                    End If

                Case "ELGIN LOGGER"
                    If Not _ecfElgin.ElginFechaDriverECF() Then
                        RetornoErro = _ecfElgin.ExibeErro
                        FechaDriverECF = False
                        logFile("FechaDriverECF", False, "com ERRO " & RetornoErro)
                        Exit Function
                    Else
                        RetornoTexto = _ecfElgin.ExibeRetorno
                        FechaDriverECF = True
                        logFile("FechaDriverECF", False, "com SUCESSO " & RetornoTexto)
                        Exit Function
                    End If


                Case Else

                    RetornoErro = "MODELO NAO EXISTENTE"
                    FechaDriverECF = False
            End Select
            ' Reached only by branches that do not exit early: AFRAC, G-ECF, Daruma, DARUMA318,
            ' Bematech, EPSON and Case Else. It writes this log line for all of them when logOn is
            ' set, even though Case Else has just set an error.
            If logOn Then logFile("FechaDriverECF", False, "com SUCESSO Nao necessita.")
        Catch Excec As Exception
            MsgBox(Excec.Message)
        End Try
    End Function

    ''' <summary>
    ''' Records a payment of ValorECF under payment type TipoPagamentoECF in the open coupon. The
    ''' value is passed on as a string, unchanged. G_ECF is forwarded only to the Bematech driver
    ''' and has no effect for the other models.
    ''' </summary>
    Public Function FormaPagamentoECF(ByVal ModeloECF As String, ByVal TipoPagamentoECF As String, ByVal ValorECF As String, Optional G_ECF As Boolean = False) As Boolean

        FormaPagamentoECF = False
        frmClear("")
        Try

            Select Case ModeloECF

                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345", "DARUMA 600"
                    ' Each driver branch returns the driver's own boolean and copies its error or
                    ' return text into the shared fields.
                    If Not DARUMA32.DarumaFormaPagamentoECF(TipoPagamentoECF, ValorECF) Then
                        FormaPagamentoECF = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    Else
                        FormaPagamentoECF = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                        Exit Function
                    End If

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", _
                 "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If Not _ecfBema.BematechFormaPagamentoECF(TipoPagamentoECF, ValorECF, G_ECF) Then
                        FormaPagamentoECF = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        FormaPagamentoECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                        Exit Function
                    End If


                Case "EPSON"
                    If Not ClassesEpson.EpsonFormaPagamentoECF(TipoPagamentoECF, ValorECF) Then
                        FormaPagamentoECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    Else
                        FormaPagamentoECF = True
                        RetornoTexto = ClassesEpson.ExibeRetorno
                        Exit Function
                    End If

                Case "SWEDA MFD"
                    If Not ClassesSweda.SwedaFormaPagamentoECF(TipoPagamentoECF, ValorECF) Then
                        FormaPagamentoECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    Else
                        FormaPagamentoECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                        Exit Function
                    End If

                Case "ZPM"
                    If Not ClassesZPM.ZPMFormaPagamentoECF(TipoPagamentoECF, ValorECF) Then
                        FormaPagamentoECF = False
                        RetornoErro = ClassesZPM.ExibeErro
                        Exit Function
                    Else
                        FormaPagamentoECF = True
                        RetornoTexto = ClassesZPM.ExibeRetorno
                        Exit Function
                    End If

                Case "ELGIN LOGGER"
                    If Not _ecfElgin.ElginFormaPagamentoECF(TipoPagamentoECF, ValorECF) Then
                        FormaPagamentoECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    Else
                        FormaPagamentoECF = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                        Exit Function
                    End If


                Case Else

                    RetornoErro = "MODELO NAO EXISTENTE"
                    FormaPagamentoECF = False
            End Select


        Catch Excec As Exception
            MsgBox(Excec.Message)
        End Try

    End Function

    Public Function FormaAliquotaECF(ByVal ModeloECF As String, ByVal AliquotaECF As String, ByVal TributoECF As String) As String

        ' Nullo is the result for empty model cases and for the exception path.
        FormaAliquotaECF = Nullo
        Try

            Select Case ModeloECF

                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345", "DARUMA 600"

                    ' Only the Daruma branch upper-cases before matching, so "f" matches here. The
                    ' doubling then uses the original text, giving "ff", while the other models
                    ' would send a lowercase code to the percentage branch.
                    Select Case UCase(TributoECF.Trim)
                        Case "F", "N", "I"
                            ' The match uses the trimmed value but the doubling does not: "F"
                            ' gives "FF", while " F" matches too and gives " F F".
                            FormaAliquotaECF = TributoECF & TributoECF
                        Case Else
                            FormaAliquotaECF = ClasseFuncoesGerais.RetiraPontoVirgula(Util.Conversoes.Converters.crtNumeroFixo(AliquotaECF, 2, 2))
                    End Select

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", _
                "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    Select Case TributoECF.Trim
                        Case "F", "N", "I"
                            FormaAliquotaECF = TributoECF & TributoECF
                        Case Else
                            FormaAliquotaECF = ClasseFuncoesGerais.RetiraPontoVirgula(Util.Conversoes.Converters.crtNumeroFixo(AliquotaECF, 2, 2))
                    End Select

                Case "EPSON"

                    Select Case TributoECF.Trim
                        Case "F", "N", "I"
                            ' Epson takes the single letter, so "N" stays "N", unlike the doubled
                            ' "NN" of the other models.
                            FormaAliquotaECF = TributoECF
                        Case Else
                            FormaAliquotaECF = ClasseFuncoesGerais.RetiraPontoVirgula(Util.Conversoes.Converters.crtNumeroFixo(AliquotaECF, 2, 2))
                    End Select

                Case "SWEDA MFD"

                    Select Case TributoECF.Trim
                        Case "F", "N", "I"
                            FormaAliquotaECF = TributoECF & TributoECF
                        Case Else
                            FormaAliquotaECF = ClasseFuncoesGerais.RetiraPontoVirgula(Util.Conversoes.Converters.crtNumeroFixo(AliquotaECF, 2, 2))
                    End Select

                Case "ZPM"

                    Select Case TributoECF.Trim
                        Case "F", "N", "I"
                            FormaAliquotaECF = TributoECF & TributoECF
                        Case Else
                            FormaAliquotaECF = ClasseFuncoesGerais.RetiraPontoVirgula(Util.Conversoes.Converters.crtNumeroFixo(AliquotaECF, 2, 2))
                    End Select

                Case "ELGIN LOGGER"

                    Select Case TributoECF.Trim
                        Case "F", "N", "I"
                            FormaAliquotaECF = TributoECF & TributoECF
                        Case Else
                            FormaAliquotaECF = ClasseFuncoesGerais.RetiraPontoVirgula(Util.Conversoes.Converters.crtNumeroFixo(AliquotaECF, 2, 2))
                    End Select


                Case Else

                    RetornoErro = "MODELO NAO EXISTENTE"
                    FormaAliquotaECF = Nullo
            End Select

        Catch Excec As Exception
            ' Calls KeyBloqueado(False) before showing the error. Of the methods here, only this
            ' one does that in its handler.
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(Excec.Message)
        End Try

    End Function

    ''' <summary>
    ''' Prints a table's bill check as a management report titled "CONFER. DE MESA", by calling
    ''' ImprimeRelatorioGerencialECF. Every supported model passes the same arguments, including
    ''' ConnL as the connection. The branches differ only in logging and early exit. Of the many
    ''' parameters, only those forwarded in that call affect the output.
    ''' </summary>
    Public Function imprimeConta(ByVal ModeloECF As String, ByVal TextoECF As String, ByVal arzMesa As String, ByVal arzAD As String, _
                                 ByVal ValorAD As String, ByVal VendaBruta As Boolean, ByVal ConferenciaImprime As Boolean, ByVal RegimeEspecial As Boolean, _
                                 ByVal MaiorPreco As Boolean, ByVal Cliente As String, ByVal Endereco As String, ByVal UF As String, _
                                 ByVal comTempECF As Boolean, ByVal SerieECF As String, ByVal ConnR As String, ByVal NumeroECF As String, _
                                 ByVal ConfigDiaECF As String, ByVal arzCaixa As String, ByVal ConnL As String, ByVal arzLoja As String) As Boolean

        imprimeConta = False
        Try
            ' Start-of-call log entry, written only when logOn is set. Only the EPSON branch logs
            ' the outcome.
            If logOn Then logFile("ImprimeContaECF", True, "com SUCESSO")

            Select Case ModeloECF

                Case "AFRAC"

                Case "G-ECF"
                    ' The last four arguments (True, False, True, "") are the same for every
                    ' model, so the report is printed the same way whichever model is selected.
                    If Not ImprimeRelatorioGerencialECF(ModeloECF, TextoECF, "CONFER. DE MESA", UF, _
                                                    comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") Then
                        imprimeConta = False
                    Else
                        imprimeConta = True
                    End If

                Case "DARUMA 345", "DARUMA 600"
                    If Not ImprimeRelatorioGerencialECF(ModeloECF, TextoECF, "CONFER. DE MESA", UF, _
                                                     comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") Then
                        imprimeConta = False
                    Else
                        imprimeConta = True
                    End If

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", _
                         "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    If Not ImprimeRelatorioGerencialECF(ModeloECF, TextoECF, "CONFER. DE MESA", UF, _
                                                                  comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") Then
                        imprimeConta = False
                        Exit Function
                    Else
                        imprimeConta = True
                        Exit Function
                    End If

                Case "EPSON"
                    If Not ImprimeRelatorioGerencialECF(ModeloECF, TextoECF, "CONFER. DE MESA", UF, _
                                                          comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") Then
                        logFile("ImprimeContaECF", False, "com ERRO " & TextoECF)
                        imprimeConta = False
                        Exit Function
                    Else
                        logFile("ImprimeContaECF", False, "com SUCESSO " & TextoECF)
                        imprimeConta = True
                        Exit Function
                    End If

                Case "SWEDA MFD"
                    If Not ImprimeRelatorioGerencialECF(ModeloECF, TextoECF, "CONFER. DE MESA", UF, _
                                                        comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") Then
                        imprimeConta = False
                    Else
                        imprimeConta = True
                    End If

                Case "ZPM"
                    If Not ImprimeRelatorioGerencialECF(ModeloECF, TextoECF, "CONFER. DE MESA", UF, _
                                                        comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") Then
                        imprimeConta = False
                    Else
                        imprimeConta = True
                    End If

                Case "ELGIN LOGGER"
                    If Not ImprimeRelatorioGerencialECF(ModeloECF, TextoECF, "CONFER. DE MESA", UF, _
                                                        comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") Then
                        imprimeConta = False
                    Else
                        imprimeConta = True
                    End If

                Case Else

                    RetornoErro = "MODELO NAO EXISTENTE"
                    imprimeConta = False
            End Select


        Catch Excec As Exception
            MsgBox(Excec.Message)
        End Try

    End Function

    ''' <summary>
    ''' Makes sure the printer has no pending coupon before a new sale, then optionally opens one.
    ''' The order is: check for an open fiscal coupon and cancel it, then check for a linked coupon
    ''' and cancel it, then open the new coupon if AbreECF is True. With AbreECF False the method
    ''' only clears pending coupons and returns True. Any failed check, cancel or open returns False
    ''' at once. Exceptions are logged through GravaLogErro rather than shown, and the result stays
    ''' False.
    ''' </summary>
    Public Function CupomFiscalAbreValida(ByVal ModeloECF As String, ByVal CPF_CNPJ As String, _
                                      ByVal UF As String, ByVal SerieECF As String, _
                                      ByVal VendaBruta As Boolean, ByVal Cliente As String, ByVal Endereco As String, ByVal cidade As String, _
                                      ByVal comTempECF As Boolean, ByVal ConnL As String, ByVal NumeroECF As String, _
                                      ByVal ConfigDiaECF As String, ByVal arzCaixa As String, ByVal arzLoja As String, _
                                      ByVal AbreECF As Boolean, Optional ByVal G_ECF As Boolean = False, Optional ByVal MostraErro As Boolean = True, Optional mesa As Integer = 0) As Boolean

        CupomFiscalAbreValida = False
        frmClear("")
        Try

            ' Stays Nothing unless the open-coupon branch finds a GuidVenda. The linked-coupon
            ' cancel below reuses this same variable.
            Dim guidVenda As String = Nothing

            ' The check is expected to leave its status in RetornoTexto, and the next line reads
            ' it. Any call placed between them that writes RetornoTexto would change which branch
            ' runs.
            If Not ChecaCupomFiscalAbertoECF(ModeloECF, G_ECF, MostraErro) Then
                CupomFiscalAbreValida = False
                Exit Function
            Else

                ' A leading "1" is the status that leads to cancelling the pending coupon before a
                ' new one is opened.
                If Left(RetornoTexto, 1) = "1" Then
                    ' Finds the sale GUID for the table number in mesa, which defaults to 0. TOP 1
                    ' has no ORDER BY, so if several rows match, the database picks which
                    ' GuidVenda is returned.
                    Dim dt As DataTable = ComCLS.GetDataTable(ConnL, "SELECT TOP 1 GuidVenda FROM [Movimentação] WHERE Mesa = " & Util.Conversoes.Converters.crtNumero(CStr(mesa)), True)
                    ' An empty table or a DBNull value leaves guidVenda as Nothing, and the cancel
                    ' is still attempted with it.
                    If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0).Item(0)) Then guidVenda = dt.Rows(0).Item(0).ToString
                    If Not CancelaCupomECF(ModeloECF, comTempECF, ConnL, SerieECF, NumeroECF, ConfigDiaECF, arzCaixa, arzLoja, UF, "", "", guidVenda) Then
                        CupomFiscalAbreValida = False
                        Exit Function
                    End If
                End If

            End If

            ' This check runs even after a cancel above, so a coupon left pending by that cancel
            ' is also handled.
            If Not ChecaCupomVinculadoFiscalECF(ModeloECF, G_ECF, MostraErro) Then
                CupomFiscalAbreValida = False
                Exit Function
            Else
                If Left(RetornoTexto, 1) = "1" Then
                    ' Passes the guidVenda from the first step. If that step found no open coupon,
                    ' this is Nothing.
                    If Not CancelaCupomECF(ModeloECF, comTempECF, ConnL, SerieECF, NumeroECF, ConfigDiaECF, arzCaixa, arzLoja, UF, "", "", guidVenda) Then
                        CupomFiscalAbreValida = False
                        Exit Function
                    End If
                End If
            End If

            If AbreECF Then
                ' The G_ECF and MostraErro flags are forwarded unchanged. Cliente, Endereco and
                ' cidade are only used here.
                If Not CupomAbreECF(ModeloECF, CPF_CNPJ, UF, _
                                    SerieECF, VendaBruta, Cliente, Endereco, cidade, comTempECF, G_ECF, MostraErro) Then
                    CupomFiscalAbreValida = False
                    Exit Function
                End If
            End If

            ' Reached only when every check, cancel and optional open has succeeded.
            CupomFiscalAbreValida = True

        Catch Excec As Exception
            ComCLS.cErro.GravaLogErro(Excec, Me, "", True)
        End Try

    End Function

End Class
