' Routes fiscal-printer operations by model string. Each public function calls frmClear, selects
' the driver object that matches ModeloECF, and calls that driver's routine. It then copies the
' driver's ExibeRetorno into RetornoTexto or its ExibeErro into RetornoErro and returns a Boolean.
' Callers read RetornoTexto and RetornoErro after the call, so those shared fields carry the
' actual result. A model string outside every Case list sets RetornoErro to "MODELO NAO EXISTENTE"
' and returns False. A string that hits an empty Case returns the initial False without contacting
' any device.
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports ClassesSelleRioNet.Configuracoes

Partial Public Class ClassesFiscais

#Region "Propriedades"

#End Region

#Region "Cupons Vinculado - Não Vinculado - Abrir Gaveta"

    ''' <summary>
    ''' Looks for an open linked receipt on the ECF and closes it if one is found. The driver's
    ''' check runs first, and a failed check returns False with the driver's error. On success, the
    ''' first character of the trimmed ExibeRetorno decides the path. Anything but "1" means nothing
    ''' is open and returns True. A "1" triggers the driver's close routine, whose success becomes
    ''' the return value. For example, a reply of " 1 " trims to "1", so the close runs.
    ''' </summary>
    Public Function ChecaCupomVinculadoFiscalECF(ByVal ModeloECF As String, Optional ByVal G_ECF As Boolean = False, Optional ByVal MostraErro As Boolean = True) As Boolean
        Dim Ret As Boolean = False
        Call frmClear(0)
        Try

            Select Case ModeloECF

                ' These empty branches, like the other empty one further down, leave Ret at False
                ' and return it without calling any driver.
                Case "AFRAC"
                Case "G-ECF"

                Case "DARUMA 345", "DARUMA 600"
OUTROS_MODELOS_DARUMA:
                    ' MostraErro is forwarded so the driver itself decides whether to display its
                    ' error.
                    If DARUMA32.DarumaChecaCupomVinculadoFiscalECF(MostraErro) = False Then
                        Ret = False
                        RetornoErro = DARUMA32.ExibeErro
                    Else
                        ' Left of an empty trimmed reply is "", which is not "1", so an empty
                        ' reply counts as no open receipt and returns True.
                        If Not Left(DARUMA32.ExibeRetorno.Trim, 1) = "1" Then
                            Ret = True
                        Else
                            ' Only this branch copies the driver's sRetorno into RetornoTexto
                            ' after closing; the other models leave RetornoTexto untouched in this
                            ' function.
                            If DARUMA32.DarumaFechaCupomVinculadoECF(MostraErro) Then
                                RetornoTexto = DARUMA32.sRetorno
                                Ret = True
                            Else
                                Ret = False
                            End If
                        End If
                    End If
                Case "DARUMA318"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    ' G_ECF is passed on only to this driver; every other branch ignores it.
                    If _ecfBema.BematechChecaCupomVinculadoFiscalECF(G_ECF, MostraErro) = False Then
                        Ret = False
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        If Not Left(_ecfBema.ExibeRetorno.Trim, 1) = "1" Then
                            Ret = True
                        Else
                            If _ecfBema.BematechFechaCupomVinculadoECF(MostraErro) Then
                                Ret = True
                            Else
                                Ret = False
                                RetornoErro = _ecfBema.ExibeErro
                            End If
                        End If
                    End If
                Case "EPSON"
                    If ClassesEpson.EpsonChecaCupomVinculadoFiscalECF(MostraErro) = False Then
                        Ret = False
                        RetornoErro = ClassesEpson.ExibeErro
                    Else
                        If Not Left(ClassesEpson.ExibeRetorno.Trim, 1) = "1" Then
                            Ret = True
                        Else
                            If ClassesEpson.EpsonFechaCupomVinculadoECF(MostraErro) Then
                                Ret = True
                            Else
                                Ret = False
                                RetornoErro = ClassesEpson.ExibeErro
                            End If
                        End If
                    End If
                Case "ZPM"
                    ' This driver's check takes no display flag and its close is called with an
                    ' empty string, so MostraErro has no effect for this model.
                    If ClassesZPM.ZPMChecaCupomVinculado() = False Then
                        Ret = False
                        RetornoErro = ClassesZPM.ExibeErro
                    Else
                        If Not Left(ClassesZPM.ExibeRetorno.Trim, 1) = "1" Then
                            Ret = True
                        Else
                            If ClassesZPM.ZPMFechaCupomECF("") Then
                                Ret = True
                            Else
                                Ret = False
                                RetornoErro = ClassesZPM.ExibeErro
                            End If
                        End If
                    End If
                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginChecaCupomVinculadoFiscalECF(MostraErro) = False Then
                        Ret = False
                        RetornoErro = _ecfElgin.ExibeErro
                    Else
                        If Not Left(_ecfElgin.ExibeRetorno.Trim, 1) = "1" Then
                            Ret = True
                        Else
                            If _ecfElgin.ElginFechaCupomVinculadoECF(MostraErro) Then
                                Ret = True
                            Else
                                Ret = False
                                RetornoErro = _ecfElgin.ExibeErro
                            End If
                        End If
                    End If
                Case "SWEDA MFD"
                    ' The check is called without MostraErro, but the close call below does
                    ' receive it.
                    If ClassesSweda.SwedaChecaCupomVinculadoFiscalECF() = False Then
                        Ret = False
                        RetornoErro = ClassesSweda.ExibeErro
                    Else
                        If Not Left(ClassesSweda.ExibeRetorno.Trim, 1) = "1" Then
                            Ret = True
                        Else
                            If ClassesSweda.SwedaFechaCupomVinculadoECF(MostraErro) Then
                                Ret = True
                            Else
                                Ret = False
                                RetornoErro = ClassesSweda.ExibeErro
                            End If
                        End If
                    End If
                Case Else

                    ' Returns at once, before the final Return, so no driver is contacted for an
                    ' unknown model.
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select
        Catch ex As Exception
            ' After the message box the function falls through to return Ret, which holds whatever
            ' was assigned before the exception (False if nothing was).
            MsgBox(ex.Message)
        End Try

        Return Ret
    End Function

    ''' <summary>
    ''' Same check-then-close pattern for a non-linked receipt or management report, with error
    ''' display fixed to True wherever a driver takes the flag. The closing step differs per model.
    ''' Most branches close a management report, one reuses the receipt-close routine, one issues a
    ''' cancel call, and one skips the check entirely. A trimmed reply starting with "1" is what
    ''' marks the document as open.
    ''' </summary>
    Public Function ChecaCupomNaoVinculadoFiscalECF(ByVal ModeloECF As String) As Boolean
        Dim Ret As Boolean = False

        Call frmClear(0)
        Try

            Select Case ModeloECF

                Case "AFRAC"
                Case "G-ECF"

                Case "DARUMA 345", "DARUMA 600"
