' Routes each fiscal printer (ECF) operation to a vendor wrapper chosen by an exact match on the
' model string: DARUMA32, _ecfBema, ClassesEpson, ClassesSweda, ClassesZPM or _ecfElgin. Each
' function first sets a default result. It then calls the matching vendor method and uses that
' method's Boolean result. On failure it copies the wrapper's ExibeErro into the shared
' RetornoErro field, and on success it copies ExibeRetorno into RetornoTexto, so callers read
' those fields after the call. Some models have empty branches and return the default untouched,
' and that default differs from one function to another. Exceptions are caught, shown in a message
' box and never rethrown.
Imports ClassesSelleRioNet

Partial Public Class ClassesFiscais

#Region " carrega DLL 2 "

    'Carrega DLL do ECF
    Public Function CarregaDLLECF_2(ByVal ModeloECF As String, ByVal UF As String, ByVal Versao As String, ByVal Release As String, ByVal aplTexto2 As String) As Boolean

        ' The result starts False and changes only after the Daruma call. If an exception escapes,
        ' the function returns whatever value was last assigned.
        CarregaDLLECF_2 = False

        Try
            ' Only the two Daruma models do any work here. Every other model, known or not, falls
            ' to Case Else and returns True.
            Select Case ModeloECF
                Case "DARUMA 345", "DARUMA 600"
                    ' UF, Versao, Release and aplTexto2 are used only in these log lines. The
                    ' Daruma call below receives none of them.
                    If logOn Then
                        logFile("CarregaDLLECF_2", True, "com SUCESSO")
                        logFile("CarregaDLLECF_2", True, "UF: " & UF)
                        logFile("CarregaDLLECF_2", True, "Versao: " & Versao)
                        logFile("CarregaDLLECF_2", True, "Release: " & Release)
                        logFile("CarregaDLLECF_2", True, "Mensagem Aplicativo 2: " & aplTexto2)
                    End If

                    'DARUMA 345
                    If Not (DARUMA32.DarumaAlteraRegistry()) Then
                        ' A failed registry update is logged before the wrapper's error text is
                        ' copied into RetornoErro.
                        If logOn Then
                            logFile("CarregaDLLECF_2", False, "com ERRO")
                        End If
                        CarregaDLLECF_2 = False
                        RetornoErro = DARUMA32.ExibeErro
                    Else
                        If logOn Then
                            logFile("CarregaDLLECF_2", False, "com SUCESSO")
                        End If
                        CarregaDLLECF_2 = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                    End If

                ' Returning True for models without this step lets a caller run this function for
                ' any model without treating it as a failure.
                Case Else
                    CarregaDLLECF_2 = True
            End Select
        Catch ex As Exception
            ' The exception is shown to the user but not rethrown.
            MsgBox(ex.Message)
        End Try

    End Function
#End Region

#Region " carrega DLL "

    'Carrega DLL do ECF
    Public Function CarregaDLLECF(ByVal ModeloECF As String, ByVal EstadoECF As String, ByVal Versao As String, ByVal Release As String) As Boolean

        ' Any model that reaches no assignment, such as one failing inside Try before its branch
        ' sets a value, returns False.
        CarregaDLLECF = False
        frmClear("")

        Try
            ' AFRAC, G-ECF, DARUMA318, ZPM and unknown models all return True without touching any
            ' device. Unlike the later functions, an unknown model here sets no "MODELO NAO
            ' EXISTENTE" text.
            Select Case ModeloECF
                Case "AFRAC"
                    CarregaDLLECF = True

                Case "G-ECF"
                    CarregaDLLECF = True

                ' Both outcomes of DarumaGravaParametroXML set True, so a failed XML write never
                ' makes loading fail. RetornoErro is passed in as an argument rather than assigned
                ' from ExibeErro.
                Case "DARUMA 345", "DARUMA 600"
                    'DARUMA 345

                    If Not (DARUMA32.DarumaGravaParametroXML(RetornoErro)) Then
                        CarregaDLLECF = True
                    Else
                        CarregaDLLECF = True
                    End If

                Case "DARUMA318"
                    CarregaDLLECF = True

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    'BEMATECH
                    Call ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(ModeloECF)
                    If Not (_ecfBema.BematechAlteraRegistry(EstadoECF, Versao, Release)) Then
                        CarregaDLLECF = False
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        CarregaDLLECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If

                ' Epson setup takes no parameters, so EstadoECF, Versao and Release have no effect
                ' for this model.
                Case "EPSON"

                    'EPSON TM-FP
                    If Not (ClassesEpson.EpsonAlteraRegistry()) Then
                        CarregaDLLECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                    Else
                        CarregaDLLECF = True
                        RetornoTexto = ClassesEpson.ExibeRetorno
                    End If

                ' Sweda setup also takes no parameters.
                Case "SWEDA MFD"

                    'SWEDA MFD
                    If Not (ClassesSweda.SwedaAlteraRegistry()) Then
                        CarregaDLLECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                    Else
                        CarregaDLLECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                    End If

                Case "ZPM"
                    CarregaDLLECF = True

                ' Elgin receives the same state, version and release arguments as Bematech.
                Case "ELGIN LOGGER"

                    'Elgin Logger
                    If Not (_ecfElgin.ElginAlteraRegistry(EstadoECF, Versao, Release)) Then
                        CarregaDLLECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                    Else
                        CarregaDLLECF = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                    End If

                ' An unrecognised model string is treated as success here.
                Case Else
                    CarregaDLLECF = True

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function
#End Region

