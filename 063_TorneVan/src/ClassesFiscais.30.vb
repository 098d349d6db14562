' Routes fiscal printer (ECF) operations to the driver wrapper that matches a model name string.
' The wrappers are the Bematech and Elgin instance fields, the Daruma, Epson and Sweda classes,
' and a G-ECF class. Most functions follow one pattern: a Select Case on the exact model text, a
' driver call that reports success, then a read of that driver's ExibeRetorno for the payload.
' Results go back through the return value, through ByRef parameters, or through the shared
' RetornoTexto, RetornoErro and ECF_IE members. A model string that matches no case falls through
' with the function's default result, which is False for Boolean functions and Nothing for
' ValorBrutoECF.
Option Strict Off
Option Explicit On
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes

Partial Public Class ClassesFiscais

#Region "Public Fields"

#End Region

#Region "Private fields - ECF"
#End Region

    ''' <summary>
    ''' Reports whether the printer is waiting for a pending Z reduction. The answer is True only
    ''' when the driver call succeeds and the trimmed ExibeRetorno text starts with "1"; a reply
    ''' such as "0" or an empty string gives False.
    ''' </summary>
    Public Function ChecaZPendenteECF(ByVal ModeloECF As String) As Boolean

        ' Assigned before the Try, so G-ECF, unknown models and any exception shown in the message
        ' box all yield False.
        ChecaZPendenteECF = False

        frmClear("")

        Try

            ' Store configuration is loaded on demand before any driver is used, and only when it
            ' has not been loaded yet.
            If ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja Is Nothing Then
                ComCLS.ConfiguracaoTeltaBex(True, False)
            End If

            Select Case ModeloECF

                ' G-ECF leaves at once, so this check always returns False for that model.
                Case "G-ECF"

                    Exit Function

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    If _ecfBema.BematechChecaZPendenteECF(ModeloECF) Then
                        ' The flag is read from the driver's last reply text, so it has to be read
                        ' right after the call that filled it.
                        If Left(_ecfBema.ExibeRetorno.Trim, 1) = "1" Then
                            ChecaZPendenteECF = True
                        End If
                    End If

                Case "DARUMA 345", "DARUMA 600"

                    If DARUMA32.DarumaChecaZPendenteECF() Then
                        If Left(DARUMA32.ExibeRetorno.Trim, 1) = "1" Then
                            ChecaZPendenteECF = True
                        End If
                    End If

                Case "EPSON"

                    If ClassesEpson.EpsonChecaZPendenteECF() Then
                        If Left(ClassesEpson.ExibeRetorno.Trim, 1) = "1" Then
                            ChecaZPendenteECF = True
                        End If
                    End If

                Case "SWEDA MFD"

                    If ClassesSweda.SwedaChecaZPendenteECF() Then
                        If Left(ClassesSweda.ExibeRetorno.Trim, 1) = "1" Then
                            ChecaZPendenteECF = True
                        End If
                    End If

                Case "ELGIN LOGGER"

                    If _ecfElgin.ElginChecaZPendenteECF() Then
                        If Left(_ecfElgin.ExibeRetorno.Trim, 1) = "1" Then
                            ChecaZPendenteECF = True
                        End If
                    End If

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Fills data, passed ByRef, with the movement date reported by the printer. The result is True
    ''' only when the selected driver reports success; otherwise data holds whatever the driver left
    ''' in it.
    ''' </summary>
    Public Function BuscaDataMovimentoECF(ByVal ModeloECF As String, ByRef data As String) As Boolean

        BuscaDataMovimentoECF = False

        frmClear("")

        Try

            Select Case ModeloECF

                Case "G-ECF"

                    Exit Function

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    If _ecfBema.BematechBuscaDataMovimentoECF(data) Then
                        BuscaDataMovimentoECF = True
                    End If

                Case "DARUMA 345", "DARUMA 600"

                    If DARUMA32.DarumaBuscaDataMovimentoECF(data) Then
                        BuscaDataMovimentoECF = True
                    End If

                Case "EPSON"

                    If ClassesEpson.EpsonBuscaDataMovimentoECF(data) Then
                        BuscaDataMovimentoECF = True
                    End If

                Case "SWEDA MFD"

                    If ClassesSweda.SwedaBuscaDataMovimentoECF(data) Then
                        BuscaDataMovimentoECF = True
                    End If

                Case "ELGIN LOGGER"

                    If _ecfElgin.ElginBuscaDataMovimentoECF(data) Then
                        BuscaDataMovimentoECF = True
                    End If

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Fills data and hora, both ByRef, with the date and time of the last reduction. The result
    ''' mirrors the driver's own Boolean result.
    ''' </summary>
    Public Function BuscaDataHoraReducao(ModeloECF As String, ByRef data As String, ByRef hora As String) As Boolean

        BuscaDataHoraReducao = False

        frmClear("")

        Try

            Select Case ModeloECF

                Case "G-ECF"

                    Exit Function

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    Dim bRetorno As Boolean = _ecfBema.BematechBuscaDataHoraReducao(data, hora)

                    BuscaDataHoraReducao = bRetorno

                ' The Daruma models have no call here, so they return False and leave data and
                ' hora as the caller passed them.
                Case "DARUMA 345", "DARUMA 600"

                Case "EPSON"

                    Dim x As Boolean = ClassesEpson.EpsonBuscaDataHoraReducao(data, hora)

                    BuscaDataHoraReducao = x

                Case "SWEDA MFD"

                    Dim bSwedaRetorno As Boolean = ClassesSweda.SwedaBuscaDataHoraReducao(data, hora)

                    BuscaDataHoraReducao = bSwedaRetorno

                Case "ELGIN LOGGER"

                    Dim bElginRetorno As Boolean = _ecfElgin.ElginBuscaDataHoraReducao(data, hora)

                    BuscaDataHoraReducao = bElginRetorno

            End Select


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Returns the gross value text that the vendor driver produces from the last reduction data,
    ''' with TemVB passed through unchanged. G-ECF and unmatched models return Nothing, not an empty
    ''' string, so callers must allow for both.
    ''' </summary>
    Public Function ValorBrutoECF(ByVal ModeloECF As String, ByVal strDadosUltimaReducao As String, Optional ByVal TemVB As Boolean = False) As String

        Try

            Select Case ModeloECF

                Case "G-ECF"

                    Exit Function

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    ValorBrutoECF = _ecfBema.BematechValorBrutoECF(strDadosUltimaReducao, TemVB, "")

                Case "DARUMA 345", "DARUMA 600"

                    ValorBrutoECF = DARUMA32.DarumaValorBrutoECF(strDadosUltimaReducao, TemVB, "")

                Case "EPSON"

                    ValorBrutoECF = ClassesEpson.EpsonValorBrutoECF(strDadosUltimaReducao, TemVB, "")

                Case "SWEDA MFD"

                    ValorBrutoECF = ClassesSweda.SwedaValorBrutoECF(strDadosUltimaReducao, TemVB, "")

                Case "ELGIN LOGGER"

                    ' The Elgin wrapper takes one more string argument than the other vendors, and
                    ' it is passed empty here.
                    ValorBrutoECF = _ecfElgin.ElginValorBrutoECF(strDadosUltimaReducao, TemVB, "", "")

            End Select

        Catch ex As Exception
            ' Errors are written to the error log tagged with the reduction data rather than shown
            ' to the user. The function then returns whatever value was assigned before the
            ' failure.
            ComCLS.cErro.GravaLogErro(ex, Me, "UltimaRZ:" & strDadosUltimaReducao, False)
        End Try

    End Function

    ''' <summary>
    ''' Brings the printer's fiscal coupon counter (CCF) up to the highest CCF logged for this
    ''' serial number. It checks the local log table first and then the main database. For example,
    ''' with the printer at 120, a local maximum of 0 and a central maximum of 135, the counter is
    ''' programmed to 135 and the result is True.
    ''' </summary>
    Public Function AtualizarCCF(ByVal SerieECF As String) As Boolean

        Try

            Dim Consulta As String = ""

            ' The current counter is always read through the Bematech wrapper, whatever the
            ' printer model is.
            _ecfBema.BematechRetornaContadorCupomFiscal()

            Dim strCCF As String = _ecfBema.ExibeRetorno

            ' ISNULL turns "no rows" into 0, which the checks below treat as "nothing logged".
            Consulta = "SELECT isnull(MAX(CCF),0) CCF FROM [ECF Log Local] WHERE [Nº Serie ECF] = " & Util.Texto.banco(SerieECF, 0, False)

            If Not ComCLS.ProcuraCampoBD1("CCF", Configuracoes.Config.ConexaoDadosLocal, Consulta, False, True) Then
                Return False
            End If

            ' The counter is only ever raised, never lowered. A logged value at or below the
            ' printer's current value leaves the printer untouched.
            If CDbl2(ComCLS.Retorno1) <> 0 Then
                If CDbl2(ComCLS.Retorno1) > CDbl2(strCCF) Then
                    _ecfBema.BematechProgramaContadorNFCe(ComCLS.Retorno1)
                    ' Once the local log has raised the counter, the main database is not queried
                    ' at all.
                    Return True
                End If
            End If

            ' This line is reached when the local maximum is 0 or not above the printer's counter.
            ' A failed local query has already returned False, so it never gets here.
            Consulta = "SELECT isnull(MAX(CCF),0) CCF FROM [ECF Log] WHERE [Nº Serie ECF] = " & Util.Texto.banco(SerieECF, 0, False)

            If Not ComCLS.ProcuraCampoBD1("CCF", Configuracoes.Config.ConexaoDados, Consulta, False, True) Then
                Return False
            End If

            If CDbl2(ComCLS.Retorno1) <> 0 Then
                If CDbl2(ComCLS.Retorno1) > CDbl2(strCCF) Then
                    _ecfBema.BematechProgramaContadorNFCe(ComCLS.Retorno1)
                End If
            End If

            ' True means both queries ran, whether or not the counter changed. An exception is
            ' logged and the function returns False, the Boolean default.
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "AtualizarCCF", False)
        End Try

    End Function

    ''' <summary>
    ''' Reads the NFC-e serial number through the Bematech wrapper and copies it into RetornoTexto
    ''' on success.
    ''' </summary>
    Public Function RetornaNumeroSerieNFCe() As Boolean

        Try

            ' Cleared first so that a failure never leaves an earlier value in RetornoTexto.
            Me.RetornoTexto = ""

            If _ecfBema.BematechRetornaNumeroSerieNFCe() Then
                RetornoTexto = _ecfBema.ExibeRetorno
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "AtualizarCCF", False)
        End Try

    End Function


#Region "Download MFD 2.0.1"

    ''' <summary>
    ''' Downloads the printer's MFD memory file, selected either by COO range or by date range in
    ''' Dado1ECF and Dado2ECF. Each vendor needs its own code for the download type. For COO/Data
    ''' this is "C"/"D" for Daruma, Bematech and Sweda, "2"/"0" for Elgin, and "0" for a date
    ''' download on Epson.
    ''' </summary>
    Public Function LeituraArquivoMFDECF201(ByVal ModeloECF As String, ByVal Dado1ECF As String, ByVal Dado2ECF As String, ByVal TipoDownload As enumTipoDownload, Optional ByVal TipoLayout As Integer = 0) As Boolean

        LeituraArquivoMFDECF201 = False

        frmClear("")

        ' Supplies the PAF public and private keys that only the Bematech download receives.
        Dim sec As New ClassesSelleRioNet.ClasseSegurancaInterna

        Dim ParametroTipoDowload As String = String.Empty

        Dim _bemaEcf As ClassesBematech = Singleton(Of ClassesBematech).Instance

        Try

            Select Case ModeloECF

                ' VB Select Case does not fall through. AFRAC, G-ECF, DARUMA 345 and DARUMA318
                ' therefore run nothing and return False; only DARUMA 600 reaches the Daruma
                ' download.
                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345"

                Case "DARUMA318"

                Case "DARUMA 600"

                    ' For Daruma, any type other than COO is treated as a date download.
                    If TipoDownload = enumTipoDownload.COO Then
                        ParametroTipoDowload = "C"
                    Else
                        ParametroTipoDowload = "D"
                    End If

                    If Not DARUMA32.DarumaDownloadMFD201("1", Dado1ECF, Dado2ECF, ParametroTipoDowload) Then
                        Return False
                    Else
                        Return True
                    End If

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    If TipoDownload = enumTipoDownload.COO Then
                        ParametroTipoDowload = "C"
                    ElseIf TipoDownload = enumTipoDownload.Data Then
                        ParametroTipoDowload = "D"
                    End If

                    If Not _bemaEcf.BematechLeituraArquivoMFDECF(Dado1ECF, Dado2ECF, ParametroTipoDowload, sec.PublicKeyPAF, sec.PrivateKeyPAF, TipoLayout) Then
                        ' On failure the Bematech error text is copied to RetornoErro; on success
                        ' the reply goes to RetornoTexto.
                        Me.RetornoErro = _bemaEcf.ExibeErro
                        Return False
                    Else
                        RetornoTexto = _bemaEcf.ExibeRetorno
                        Return True
                    End If

                Case "EPSON"

                    If TipoDownload = enumTipoDownload.Data Then
                        ParametroTipoDowload = "0"
                    ElseIf TipoDownload = enumTipoDownload.COO Then
                        ' Epson cannot download by COO. The user is told so, and the function
                        ' still returns True, so callers cannot tell this case from a successful
                        ' download.
                        MsgBox("Função não suportada pelo modelo de ECF utilizado!", MsgBoxStyle.Information, Configuracoes.Config.paf_aplicativo)
                        Return True
                    End If

                    If Not ClassesEpson.EpsonLeituraArquivoMFDECF(Dado1ECF, Dado2ECF, CInt(ParametroTipoDowload), TipoLayout) Then
                        Return False
                    Else
                        Return True
                    End If

                Case "SWEDA MFD"

                    If TipoDownload = enumTipoDownload.COO Then
                        ParametroTipoDowload = "C"
                    ElseIf TipoDownload = enumTipoDownload.Data Then
                        ParametroTipoDowload = "D"
                    End If

                    If Not ClassesSweda.SwedaLeituraArquivoMFDECF(Dado1ECF, Dado2ECF, ParametroTipoDowload, TipoLayout) Then
                        Return False
                    Else
                        Return True
                    End If

                ' ZPM exits with the default False.
                Case "ZPM"

                    Exit Function

                Case "ELGIN LOGGER"

                    ' Elgin gets the layout as text plus a fixed 2 as its last argument, and its
                    ' reply is copied to RetornoTexto on success.
                    If TipoDownload = enumTipoDownload.COO Then
                        ParametroTipoDowload = "2"
                    ElseIf TipoDownload = enumTipoDownload.Data Then
                        ParametroTipoDowload = "0"
                    End If

                    If Not _ecfElgin.ElginDownloadMFD201(ParametroTipoDowload, Dado1ECF, Dado2ECF, CStr(TipoLayout), 2) Then
                        Return False
                    Else
                        RetornoTexto = _ecfElgin.ExibeRetorno
                        Return True
                    End If

                ' Any model not listed above fails with False.
                Case Else

                    Return False


            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Returns the trimmed state registration text that the printer reports. Unsupported models and
    ''' driver failures return an empty string.
    ''' </summary>
    Public Function IEMFD(ByVal ModeloECF As String) As String
        IEMFD = ""

        Try

            Select Case ModeloECF

                Case "AFRAC"

                ' Unlike the other functions in this class, this one handles G-ECF through its own
                ' class.
                Case "G-ECF"

                    If ClasseGECF.GECFRetornaCNPJMDF() Then
                        IEMFD = ClasseGECF.ExibeRetorno.Trim
                    Else
                        Exit Function
                    End If

                Case "DARUMA 345", "DARUMA 600"

                    If DARUMA32.DarumaRetornaIEMDF() Then
                        IEMFD = DARUMA32.ExibeRetorno.Trim
                    Else
                        Exit Function
                    End If

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    If _ecfBema.BematechRetornaIEMDF() Then
                        IEMFD = _ecfBema.ExibeRetorno.Trim
                    Else
                        Exit Function
                    End If

                Case "EPSON"

                    If ClassesEpson.EpsonRetornaIEMDF() Then
                        IEMFD = ClassesEpson.ExibeRetorno.Trim
                    Else
                        Exit Function
                    End If

                Case "SWEDA MFD"

                    If ClassesSweda.SwedaRetornaIEMDF() Then
                        IEMFD = ClassesSweda.ExibeRetorno.Trim
                    Else
                        Exit Function
                    End If

                Case "ZPM"

                Case "ELGIN LOGGER"

                    If _ecfElgin.ElginRetornaIEMDF() Then
                        IEMFD = _ecfElgin.ExibeRetorno.Trim
                    Else
                        Exit Function
                    End If

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally runs even after Exit Function or an exception. ECF_IE is therefore always
            ' overwritten, possibly with an empty string.
            ECF_IE = IEMFD
        End Try
    End Function

    ''' <summary>
    ''' Shared, so a port can be closed without an instance. Each model calls its vendor's close
    ''' routine directly rather than going through the wrapper instances. ZPM closes its driver
    ''' instead, and G-ECF or unknown models do nothing.
    ''' </summary>
    Public Shared Sub FechaPortaECF(ByVal ModeloECF As String)

        Try

            ' Fechar a porta do ECF
            Select Case ModeloECF

                Case "DARUMA 345", "DARUMA 600"
                    DeclaracoesDaruma.eFecharSerial_Daruma()

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    ECF.Bematech.BemaFI32.Bematech_FI_FechaPortaSerial()

                Case "EPSON"
                    ClassesEpson.EPSON_Serial_Fechar_Porta()

                Case "SWEDA MFD"
                    DeclaracoesSweda.ECF_FechaPortaSerial()

                Case "ZPM"
                    ClassesZPM.ZPMFechaDriverECF()

                Case "ELGIN LOGGER"
                    DeclaracoesElgin.Elgin_FechaPortaSerial()

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the first digit of the number of quantity decimal places that the Daruma printer
    ''' reports. For example, a reported 3 gives 3, while 10 would give 1.
    ''' </summary>
    Public Function SetCasasDecimaisQtdeDaruma() As Integer

        DARUMA32.iRet = 0
        Dim bQtdCasasDecimais, bQtdNumeroSerie As Integer

        ' Both counts come back through ByRef arguments. The driver's return code is kept in
        ' DARUMA32.iRet for callers to inspect, because this function only returns the decimals.
        DARUMA32.iRet = DeclaracoesDaruma.rLerDecimaisInt_ECF_Daruma(bQtdCasasDecimais, bQtdNumeroSerie)

        Return CInt(bQtdCasasDecimais.ToString.Substring(0, 1))

    End Function

End Class