OUTROS_MODELOS_DARUMA:
                    If DARUMA32.DarumaChecaCupomNaoVinculadoFiscalECF(True) = False Then
                        Ret = False
                        RetornoErro = DARUMA32.ExibeErro
                    Else
                        If Not Left(DARUMA32.ExibeRetorno.Trim, 1) = "1" Then
                            Ret = True
                        Else
                            If DARUMA32.DarumaFechaRelatorioGerencialECF(True) Then
                                Ret = True
                            Else
                                Ret = False
                                RetornoErro = DARUMA32.ExibeErro
                            End If
                        End If
                    End If
                Case "DARUMA318"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    ' No check is made for this model; the close is called directly and Ret ends
                    ' True on both outcomes, with RetornoErro filled only when the close reports
                    ' failure.
                    If _ecfBema.BematechFechaRelatorioGerencialECF(True) Then
                        Ret = True
                    Else
                        Ret = True
                        RetornoErro = _ecfBema.ExibeErro
                    End If

                Case "EPSON"
                    ' The reply test below runs whether or not this check succeeded; Ret ends True
                    ' on both of its branches, while any error set here stays in RetornoErro.
                    If ClassesEpson.EpsonChecaCupomNaoVinculadoFiscalECF() = False Then
                        Ret = False
                        RetornoErro = ClassesEpson.ExibeErro
                    End If

                    If Not Left(ClassesEpson.ExibeRetorno.Trim, 1) = "1" Then
                        Ret = True
                    Else
                        ' The cancel call's result is not inspected; Ret is True once it returns.
                        ClassesEpson.EPSON_NaoFiscal_Cancelar_Comprovante()
                        Ret = True
                    End If
                Case "SWEDA MFD"