#Region " programa truncamento "

    'programa truncamento
    Public Function ProgramaTruncamento(ByVal ModeloECF As String) As Boolean

        ' The AFRAC, G-ECF, DARUMA318 and EPSON branches are empty. They return False without
        ' setting RetornoErro, so the caller may see error text left from an earlier call.
        ProgramaTruncamento = False
        frmClear("")

        Try
            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345"

                    'DARUMA 345
                    If Not (DARUMA32.DarumaProgramaTruncamento()) Then
                        ProgramaTruncamento = False
                        RetornoErro = DARUMA32.ExibeErro
                    Else
                        ProgramaTruncamento = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                    End If

                ' The DARUMA 600 branch calls the TH variant and copies neither ExibeErro nor
                ' ExibeRetorno. RetornoErro and RetornoTexto therefore keep their previous values
                ' for this model.
                Case "DARUMA 600"

                    'DARUMA 600
                    If Not (DARUMA32.DarumaProgramaTruncamentoTH()) Then
                        ProgramaTruncamento = False
                    Else
                        ProgramaTruncamento = True
                    End If

                Case "DARUMA318"

                ' All six Bematech names share one call, unlike the extended-return function
                ' below, which treats MP4000 and RESTAURANTE differently.
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    'BEMATECH MP20/25/2000/4000/4200
                    If Not (_ecfBema.BematechProgramaTruncamento()) Then
                        ProgramaTruncamento = False
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        ProgramaTruncamento = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If

                Case "EPSON"

                Case "SWEDA MFD"

                    'SWEDA MFD
                    If Not (ClassesSweda.SwedaProgramaTruncamento()) Then
                        ProgramaTruncamento = False
                        RetornoErro = ClassesSweda.ExibeErro
                    Else
                        ProgramaTruncamento = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                    End If

                ' ZPM reports success without any device call.
                Case "ZPM"
                    ProgramaTruncamento = True

                Case "ELGIN LOGGER"

                    'Elgin Logger
                    If Not (_ecfElgin.ElginProgramaTruncamento()) Then
                        ProgramaTruncamento = False
                        RetornoErro = _ecfElgin.ExibeErro
                    Else
                        ProgramaTruncamento = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                    End If

                ' Only an unknown model gets explicit error text here. The empty branches above
                ' return False silently.
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    ProgramaTruncamento = False

            End Select

        Catch ex As Exception
            ' The result stays at whatever was last assigned before the exception.
            MsgBox(ex.Message)
        End Try

    End Function
#End Region

#Region " retorno estendido habilita "

    'Retorno estendido
    Public Function RetornoEstendidoHabilitaECF(ByVal ModeloECF As String) As Boolean

        ' The result starts True, so every empty branch reports success. Even Case Else returns
        ' True while setting "MODELO NAO EXISTENTE", and only an exception forces False.
        RetornoEstendidoHabilitaECF = True
        frmClear("")

        Try
            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345"

                Case "DARUMA 600"

                Case "DARUMA318"

                Case "BEMATECH RESTAURANTE"

                ' MP4000 is not listed here or in the RESTAURANTE branch. For "BEMATECH MP4000"
                ' this means Case Else: RetornoErro becomes "MODELO NAO EXISTENTE" and the
                ' function still returns True.
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"
                    'BEMATECH MP 20/25/2000/4200
                    If Not (_ecfBema.BematechRetornoEstendidoHabilitaECF("1")) Then
                        RetornoEstendidoHabilitaECF = False
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        RetornoEstendidoHabilitaECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If

                Case "EPSON"

                Case "SWEDA MFD"
                    'SWEDA MFD
                    If Not (ClassesSweda.SwedaRetornoEstendidoHabilitaECF("1")) Then
                        RetornoEstendidoHabilitaECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                    Else
                        RetornoEstendidoHabilitaECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                    End If

                Case "ZPM"

                Case "ELGIN LOGGER"

                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"

            End Select

        Catch ex As Exception
            ' The only path that returns False from this function.
            RetornoEstendidoHabilitaECF = False
            MsgBox(ex.Message)
        End Try

    End Function
