' Routes fiscal-printer (ECF) operations to the driver object that matches a model name string, so
' callers only pass the configured model. Each method calls frmClear, branches on ModeloECF and
' calls one driver method. On success it usually copies the driver's trimmed ExibeRetorno into the
' shared RetornoTexto, and on failure it copies ExibeErro into RetornoErro; callers read these
' fields after the Boolean result. Names outside every Case set RetornoErro to MODELO NAO
' EXISTENTE, while listed models with empty branches fall through without touching RetornoErro.
' Exceptions are shown in a message box instead of being rethrown.
Partial Public Class ClassesFiscais

    ''' <summary>
    ''' Reads the programmed aliquotas from the driver and, when the reply holds any, passes the
    ''' trimmed reply with all the caller's context to PreparaAliquotaECF. It returns True after
    ''' preparing and also when the printer reports none, in which case a warning box is shown
    ''' instead. It returns False on driver failure, on an unknown model, and for AFRAC, G-ECF and
    ''' DARUMA318, whose empty branches leave RetornoErro untouched.
    ''' </summary>
    Public Function CarregaAliquotasECF(ModeloECF As String, UF As String, comTempECF As Boolean, SerieECF As String, ConnL As String, ConfigDiaECF As String, arzCaixa As String, arzLoja As String, NumeroECF As String) As Boolean
        Dim retorno As Boolean = False
        ' frmClear runs outside the Try here, so an exception from it reaches the caller instead
        ' of the message box.
        frmClear("")
        Try
            ' This entry log depends on logOn, but the Bematech branch below writes its log lines
            ' whatever logOn holds.
            If logOn Then
                logFile("CarregaAliquotasECF", True, "com SUCESSO")
            End If
            Select Case ModeloECF
                Case "AFRAC"
                Case "G-ECF"
                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaCarregaAliquotasECF() Then
                        ' The Daruma reply is judged by its second character, while Bematech and
                        ' Elgin use the first. A non-numeric character there counts as no
                        ' aliquotas programmed. So does the empty string that Mid gives for a
                        ' reply shorter than two characters: a one-character reply yields "" and
                        ' IsNumeric rejects it.
                        If IsNumeric(Mid(DARUMA32.ExibeRetorno.Trim(), 2, 1)) Then
                            RetornoTexto = DARUMA32.ExibeRetorno.Trim()
                            PreparaAliquotaECF(ModeloECF, RetornoTexto, UF, comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                            retorno = True
                        Else
                            ' Having no aliquotas still counts as a successful read, so True is
                            ' returned with only a warning, and the result alone doesn't tell this
                            ' case apart from a prepared load.
                            retorno = True
                            MsgBox("Nenhuma alíquota programada no ECF !", MsgBoxStyle.Exclamation, "ECF")
                        End If
                    Else
                        retorno = False
                        RetornoErro = DARUMA32.ExibeErro
                    End If
                Case "DARUMA318"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechCarregaAliquotasECF() Then
                        ' A trimmed reply starting with a digit is passed on; any other first
                        ' character, or an empty reply, takes the warning path.
                        If IsNumeric(Mid(_ecfBema.ExibeRetorno.Trim(), 1, 1)) Then
                            RetornoTexto = _ecfBema.ExibeRetorno.Trim()
                            logFile("CarregaAliquotasECF", False, "com SUCESSO " & RetornoTexto)
                            PreparaAliquotaECF(ModeloECF, RetornoTexto, UF, comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                            retorno = True
                        Else
                            retorno = True
                            MsgBox("Nenhuma alíquota programada no ECF !", MsgBoxStyle.Exclamation, "ECF")
                            logFile("CarregaAliquotasECF", False, "com SUCESSO " & _ecfBema.ExibeRetorno.Trim() & Space(1) & "Nenhuma alíquota programada no ECF")
                        End If
                    Else
                        retorno = False
                        RetornoErro = _ecfBema.ExibeErro
                        logFile("CarregaAliquotasECF", False, "com ERRO " & RetornoErro)
                    End If
                Case "EPSON"
                    If ClassesEpson.EpsonCarregaAliquotasECF() Then
                        ' Epson has no character test: any non-blank reply is treated as aliquota
                        ' data, and only a blank one triggers the warning.
                        If Trim(ClassesEpson.ExibeRetorno) = "" Then
                            retorno = True
                            MsgBox("Nenhuma alíquota programada no ECF !", MsgBoxStyle.Exclamation, "ECF")
                        Else
                            RetornoTexto = ClassesEpson.ExibeRetorno.Trim()
                            PreparaAliquotaECF(ModeloECF, RetornoTexto, UF, comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                            retorno = True
                        End If
                    Else
                        retorno = False
                        RetornoErro = ClassesEpson.ExibeErro
                    End If
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaCarregaAliquotasECF() Then
                        ' Sweda and ZPM pass whatever the driver returned, even an empty string,
                        ' straight to PreparaAliquotaECF with no warning path.
                        RetornoTexto = ClassesSweda.ExibeRetorno.Trim()
                        PreparaAliquotaECF(ModeloECF, RetornoTexto, UF, comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = ClassesSweda.ExibeErro
                    End If
                Case "ZPM"
                    If ClassesZPM.ZPMCarregaAliquotasECF() Then
                        RetornoTexto = ClassesZPM.ExibeRetorno.Trim()
                        PreparaAliquotaECF(ModeloECF, RetornoTexto, UF, comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = ClassesZPM.ExibeErro
                    End If
                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginCarregaAliquotasECF() Then
                        If IsNumeric(Mid(_ecfElgin.ExibeRetorno.Trim(), 1, 1)) Then
                            RetornoTexto = _ecfElgin.ExibeRetorno.Trim()
                            PreparaAliquotaECF(ModeloECF, RetornoTexto, UF, comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF)
                            retorno = True
                        Else
                            retorno = True
                            MsgBox("Nenhuma alíquota programada no ECF !", MsgBoxStyle.Exclamation, "ECF")
                        End If
                    Else
                        retorno = False
                        RetornoErro = _ecfElgin.ExibeErro
                    End If
                ' Only names absent from every Case reach this point; the empty branches above
                ' also return False but set no error text.
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    retorno = False
            End Select
        Catch ex As Exception
            ' An exception thrown inside PreparaAliquotaECF lands here before retorno becomes
            ' True, so the method returns False with only the message box as a trace.
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function

    Public Function ValidaDiaECF(ModeloECF As String) As Boolean
        ' retorno starts True, so models with an empty branch return True. Unknown models return
        ' False, and an exception raised by a driver call is shown and also returns False.
        Dim retorno As Boolean = True
        frmClear("")
        Try
            Select Case ModeloECF
                Case "AFRAC"
                Case "G-ECF"
                    ' The G-ECF branch writes the formatted current date into RetornoTexto itself,
                    ' because its Exit Try skips the shared date assignment after End Select.
                    If ClasseGECF.ValidaGECF(True) Then
                        RetornoTexto = Util.Conversoes.Converters.CDate2(CStr(Now), False)
                        retorno = True
                    Else
                        RetornoErro = ClasseGECF.ExibeErro
                        retorno = False
                    End If
                    ' Every branch that calls a driver leaves through Exit Try, which jumps past
                    ' the assignment below so the driver's reply stays in RetornoTexto.
                    Exit Try
                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaChecaDataMovimentoECF() Then
                        RetornoTexto = DARUMA32.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = DARUMA32.ExibeErro
                    End If
                    Exit Try
                Case "DARUMA318"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechChecaDataMovimentoECF() Then
                        RetornoTexto = _ecfBema.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = _ecfBema.ExibeErro
                    End If
                    Exit Try
                Case "EPSON"
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaChecaDataMovimentoECF() Then
                        RetornoTexto = ClassesSweda.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = ClassesSweda.ExibeErro
                    End If
                    Exit Try
                Case "ZPM"
                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginChecaDataMovimentoECF() Then
                        RetornoTexto = _ecfElgin.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = _ecfElgin.ExibeErro
                    End If
                    Exit Try
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    retorno = False
            End Select
            ' Reached only by the empty branches (AFRAC, DARUMA318, EPSON, ZPM) and by unknown
            ' models, so RetornoTexto holds the current date even when retorno is False.
            RetornoTexto = Util.Conversoes.Converters.CDate2(CStr(Now), False)
        Catch ex As Exception
            MsgBox(ex.Message)
            retorno = False
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Runs the driver's date check for the model. Unlike ValidaDiaECF, retorno starts False here,
    ''' so AFRAC and DARUMA318 return False without setting RetornoErro, while G-ECF returns True
    ''' without calling any driver.
    ''' </summary>
    Public Function dataCompara(ModeloECF As String) As Boolean
        Dim retorno As Boolean = False
        Try
            ' frmClear sits inside the Try here, so an exception from it is shown and yields False
            ' instead of reaching the caller.
            frmClear("")
            Select Case ModeloECF
                Case "AFRAC"
                Case "G-ECF"
                    retorno = True
                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaChecaDataECF() Then
                        RetornoTexto = DARUMA32.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = DARUMA32.ExibeErro
                    End If
                Case "DARUMA318"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechChecaDataECF() Then
                        RetornoTexto = _ecfBema.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = _ecfBema.ExibeErro
                    End If
                Case "EPSON"
                    If ClassesEpson.EpsonChecaDataECF() Then
                        RetornoTexto = ClassesEpson.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = ClassesEpson.ExibeErro
                    End If
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaChecaDataECF() Then
                        RetornoTexto = ClassesSweda.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = ClassesSweda.ExibeErro
                    End If
                Case "ZPM"
                    If ClassesZPM.ZPMChecaDataECF() Then
                        RetornoTexto = ClassesZPM.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = ClassesZPM.ExibeErro
                    End If
                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginChecaDataECF() Then
                        RetornoTexto = _ecfElgin.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = _ecfElgin.ExibeErro
                    End If
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    retorno = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Runs three checks in a fixed order: the fiscal receipt, then
    ''' ChecaCupomNaoVinculadoFiscalECF, then ChecaCupomVinculadoFiscalECF. It stops at the first
    ''' one that returns False, so later checks don't run and that check's RetornoErro is left for
    ''' the caller. The first check can cancel an open fiscal receipt, so this call can change
    ''' printer state.
    ''' </summary>
    Public Function ChecaCuponsAbertos(ModeloECF As String) As Boolean
        Dim retorno As Boolean = False
        frmClear("")
        Try
            If Not ChecaCupomFiscalECF(ModeloECF) Then
                retorno = False
                Exit Try
            End If
            If Not ChecaCupomNaoVinculadoFiscalECF(ModeloECF) Then
                retorno = False
                Exit Try
            End If
            If Not ChecaCupomVinculadoFiscalECF(ModeloECF, False, True) Then
                retorno = False
                Exit Try
            End If
            ' True is reached only when all three checks passed.
            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Reports the driver's fiscal-receipt status in RetornoTexto but never cancels anything.
    ''' MostraErro is forwarded to every driver except ZPM, and G_ECF reaches only the Bematech
    ''' driver.
    ''' </summary>
    Public Function ChecaCupomFiscalAbertoECF(ModeloECF As String, Optional G_ECF As Boolean = False, Optional MostraErro As Boolean = True) As Boolean
        Dim retorno As Boolean = False
        frmClear("")
        Try
            ' AFRAC, G-ECF and DARUMA318 fall through with False and leave RetornoErro unchanged.
            Select Case ModeloECF
                Case "AFRAC"
                Case "G-ECF"
                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaChecaCupomFiscalECF(MostraErro) Then
                        RetornoTexto = DARUMA32.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = DARUMA32.ExibeErro
                    End If
                Case "DARUMA318"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechChecaCupomFiscalECF(G_ECF, MostraErro) Then
                        RetornoTexto = _ecfBema.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = _ecfBema.ExibeErro
                    End If
                Case "EPSON"
                    If ClassesEpson.EpsonChecaCupomFiscalECF(MostraErro) Then
                        RetornoTexto = ClassesEpson.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = ClassesEpson.ExibeErro
                    End If
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaChecaCupomFiscalECF(MostraErro) Then
                        RetornoTexto = ClassesSweda.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = ClassesSweda.ExibeErro
                    End If
                Case "ZPM"
                    If ClassesZPM.ZPMChecaCupomFiscalECF() Then
                        RetornoTexto = ClassesZPM.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = ClassesZPM.ExibeErro
                    End If
                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginChecaCupomFiscalECF(MostraErro) Then
                        RetornoTexto = _ecfElgin.ExibeRetorno.Trim()
                        retorno = True
                    Else
                        retorno = False
                        RetornoErro = _ecfElgin.ExibeErro
                    End If
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    retorno = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Queries for an open fiscal receipt and cancels it when the trimmed reply starts with "1";
    ''' the result then follows the cancel call. Any other first character, including an empty reply
    ''' where Left returns "", returns True without cancelling. For example, a reply starting with
    ''' "0" returns True at once. Unlike ChecaCupomFiscalAbertoECF, this method doesn't copy the
    ''' status reply into RetornoTexto.
    ''' </summary>
    Public Function ChecaCupomFiscalECF(ModeloECF As String) As Boolean
        Dim coo As String
        Dim retorno As Boolean = False
        frmClear("")
        coo = ""
        Try
            ' AndAlso makes ChecaCOOECF run only when the version check passes. Its result is read
            ' from the shared RetornoTexto at once, before any later call can replace it. If
            ' either call returns False, coo stays an empty string.
            If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909() AndAlso ChecaCOOECF(ModeloECF, True, False, True) Then
                coo = RetornoTexto
            End If
            ' AFRAC, G-ECF, DARUMA318 and EPSON take empty branches and return False without
            ' cancelling or setting RetornoErro.
            Select Case ModeloECF
                Case "AFRAC"
                Case "G-ECF"
                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaChecaCupomFiscalECF(True) Then
                        If Left(DARUMA32.ExibeRetorno.Trim(), 1) = "1" Then
                            If DARUMA32.DarumaCancelaCupomECF() Then
                                retorno = True
                            Else
                                retorno = False
                                RetornoErro = DARUMA32.ExibeErro
                            End If
                        Else
                            retorno = True
                        End If
                    Else
                        retorno = False
                        RetornoErro = DARUMA32.ExibeErro
                    End If
                Case "DARUMA318"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechChecaCupomFiscalECF(False, True) Then
                        If Left(_ecfBema.ExibeRetorno.Trim(), 1) = "1" Then
                            ' Only the Bematech cancel receives the COO read above; the other
                            ' drivers cancel without it.
                            If _ecfBema.BematechCancelaCupomECF(coo) Then
                                retorno = True
                            Else
                                retorno = False
                                RetornoErro = _ecfBema.ExibeErro
                            End If
                        Else
                            retorno = True
                        End If
                    Else
                        retorno = False
                        RetornoErro = _ecfBema.ExibeErro
                    End If
                Case "EPSON"
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaChecaCupomFiscalECF(True) Then
                        If Left(ClassesSweda.ExibeRetorno.Trim(), 1) = "1" Then
                            If ClassesSweda.SwedaCancelaCupomECF() Then
                                retorno = True
                            Else
                                retorno = False
                                RetornoErro = ClassesSweda.ExibeErro
                            End If
                        Else
                            retorno = True
                        End If
                    Else
                        retorno = False
                        RetornoErro = ClassesSweda.ExibeErro
                    End If
                Case "ZPM"
                    ' ZPM returns True without querying or cancelling anything.
                    retorno = True
                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginChecaCupomFiscalECF(True) Then
                        If Left(_ecfElgin.ExibeRetorno.Trim(), 1) = "1" Then
                            If _ecfElgin.ElginCancelaCupomECF() Then
                                retorno = True
                            Else
                                retorno = False
                                RetornoErro = _ecfElgin.ExibeErro
                            End If
                        Else
                            retorno = True
                        End If
                    Else
                        retorno = False
                        RetornoErro = _ecfElgin.ExibeErro
                    End If
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    retorno = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' retorno is never assigned, so the Boolean default False is returned in every case. Unlike
    ''' the other methods, an exception from frmClear is caught here with no message shown.
    ''' </summary>
    Public Function ChecaRelatorioGerencialECF(ModeloECF As String) As Boolean
        Dim retorno As Boolean
        Try
            frmClear("")
        Catch ex As Exception
        End Try
        Return retorno
    End Function

End Class
