' Routes fiscal printer operations to a vendor class chosen by the model string: DARUMA32,
' _ecfBema, ClassesEpson, ClassesSweda or _ecfElgin. Results pass back to callers through shared
' members: RetornoErro holds a driver's error or reply text, and RetornoTexto holds a value read
' from the device. The logOn flag gates logFile, which keeps a running text log of function
' entries and exits. Most methods catch exceptions, show the message in a MsgBox and return the
' Boolean they held at that point, which is usually False.
Imports System.Data.SqlClient
Imports System
Imports System.IO
Imports System.IO.Ports
Imports Microsoft.Win32
Imports Microsoft.Win32.Registry
Imports System.Net.Sockets

Partial Public Class ClassesFiscais
    ''' <summary>
    ''' Builds the new log content by reading the whole existing file into Linha, appending one
    ''' timestamped entry, then handing the full text to ComCLS.WriteFileIO. It returns True only
    ''' when logOn is set and the write reports success; with logOn off it returns False without
    ''' touching the file.
    ''' </summary>
    Public Function logFile(metodo As String, entrada As Boolean, valor As String) As Boolean
        Dim _ret As Boolean = False
        Dim Linha As String
        Try

            If logOn = True Then
                ' A missing file starts the log from an empty string, so the first entry creates
                ' the content rather than failing on the read.
                If IO.File.Exists("C:\Ms\MisterChefNet\LogECF.txt") = False Then
                    Linha = ""
                Else
                    Linha = Util.FileIO.LeArquivoTexto("C:\Ms\MisterChefNet\LogECF.txt", False)
                End If
                ' entrada picks the label: True writes "Entrada da Funcao", False writes "Saida da
                ' Funcao". Both labels are followed by the method name and valor.
                If entrada = True Then
                    Linha = Linha + Now.ToShortDateString + " - " + Now.ToLongTimeString + Space(1)
                    Linha = Linha + "Entrada da Funcao " + metodo + Space(1)
                    Linha = Linha + valor
                Else
                    Linha = Linha + Now.ToShortDateString + " - " + Now.ToLongTimeString + Space(1)
                    Linha = Linha + "Saida da Funcao " + metodo + Space(1)
                    Linha = Linha + valor
                End If
                ' The text passed here is the old content plus the new entry, so each call
                ' rewrites everything logged so far.
                If Not ComCLS.WriteFileIO("C:\Ms\MisterChefNet\LogECF.txt", Linha, True) Then
                    _ret = False
                    Return _ret
                Else
                    _ret = True
                    Return _ret
                End If

            End If
        Catch ex As Exception
            ' On any exception KeyBloqueado(False) is called before the message is shown, and the
            ' function returns False.
            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
        Return _ret
    End Function
    ''' <summary>
    ''' Sends the software-house identification to the printer driver of the given model. It returns
    ''' that driver's result for the Bematech, Epson, Sweda and Elgin models. Every other model,
    ''' including AFRAC, G-ECF, the Daruma models, ZPM and any unknown name, returns True without
    ''' contacting a device.
    ''' </summary>
    Public Function ConfiguraSoftHouseECF(ModeloECF As String, CNPJ As String, IE As String, IM As String, IdAplicativo As String, Razao As String, Versao As String, UF As String) As Boolean
        Dim Ret As Boolean = False
        Try
            ' VB Select Case never falls through, so cases with no body, such as "AFRAC" or
            ' "DARUMA 345", just leave the Select and reach Ret = True below.
            Select Case ModeloECF
                Case Is = "AFRAC"
                Case Is = "G-ECF"
                Case Is = "DARUMA 345"
                Case Is = "DARUMA 600"
                Case Is = "DARUMA318"
                Case Is = "BEMATECH MP2000"
                    ' The GoTo lands on Jmp1 inside the MP4200 case, so all five Bematech names
                    ' share one call to BematechConfiguraSoftHouseECF.
                    GoTo Jmp1
                Case Is = "BEMATECH MP20"
                    GoTo Jmp1
                Case Is = "BEMATECH MP25"
                    GoTo Jmp1
                Case Is = "BEMATECH RESTAURANTE"
                    GoTo Jmp1
                Case Is = "BEMATECH MP4200"