#End Region

#Region " confere ultima reducao "

    Public Function DadosUltimaReducaoECF(ByVal ModeloECF As String, ByVal Caixa As String, ByVal Loja As String, ByVal SerieECF As String, ByVal Operador As String, Optional ByVal Manual As Boolean = False, Optional ByVal ModoBackGround As Boolean = False) As Boolean

        ' RetornoErro is cleared up front. After a call for AFRAC, G-ECF or DARUMA318, which have
        ' empty branches, the caller sees False with an empty error string.
        RetornoErro = ""

        DadosUltimaReducaoECF = False
        Try

            ' Every vendor receives Caixa, Loja, SerieECF, Operador and Manual. Only Sweda also
            ' receives ModoBackGround, so that flag has no effect for other models.
            Select Case ModeloECF

                Case "AFRAC"

                Case "G-ECF"

                ' Both Daruma models share one call here, unlike truncation, where DARUMA 600 has
                ' its own variant.
                Case "DARUMA 345", "DARUMA 600"
                    'DARUMA 345/600
                    If Not (DARUMA32.DarumaChecaDadosUltimaReducao(Caixa, Loja, SerieECF, Operador, Manual)) Then
                        DadosUltimaReducaoECF = False
                        RetornoErro = DARUMA32.ExibeErro
                    Else
                        DadosUltimaReducaoECF = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                    End If

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    'BEMATECH MP 25/2000/4000/4200
                    If Not (_ecfBema.BematechChecaDadosUltimaReducao(Caixa, Loja, SerieECF, Operador, Manual)) Then
                        DadosUltimaReducaoECF = False
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        DadosUltimaReducaoECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If

                Case "EPSON"
                    'EPSON
                    If Not (ClassesEpson.EpsonChecaDadosUltimaReducao(Caixa, Loja, SerieECF, Operador, Manual)) Then
                        DadosUltimaReducaoECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                    Else
                        DadosUltimaReducaoECF = True
                        RetornoTexto = ClassesEpson.ExibeRetorno
                    End If

                Case "SWEDA MFD"
                    'SWEDA MFD

                    If Not (ClassesSweda.SwedaChecaDadosUltimaReducao(Caixa, Loja, SerieECF, Operador, Manual, ModoBackGround)) Then
                        DadosUltimaReducaoECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                    Else
                        DadosUltimaReducaoECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                    End If

                ' ZPM makes a real device call here, unlike the setup and truncation functions,
                ' where it only returns True.
                Case "ZPM"
                    If Not (ClassesZPM.ZPMChecaDadosUltimaReducao(Caixa, Loja, SerieECF, Operador, Manual)) Then
                        DadosUltimaReducaoECF = False
                        RetornoErro = ClassesZPM.ExibeErro
                    Else
                        DadosUltimaReducaoECF = True
                        RetornoTexto = ClassesZPM.ExibeRetorno
                    End If

                Case "ELGIN LOGGER"
                    'ELGIN LOGGER
                    If Not (_ecfElgin.ElginChecaDadosUltimaReducao(Caixa, Loja, SerieECF, Operador, Manual)) Then
                        DadosUltimaReducaoECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                    Else
                        DadosUltimaReducaoECF = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                    End If

                ' An unknown model sets the error text and returns False.
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    DadosUltimaReducaoECF = False
            End Select

        Catch ex As Exception
            ' The exception is shown, and the result keeps its last assigned value.
            MsgBox(ex.Message)
        End Try

    End Function
#End Region