OUTROS_SWEDA_MFD:

                    ' The open-report test reads the same trimmed ExibeRetorno that the check just
                    ' filled, so the check must run before the Left test.
                    If ClassesSweda.SwedaChecaCupomNaoVinculadoFiscalECF() = False Then
                        Ret = False
                        RetornoErro = ClassesSweda.ExibeErro
                    Else
                        If Not Left(ClassesSweda.ExibeRetorno.Trim, 1) = "1" Then
                            Ret = True
                        Else
                            If ClassesSweda.SwedaFechaRelatorioGerencialECF(True) Then
                                Ret = True
                            Else
                                Ret = False
                                RetornoErro = ClassesSweda.ExibeErro
                            End If
                        End If
                    End If

                Case "ZPM"
                    ' For this model the open-report check is ZPMChecaGerencial, and an open
                    ' report is closed with the same call the linked-receipt function uses.
                    If ClassesZPM.ZPMChecaGerencial() = False Then
                        Ret = False
                        RetornoErro = ClassesZPM.ExibeErro
                    Else
                        If Not Left(ClassesZPM.ExibeRetorno.Trim, 1) = "1" Then
                            Ret = True
                        Else
                            If ClassesZPM.ZPMFechaCupomECF("") Then
                                Ret = True
                            Else
                                Ret = False
                                RetornoErro = ClassesZPM.ExibeErro
                            End If
                        End If
                    End If

                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginChecaCupomNaoVinculadoFiscalECF() = False Then
                        Ret = False
                        RetornoErro = _ecfElgin.ExibeErro
                    Else
                        If Not Left(_ecfElgin.ExibeRetorno.Trim, 1) = "1" Then
                            Ret = True
                        Else
                            ' A failed close still leaves Ret True; only the driver's error text
                            ' is recorded.
                            If _ecfElgin.ElginFechaRelatorioGerencialECF(True) Then
                                Ret = True
                            Else
                                Ret = True
                                RetornoErro = _ecfElgin.ExibeErro
                            End If
                        End If
                    End If

                Case Else

                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Ret
    End Function

    ''' <summary>
    ''' Only calls frmClear with an empty string. ModeloECF is never read and no value is assigned
    ''' to the result, so callers always receive the Boolean default, False.
    ''' </summary>
    Public Function ChecaGavetaECF(ByVal ModeloECF As String) As Boolean
        Try

            Call frmClear("")

        Catch ex As Exception
            ' The exception is stored in a local and neither rethrown nor shown.
            Dim Ex2 As Exception = ex
        End Try

    End Function

    ''' <summary>
    ''' Runs only for model strings containing "MP4200". The order is fixed:
    ''' LimpaTabelaAliquotaBemafIni runs first. Then, only if ValidaLigadoECF succeeds, the version
    ''' check and ChecaParametrosBematech run before FechaDriverECF closes the driver. Exceptions
    ''' inside the Try go to the error log instead of a message box.
    ''' </summary>
    Public Sub ChecarParametrosBematech(ByVal ModeloECF As String)
        ' String.Contains is ordinal and case-sensitive, so a lowercase model string exits here; a
        ' Nothing model throws before the Try and reaches the caller.
        If ModeloECF.Contains("MP4200") = False Then : Exit Sub : End If

        Try
            Me.ComCLS.LimpaTabelaAliquotaBemafIni()

            ' ValidaLigadoECF shows its own message by default; if it returns False, none of the
            ' following steps run and FechaDriverECF is not called.
            If ValidaLigadoECF(ModeloECF) Then
                Config.ValidaVersaoV7_CV0909ECF(ModeloECF)
                ChecaParametrosBematech(ModeloECF)
                Call FechaDriverECF(ModeloECF)
            End If
        Catch ex As Exception
            Me.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