Jmp1:
                    If _ecfBema.BematechConfiguraSoftHouseECF(ModeloECF, CNPJ, IE, IM, IdAplicativo, Razao, Versao, UF) Then
                        Ret = True : Return Ret
                    Else
                        Ret = False : Return Ret
                    End If
                Case Is = "EPSON"
                    If ClassesEpson.EpsonConfiguraSoftHouseECF(ModeloECF, CNPJ, IE, IM, IdAplicativo, Razao, Versao, UF) Then
                        Ret = True
                        Return Ret
                    Else
                        Ret = False
                        Return Ret
                    End If
                Case Is = "SWEDA MFD"
                    If ClassesSweda.SwedaConfiguraSoftHouseECF(ModeloECF, CNPJ, IE, IM, IdAplicativo, Razao, Versao, UF) Then
                        Ret = True
                        Return Ret
                    Else
                        Ret = False
                        Return Ret
                    End If
                Case Is = "ZPM"

                Case Is = "ELGIN LOGGER"
                    If _ecfElgin.ElginConfiguraSoftHouseECF(ModeloECF, CNPJ, IE, IM, IdAplicativo, Razao, Versao, UF) Then
                        Ret = True
                        Return Ret
                    Else
                        Ret = False
                        Return Ret
                    End If
            End Select
            ' Only reached by models without a driver call, which makes them report success.
            Ret = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Ret
    End Function
    ''' <summary>
    ''' Sends the user application texts to the printer. Each driver receives them in its own
    ''' layout, and on failure the driver's error is stored in RetornoErro. Erro is a by-value
    ''' parameter, so anything a driver does with it is not seen by this method's caller.
    ''' </summary>
    Public Function ConfiguraAplicativoECF(ModeloECF As String, aplTexto As String, aplTexto2 As String, Erro As Boolean) As Boolean
        'Funcao para mandar configuracoes referentes ao aplicativo do usuario
        Dim Ret As Boolean = False
        Try
            ' Records an entry line before dispatch. logFile checks logOn again, so the exit calls
            ' below do not need their own guard.
            If logOn = True Then
                logFile("ConfiguraAplicativoECF", True, "com SUCESSO")
            End If

            Select Case ModeloECF
                Case Is = "AFRAC"
                Case Is = "G-ECF"
                Case Is = "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaConfiguraAplicativoECF(aplTexto, aplTexto2, Erro) Then
                        logFile("ConfiguraAplicativoECF", False, "com SUCESSO Texto1: " + aplTexto + " Texto2: " + aplTexto2)
                        Ret = True
                        Return Ret
                    Else
                        Ret = False
                        RetornoErro = DARUMA32.ExibeErro
                        logFile("ConfiguraAplicativoECF", False, "com ERRO Texto1: " + aplTexto + " Texto2: " + aplTexto2 + Space(1) + RetornoErro)
                        Return Ret
                    End If
                ' DARUMA318, MP20, MP25 and BEMATECH RESTAURANTE have empty cases. They never
                ' reach the Bematech call and return True through Ret = True below.
                Case Is = "DARUMA318"
                Case Is = "BEMATECH MP20"
                Case Is = "BEMATECH MP25"
                Case Is = "BEMATECH RESTAURANTE"
                Case Is = "BEMATECH MP2000", "BEMATECH MP4200"
                    ' Bematech gets a single string: aplTexto passed through C_fixoCampo with 37
                    ' and 1, followed by at most the first 47 characters of aplTexto2. For
                    ' example, a 60-character aplTexto2 contributes only its first 47.
                    If _ecfBema.BematechConfiguraAplicativoECF(Util.Conversoes.Converters.C_fixoCampo(aplTexto, 37, 1) + Mid(aplTexto2, 1, 47), Erro) Then
                        logFile("ConfiguraAplicativoECF", False, "com SUCESSO Texto1: " + aplTexto)
                        Ret = True
                        Return Ret
                    Else
                        RetornoErro = _ecfBema.ExibeErro
                        Ret = False
                        logFile("ConfiguraAplicativoECF", False, "com ERRO Texto1: " + aplTexto + Space(1) + RetornoErro)
                        Return Ret
                    End If
                Case Is = "EPSON"
                    ' Epson is the only branch that prefixes "Aplicativo: " to the first text. It
                    ' also writes no exit log on either outcome.
                    If ClassesEpson.EpsonConfiguraAplicativoECF("Aplicativo: " + aplTexto, aplTexto2, Erro) Then
                        Ret = True
                        Return Ret
                    Else
                        RetornoErro = Trim(ClassesEpson.ExibeErro)
                        Ret = False
                        Return Ret
                    End If
                Case Is = "SWEDA MFD"
                    ' The Sweda and Elgin branches pass only aplTexto, so aplTexto2 is ignored for
                    ' them.
                    If ClassesSweda.SwedaConfiguraAplicativoECF(aplTexto, Erro) Then
                        logFile("ConfiguraAplicativoECF", False, "com SUCESSO Texto1: " + aplTexto)
                        Ret = True
                        Return Ret
                    Else
                        RetornoErro = ClassesSweda.ExibeErro
                        Ret = False
                        logFile("ConfiguraAplicativoECF", False, "com ERRO Texto1: " + aplTexto + Space(1) + RetornoErro)
                        Return Ret
                    End If
                Case Is = "ZPM"
                Case Is = "ELGIN LOGGER"
                    If _ecfElgin.ElginConfiguraAplicativoECF(aplTexto, Erro) Then
                        logFile("ConfiguraAplicativoECF", False, "com SUCESSO Texto1: " + aplTexto)
                        Ret = True
                        Return Ret
                    Else
                        RetornoErro = _ecfElgin.ExibeErro
                        Ret = False
                        logFile("ConfiguraAplicativoECF", False, "com ERRO Texto1: " + aplTexto + Space(1) + RetornoErro)
                        Return Ret
                    End If
            End Select
            ' AFRAC, G-ECF, ZPM and unlisted models end here and count as success.
            Ret = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Ret
    End Function
    ''' <summary>
    ''' Reads a driver setting. Only the Daruma models query the device, and on success the trimmed
    ''' reply is placed in RetornoTexto. G-ECF returns False. Every other listed or unknown model
    ''' returns True and leaves RetornoTexto unchanged.
    ''' </summary>
    Public Function ValorRegistryECF(Produto As String, ModeloECF As String, Chave As String) As Boolean
        Dim Ret As Boolean = False
        Try
            Select Case ModeloECF
                Case Is = "AFRAC"
                    Ret = True
                    Return Ret
                Case Is = "G-ECF"
                    Return Ret
                Case Is = "DARUMA 345", "DARUMA 600"
                    ' On a Daruma failure the driver error goes to RetornoErro, and RetornoTexto
                    ' keeps whatever an earlier call left in it.
                    If DARUMA32.DarumaValorRegistryECF(Produto, Chave) = False Then
                        RetornoErro = DARUMA32.ExibeErro
                        Ret = False
                        Return Ret
                    Else
                        RetornoTexto = DARUMA32.ExibeRetorno.Trim
                        Ret = True
                        Return Ret
                    End If
                Case Is = "DARUMA318"
                    Ret = True
                    Return Ret
                Case Is = "BEMATECH MP20"
                    GoTo Jmp3
                Case Is = "BEMATECH MP25"
                    GoTo Jmp3
                Case Is = "BEMATECH MP2000"
                    GoTo Jmp3
                Case Is = "BEMATECH MP4000"
                    GoTo Jmp3
                Case Is = "BEMATECH MP4200"
                    GoTo Jmp3
                Case Is = "BEMATECH RESTAURANTE"