#Region " FechaCupon "

    'Fecha o cupom ECF
    Public Function FechaCupomECF(ByVal ModeloECF As String, ByVal PromoECF As String, ByVal Estado As String, ByVal G_ECF As Boolean, Optional ByVal CPF_CNPJ As String = "", Optional ByVal Cliente As String = "", Optional ByVal Endereco As String = "", Optional ByVal olhoNoImposto As String = "") As Boolean

        ' The result defaults to False, so the empty AFRAC, G-ECF and DARUMA318 branches report
        ' failure without error text.
        FechaCupomECF = False
        frmClear("")

        Try
            ' For state "BA" with a non-empty promotional text, every "V.01.15" in PromoECF is
            ' replaced by "V.01.20" before printing. For example, "MSG V.01.15" becomes "MSG
            ' V.01.20". Any other state sends the text unchanged.
            If Estado = "BA" And PromoECF <> "" Then
                PromoECF = Replace(PromoECF, "V.01.15", "V.01.20")
            End If

            ' Consumer identification runs before the Select for any model containing "DARUMA"
            ' when CPF_CNPJ is non-empty. That includes DARUMA318, whose close branch below is
            ' empty. Its result is not checked here, so the close proceeds either way.
            If CPF_CNPJ <> "" And InStr(ModeloECF, "DARUMA") > 0 Then Call ConsumidorIdentificaECF(ModeloECF, Cliente, Endereco, CPF_CNPJ)

            ' Cliente, Endereco and CPF_CNPJ are used only by the Daruma identification above.
            ' None of the close calls below receives them.
            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345", "DARUMA 600"
                    'Darumas
                    If Not (DARUMA32.DarumaFechaCupomECF(PromoECF)) Then
                        FechaCupomECF = False
                        RetornoErro = DARUMA32.ExibeErro
                    Else
                        FechaCupomECF = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                    End If

                Case "DARUMA318"

                ' Bematech is the only close call that receives G_ECF and olhoNoImposto. The other
                ' vendors get only PromoECF, so those two arguments have no effect for them.
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    'BEMATECH
                    If Not (_ecfBema.BematechFechaCupomECF(PromoECF, G_ECF, olhoNoImposto)) Then
                        FechaCupomECF = False
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        FechaCupomECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If

                Case "EPSON"
                    'EPSON
                    If Not (ClassesEpson.EpsonFechaCupomECF(PromoECF)) Then
                        FechaCupomECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                    Else
                        FechaCupomECF = True
                        RetornoTexto = ClassesEpson.ExibeRetorno
                    End If

                Case "SWEDA MFD"
                    'SWEDA MFD
                    If Not (ClassesSweda.SwedaFechaCupomECF(PromoECF)) Then
                        FechaCupomECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                    Else
                        FechaCupomECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                    End If

                ' ZPM closes through its own wrapper and follows the same error and return copying
                ' as the others.
                Case "ZPM"
                    If Not (ClassesZPM.ZPMFechaCupomECF(PromoECF)) Then
                        FechaCupomECF = False
                        RetornoErro = ClassesZPM.ExibeErro
                    Else
                        FechaCupomECF = True
                        RetornoTexto = ClassesZPM.ExibeRetorno
                    End If

                Case "ELGIN LOGGER"
                    'ELGIN LOGGER
                    If Not (_ecfElgin.ElginFechaCupomECF(PromoECF)) Then
                        FechaCupomECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                    Else
                        FechaCupomECF = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                    End If

                ' An unknown model sets "MODELO NAO EXISTENTE" and returns False.
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    FechaCupomECF = False
            End Select

        Catch ex As Exception
            ' The exception is shown to the user, and the function returns its last assigned
            ' value.
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region " FechaCupomVinculado "

    'Fecha o comprovante vinculado
    Public Function FechaCupomVinculadoECF(ByVal ModeloECF As String) As Boolean

        ' The empty AFRAC, G-ECF, DARUMA318 and EPSON branches return False with no error text,
        ' while ZPM returns True without a device call.
        FechaCupomVinculadoECF = False
        frmClear("")

        Try
            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345", "DARUMA 600"
                    'Darumas
                    If Not (DARUMA32.DarumaFechaCupomVinculadoECF(True)) Then
                        FechaCupomVinculadoECF = False
                        RetornoErro = DARUMA32.ExibeErro
                    Else
                        FechaCupomVinculadoECF = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                    End If

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    'BEMATECH
                    If Not (_ecfBema.BematechFechaCupomVinculadoECF(True)) Then
                        FechaCupomVinculadoECF = False
                        RetornoErro = _ecfBema.ExibeErro
                    Else
                        FechaCupomVinculadoECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If

                Case "EPSON"
                    'EPSON

                Case "SWEDA MFD"
                    'SWEDA MFD
                    If Not (ClassesSweda.SwedaFechaCupomVinculadoECF(True)) Then
                        FechaCupomVinculadoECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                    Else
                        FechaCupomVinculadoECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                    End If

                ' ZPM has nothing to close here and simply reports success.
                Case "ZPM"
                    FechaCupomVinculadoECF = True

                Case "ELGIN LOGGER"
                    'ELGIN LOGGER
                    If Not (_ecfElgin.ElginFechaCupomVinculadoECF(True)) Then
                        FechaCupomVinculadoECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                    Else
                        FechaCupomVinculadoECF = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                    End If

                ' An unknown model sets the error text and returns False.
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    FechaCupomVinculadoECF = False
            End Select

        Catch ex As Exception
            ' As elsewhere, the exception is shown to the user and not rethrown.
            MsgBox(ex.Message)
        End Try

    End Function
#End Region

End Class