#Region "Conexão ECF - Serie - COO - Leitura X - Redução Z"

    ''' <summary>
    ''' Asks the selected driver whether the ECF is switched on and answering. On success
    ''' RetornoTexto takes the driver's ExibeRetorno; on failure RetornoErro takes its ExibeErro.
    ''' ExibeMsg goes to every driver that accepts it, and vdLinhaOK reaches only the first driver
    ''' group. Two models are answered without any printer query.
    ''' </summary>
    Public Function ValidaLigadoECF(ByVal ModeloECF As String, Optional ByVal ExibeMsg As Boolean = True,
                                    Optional vdLinhaOK As Boolean = True) As Boolean
        Dim Ret As Boolean = False
        Call frmClear("")
        Try

            Select Case ModeloECF

                Case "AFRAC"
                Case "G-ECF"
                    ' This model is checked through ClasseGECF. On success RetornoTexto becomes
                    ' today's date in the machine culture's short format rather than a device
                    ' reply.
                    If ClasseGECF.ValidaGECF(True) = False Then
                        RetornoErro = ClasseGECF.ExibeErro
                        Ret = False
                    Else
                        RetornoTexto = DateTime.Now.ToShortDateString
                        Ret = True
                    End If

                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaChecaLigadoECF(ExibeMsg, vdLinhaOK) = False Then
                        Ret = False
                        RetornoErro = DARUMA32.ExibeErro
                    Else
                        Ret = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                    End If
                Case "DARUMA318"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    ' ModeloECF is forwarded because this one driver serves several model strings.
                    If _ecfBema.BematechChecaLigadoECF(ExibeMsg, ModeloECF) = False Then
                        Ret = False
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        Ret = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If

                Case "EPSON"
                    If ClassesEpson.EpsonChecaLigadoECF(ExibeMsg) = False Then
                        Ret = False
                        RetornoErro = ClassesEpson.ExibeErro
                    Else
                        Ret = True
                        RetornoTexto = ClassesEpson.ExibeRetorno
                    End If
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaChecaLigadoECF(ExibeMsg) = False Then
                        Ret = False
                        RetornoErro = ClassesSweda.ExibeErro
                    Else
                        Ret = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                    End If
                Case "ZPM"
                    ' Returns True without any device call, and RetornoTexto is not set by this
                    ' branch.
                    Ret = True
                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginChecaLigadoECF(ExibeMsg) = False Then
                        Ret = False
                        RetornoErro = _ecfElgin.ExibeErro
                    Else
                        Ret = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                    End If

                Case Else

                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Ret
    End Function


    ''' <summary>
    ''' Reads the ECF serial number through the model's driver into RetornoTexto. Each driver call
    ''' receives an empty string, 0 and False as its leading arguments, plus ExibeErro where the
    ''' driver accepts it. Errors land in RetornoErro with a False return.
    ''' </summary>
    Public Function CapturaSerieECF(ByVal ModeloECF As String, Optional ByVal ExibeErro As Boolean = True) As Boolean
        Dim Ret As Boolean = False
        Call frmClear("")
        Try


            Select Case ModeloECF

                Case "AFRAC"
                Case "G-ECF"
                Case "DARUMA 345", "DARUMA 600"
                    ' Only this driver also receives ModeloECF, alongside the shared leading
                    ' arguments.
                    If DARUMA32.DarumaChecaSerieECF("", 0, False, ModeloECF, ExibeErro) = False Then
                        Ret = False
                        RetornoErro = DARUMA32.ExibeErro
                    Else
                        Ret = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                    End If
                Case "DARUMA318"
                ' One model string that the other dispatchers send to this driver is absent from
                ' this list, so here it reaches Case Else and fails with "MODELO NAO EXISTENTE".
                Case "BEMATECH MP20", "BEMATECH RESTAURANTE", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"
                    If _ecfBema.BematechChecaSerieECF("", 0, False, ExibeErro) = False Then
                        Ret = False
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        Ret = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If
                Case "EPSON"
                    If ClassesEpson.EpsonChecaSerieECF("", 0, False, ExibeErro) = False Then
                        Ret = False
                        RetornoErro = ClassesEpson.ExibeErro
                    Else
                        Ret = True
                        RetornoTexto = ClassesEpson.ExibeRetorno
                    End If
                Case "ZPM"
                    ' This driver takes no display flag, so ExibeErro has no effect for this
                    ' model.
                    If ClassesZPM.ZPMChecaSerieECF("", 0, False) = False Then
                        Ret = False
                        RetornoErro = ClassesZPM.ExibeErro
                    Else
                        Ret = True
                        RetornoTexto = ClassesZPM.ExibeRetorno
                    End If

                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginChecaSerieECF("", 0, False, ExibeErro) = False Then
                        Ret = False
                        RetornoErro = _ecfElgin.ExibeErro
                    Else
                        Ret = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                    End If
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaChecaSerieECF("", 0, False, ExibeErro) = False Then
                        Ret = False
                        RetornoErro = ClassesSweda.ExibeErro
                    Else
                        Ret = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                    End If
                Case Else

                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Ret
    End Function

    ''' <summary>
    ''' Reads the ECF's COO counter into RetornoTexto. Emitido chooses between the counter as read
    ''' and the number of the next document. For most drivers, Emitido False converts the trimmed
    ''' reply with CDbl2 and adds 1, so a reply that CDbl2 reads as 1234 yields 1235. Emitido True
    ''' keeps the trimmed text or its CDbl2 value, depending on the driver. Several models return
    ''' fixed results without a device query.
    ''' </summary>
    Public Function ChecaCOOECF(ByVal ModeloECF As String, ByVal Emitido As Boolean, Optional ByVal G_ECF As Boolean = False, Optional ByVal MostraErro As Boolean = True) As Boolean
        Dim Ret As Boolean = False
        Call frmClear("")
        Try
            ' This success entry is written before dispatch, regardless of the outcome that
            ' follows.
            logFile("ChecaCOOECF", True, "com SUCESSO")

            Select Case ModeloECF

                ' Fixed answers with no device call: False for this model and True for the next;
                ' neither sets RetornoTexto.
                Case "AFRAC"
                    Ret = False
                Case "G-ECF"
                    Ret = True

                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaChecaCOOECF(MostraErro) = False Then
                        Ret = False
                        RetornoErro = DARUMA32.ExibeErro
                    Else
                        If Emitido = False Then
                            ' With Emitido True the branch below keeps the trimmed reply text
                            ' itself, without numeric conversion.
                            RetornoTexto = CDbl2(Trim(DARUMA32.ExibeRetorno)) + 1
                            Ret = True
                        Else
                            RetornoTexto = Trim(DARUMA32.ExibeRetorno)
                            Ret = True
                        End If
                    End If
                Case "DARUMA318"
                    Ret = False
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechChecaCOOECF(G_ECF, MostraErro) = False Then
                        Ret = False
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        If Emitido = False Then
                            Ret = True
                            RetornoTexto = CDbl2(Trim(_ecfBema.ExibeRetorno)) + 1
                        Else
                            Ret = True
                            RetornoTexto = Trim(_ecfBema.ExibeRetorno)
                        End If
                    End If
                Case "EPSON"
                    ' This branch logs both outcomes. On failure, Exit Function returns the
                    ' function's implicit result, False, without reaching the final Return.
                    If ClassesEpson.EpsonChecaCOOECF(MostraErro) Then
                        logFile("ChecaCOOECF", False, "com SUCESSO " & ClassesEpson.ExibeRetorno.Trim)
                    Else
                        Ret = False
                        RetornoErro = ClassesEpson.ExibeErro
                        logFile("ChecaCOOECF", False, "com ERRO " & RetornoErro)
                        Exit Function
                    End If

                    ' Both paths pass through CDbl2 here, whereas most other drivers keep the raw
                    ' trimmed text when Emitido is True.
                    If Not Emitido Then
                        Ret = True
                        RetornoTexto = CDbl2(ClassesEpson.ExibeRetorno.Trim) + 1
                    Else
                        Ret = True
                        RetornoTexto = CDbl2(ClassesEpson.ExibeRetorno.Trim)
                    End If

                Case "SWEDA MFD"
                    If ClassesSweda.SwedaChecaCOOECF(MostraErro) = False Then
                        Ret = False
                        RetornoErro = ClassesSweda.ExibeErro
                    Else
                        If Not Emitido Then
                            Ret = True
                            RetornoTexto = CDbl2(ClassesSweda.ExibeRetorno.Trim) + 1
                        Else
                            Ret = True
                            RetornoTexto = CDbl2(ClassesSweda.ExibeRetorno.Trim)
                        End If
                    End If
                Case "ZPM"
                    ' This driver's reply is shifted the other way. Emitido False keeps the reply
                    ' as the next number, and Emitido True subtracts 1. For example, a reply CDbl2
                    ' reads as 50 yields 49.
                    If ClassesZPM.ZPMChecaCOOECF() = False Then
                        Ret = False
                        RetornoErro = ClassesZPM.ExibeErro
                    Else
                        If Not Emitido Then
                            Ret = True
                            RetornoTexto = ClassesZPM.ExibeRetorno.Trim
                        Else
                            Ret = True
                            RetornoTexto = CDbl2(ClassesZPM.ExibeRetorno.Trim) - 1
                        End If
                    End If
                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginChecaCOOECF(MostraErro) = False Then
                        Ret = False
                        RetornoErro = _ecfElgin.ExibeErro
                    Else
                        If Not Emitido Then
                            Ret = True
                            RetornoTexto = CDbl2(_ecfElgin.ExibeRetorno.Trim) + 1
                        Else
                            Ret = True
                            RetornoTexto = _ecfElgin.ExibeRetorno.Trim
                        End If
                    End If
                Case Else

                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select
        Catch ex As Exception
            ' Only this dispatcher calls KeyBloqueado(False) on an exception, before showing the
            ' message; Ret then returns whatever was assigned before the throw.
            Call KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

        Return Ret
    End Function


#End Region

End Class