' The six Bematech names jump here, and all of them return True without a device call.
Jmp3:
                    Ret = True
                    Return Ret
                Case Is = "EPSON"
                    Ret = True
                    Return Ret
                Case Is = "SWEDA MFD"
                    Ret = True
                    Return Ret
                Case Is = "ZPM"
                    Ret = True
                    Return Ret
                Case Is = "ELGIN LOGGER"
                    Ret = True
                    Return Ret
            End Select
            Ret = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Ret
    End Function
    ''' <summary>
    ''' Writes a driver setting. Only the Daruma models call the driver, and their result is
    ''' returned as is. G-ECF returns False, and all other models return True.
    ''' </summary>
    Public Function AlteraRegistryECF(ModeloECF As String, Chave As String, Valor As String) As Boolean
        Dim Ret As Boolean = False
        Try
            Select Case ModeloECF
                Case Is = "AFRAC"
                    Ret = True
                    Return Ret
                Case Is = "G-ECF"
                    Return Ret
                Case Is = "DARUMA 345", "DARUMA 600"
                    ' Unlike ValorRegistryECF, a Daruma failure here does not set RetornoErro.
                    Ret = DARUMA32.DarumaAlteraRegistryECF(Chave, Valor)
                    If Ret = False Then
                        Ret = False
                        Return Ret
                    Else
                        Ret = True
                        Return Ret
                    End If
                Case Is = "DARUMA318"
                    Ret = True
                    Return Ret
                Case Is = "BEMATECH MP20"
                    GoTo JMP4
                Case Is = "BEMATECH MP25"
                    GoTo JMP4
                Case Is = "BEMATECH MP2000"
                    GoTo JMP4
                Case Is = "BEMATECH MP4000"
                    GoTo JMP4
                Case Is = "BEMATECH MP4200"
                    GoTo JMP4
                Case Is = "BEMATECH RESTAURANTE"
JMP4:
                    Ret = True
                    Return Ret
                Case Is = "EPSON"
                    Ret = True
                    Return Ret
                Case Is = "SWEDA MFD"
                    Ret = True
                    Return Ret
                Case Is = "ZPM"
                    Ret = True
                    Return Ret
                Case Is = "ELGIN LOGGER"
                    Ret = True
                    Return Ret
            End Select
            Ret = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Ret
    End Function
    ''' <summary>
    ''' Always calls the Daruma focus routine, whatever model is configured. Any exception is
    ''' swallowed, and the function returns Nothing because no value is ever assigned.
    ''' </summary>
    Public Function FocoFRM(Tela As String) As Object
        Try
            DARUMA32.DarumaFocoAplicacao(Tela)
        Catch ex As Exception
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Queries a state through the driver and turns the driver reply into a Boolean. Models with no
    ''' case body (AFRAC, G-ECF, EPSON, ZPM) and unknown names fall out of the Select with Ret still
    ''' False.
    ''' </summary>
    Public Function GavetaValidaEstado(ModeloECF As String) As Boolean
        Dim Ret As Boolean = False
        ' The form is cleared before the query, so this runs even if the Select later throws.
        frmClear("")
        Try
            Select Case ModeloECF
                Case Is = "AFRAC"

                Case Is = "G-ECF"

                Case Is = "DARUMA 600", "DARUMA 345", "DARUMA318"
                    If DARUMA32.DarumaGavetaEstado = False Then
                        Ret = False : Return Ret
                    Else
                        ' A reply of "1" after CDbl2 conversion gives False, and any other value
                        ' gives True. For example, "1" returns False and "0" returns True. The
                        ' same rule is applied to the Bematech and Elgin replies below.
                        If Util.Conversoes.Converters.CDbl2(DARUMA32.ExibeRetorno) = "1" Then
                            Ret = False
                        Else
                            Ret = True
                        End If

                        Return Ret
                    End If
                Case Is = "BEMATECH MP20", "BEMATECH MP25", "BEMATECH RESTAURANTE", "BEMATECH MP2000", "BEMATECH MP4200"
                    If _ecfBema.BematechGavetaEstado = False Then
                        Ret = False : Return Ret
                    Else
                        If Util.Conversoes.Converters.CDbl2(_ecfBema.ExibeRetorno) = "1" Then
                            Ret = False
                        Else
                            Ret = True
                        End If
                        Return Ret
                    End If
                Case Is = "EPSON"

                Case Is = "SWEDA MFD"
                    ' Sweda only checks that the call succeeded. Its reply value is not read.
                    If ClassesSweda.SwedaGavetaEstado() = False Then
                        Ret = False : Return Ret
                    Else
                        Ret = True
                        Return Ret
                    End If
                Case Is = "ZPM"

                Case Is = "ELGIN LOGGER"
                    If _ecfElgin.ElginGavetaEstado() = False Then
                        Ret = False : Return Ret
                    Else
                        If Util.Conversoes.Converters.CDbl2(_ecfElgin.ExibeRetorno) = "1" Then
                            Ret = False
                        Else
                            Ret = True
                        End If
                        Return Ret
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Ret
    End Function
    ''' <summary>
    ''' Calls the driver reversal for the model. When comTempECF is True on the Daruma and Bematech
    ''' paths, it then reads three counters and records a log row through ComCLS.logECF. Epson,
    ''' Sweda and Elgin return as soon as the driver answers, and AFRAC, DARUMA318 and unknown names
    ''' return False through Case Else.
    ''' </summary>
    Public Function VinculadoEstornaECF(ModeloECF As String, COO As String, comTempECF As Boolean, ConnL As String, SerieECF As String,
                                        ConfigDiaECF As String, arzCaixa As String, arzLoja As String, NumeroECF As String) As Boolean
        Dim Ret As Boolean = False
        frmClear("")
        Try
            Dim Dinheiro As Boolean
            Select Case ModeloECF
                Case Is = "G-ECF"
                    Return Ret
                Case Is = "DARUMA 600", "DARUMA 345"
                    ' Daruma makes no device call. Without comTempECF it returns True at once;
                    ' with it, it goes on to the counter reads and the log.
                    If comTempECF = False Then
                        Ret = True
                        Return Ret
                    Else
                        Ret = True
                        Dinheiro = False
                    End If
                ' These two Bematech names return False without calling the driver, while MP25,
                ' MP2000 and MP4200 do call it.
                Case Is = "BEMATECH MP20", "BEMATECH RESTAURANTE"
                    Ret = False
                    Return Ret
                Case Is = "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"
                    If _ecfBema.BematechEstornoVinculado() = False Then
                        RetornoErro = _ecfBema.ExibeErro
                        Ret = False
                        Return Ret
                    Else
                        ' On Bematech success the trimmed reply is stored in RetornoErro. If
                        ' comTempECF is False, the Select exits, the block below is skipped and
                        ' the function returns True.
                        RetornoErro = Trim(_ecfBema.ExibeRetorno)
                        Ret = True
                        Dinheiro = True
                    End If
                Case Is = "EPSON"
                    ' Epson is the only driver that receives the COO argument.
                    If ClassesEpson.EpsonEstornoVinculado(COO) Then
                        RetornoErro = ClassesEpson.ExibeRetorno
                        Ret = True
                        Return Ret
                    Else
                        RetornoErro = ClassesEpson.ExibeErro
                        ' An Epson failure returns False at once, without logging.
                        Ret = False
                        Return Ret
                    End If
                Case Is = "SWEDA MFD"
                    ' A Sweda success returns without logging. A failure returns False at once,
                    ' without logging.
                    If ClassesSweda.SwedaEstornoVinculado() = True Then
                        RetornoErro = ClassesSweda.ExibeRetorno
                        Ret = True
                        Return Ret
                    Else
                        RetornoErro = Trim(ClassesSweda.ExibeRetorno)
                        Ret = False
                        Return Ret
                    End If
                Case Is = "ZPM"
                    Ret = False
                    Return Ret
                Case Is = "ELGIN LOGGER"
                    ' An Elgin success returns without logging. A failure returns False at once,
                    ' without logging.
                    If _ecfElgin.ElginEstornoVinculado() = True Then
                        RetornoErro = _ecfElgin.ExibeRetorno
                        Ret = True
                        Return Ret
                    Else
                        RetornoErro = _ecfElgin.ExibeErro
                        Ret = False
                        Return Ret
                    End If
                Case Else
                    Return Ret
            End Select
            If comTempECF = True Then
                Dim COOFinal As String
                Dim COOoper As String
                Dim CCF As String
                ' Dinheiro is passed to all three counter reads. It is False only on the Daruma
                ' path and True after the Bematech branch that reaches this point.
                If ChecaCOOECF(ModeloECF, Dinheiro, False, True) = True Then
                    ' Each counter function leaves its value in RetornoTexto, so it must be copied
                    ' before the next read overwrites it. The order is COO, then non-fiscal
                    ' operations, then credit/debit (CCF).
                    COOFinal = RetornoTexto
                Else
                    ' A failed counter read stops the sequence, so no log row is written.
                    Ret = False
                    Return Ret
                End If
                If OperacoesNaoFiscalNumeroECF(ModeloECF, Dinheiro, True) = True Then
                    COOoper = RetornoTexto
                Else
                    Ret = False
                    Return Ret
                End If
                If CreditoDebitoNumeroECF(ModeloECF, Dinheiro) = True Then
                    CCF = RetornoTexto
                Else
                    Ret = False
                    Return Ret
                End If
                ' The row stores COOFinal, COOoper and CCF with the "CC" code and the series, day,
                ' till and store identifiers passed in. The function's result is then whatever
                ' logECF returns.
                If ComCLS.logECF(ConnL, False, SerieECF, 0, COOFinal, Now, "0", "0", "", "0", "", 0, "N", 0, "", "", "", False, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF,
                                          COOoper, 0, CCF, "CC", False, False, 0, 0, 0, 0, 0, 0, 0, False, False, False, False, "", "", "", "", "", "", "", "", "", "") = True Then
                    Ret = True
                    Return Ret
                Else
                    Ret = False
                    Return Ret
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Ret
    End Function
    ''' <summary>
    ''' Delegates to ClasseGECF. Remoto selects ValidaGECF_Remoto, and otherwise the local check
    ''' runs with Alerta, which the remote path does not use. Exceptions are shown in a MsgBox and
    ''' give False.
    ''' </summary>
    Public Function ValidaGECF(Alerta As Boolean, Optional Remoto As Boolean = False) As Boolean
        Dim Ret As Boolean = False
        Try
            If Remoto = True Then
                If ClasseGECF.ValidaGECF_Remoto() = True Then
                    Ret = True
                Else
                    Ret = False
                End If
            Else
                If ClasseGECF.ValidaGECF(Alerta) = True Then
                    Ret = True
                Else
                    Ret = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Ret
    End Function
End Class
