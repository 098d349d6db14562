' Wraps calls into the Bematech fiscal printer library to check the printer's clock, fiscal flags,
' power, serial number, grand total and cancellation value, and to close coupons and vouchers,
' register payments and print an open-tables report. Most of the working functions follow one
' pattern: clear with frmClear, call the library, treat a return of 1 as success, and otherwise
' fetch the error text with BematechRetornoECF, letting the ErroLeve flag read right after it
' decide whether the failure still counts as success. Results pass to callers through the class
' fields iRet, BematechRetornoTexto and BematechRetornoErro, so each call overwrites what the
' previous one left there. Where G_ECF is True, failed calls are retried up to the count in the
' ECF/Tentativas key of the ini file, three by default. Caught exceptions are logged with
' GravaLogErro rather than rethrown.
Imports MisterNetECF.ECF
Imports MisterNetECF.ECF.Bematech.BemaFI32

Imports System.Math
Imports System.IO
Imports System.IO.Ports

Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports Microsoft.Win32

Imports System.Xml.XPath

Imports System.ServiceProcess


Partial Public Class ClassesBematech

    ''' <summary>
    ''' Compares the printer clock with the computer clock and succeeds only when they differ by at
    ''' most 15 minutes in either direction; on a mismatch both values are shown to the user. A
    ''' library failure goes through the error read-back with display on.
    ''' </summary>
    Public Function BematechChecaDataECF() As Boolean

        Dim bSucesso As Boolean = False

        frmClear(-1)
        Try
            ' The library writes into these preallocated strings, so they must already have room
            ' before the call; only their first six characters are read below.
            Dim strDataECF As String = Space(7)
            Dim strHoraECF As String = Space(7)
            iRet = 0

            iRet = Bematech_FI_DataHoraImpressora(strDataECF, strHoraECF)
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    bSucesso = True
                Else
                    bSucesso = False
                End If
                Return bSucesso
            End If

            ' The six digits are split into pairs, so a time buffer starting "143005" becomes
            ' "14:30:05"; the date is rebuilt the same way with slashes and is parsed by the
            ' current culture.
            Dim _StrDataECF As String = Mid(strDataECF, 1, 2) & "/" & Mid(strDataECF, 3, 2) & "/" & Mid(strDataECF, 5, 2)
            Dim _StrHoraECF As String = Mid(strHoraECF, 1, 2) & ":" & Mid(strHoraECF, 3, 2) & ":" & Mid(strHoraECF, 5, 2)

            ' Only the date part is validated here; a malformed time makes CDate below throw,
            ' which the handler logs, leaving the result False.
            If IsDate(_StrDataECF) = False Then
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Exclamation, "ECF")
                bSucesso = False
                Return bSucesso
            End If

            ' DateDiff with "n" counts minute boundaries crossed, so a printer time of 14:30:05
            ' against a computer time of 14:50:00 gives 20 and fails, while 14:40:00 gives 10 and
            ' passes. The sign is dropped below, so a printer clock ahead of the computer is
            ' judged the same way.
            Dim lDifH As Integer = DateDiff("n", CDate(_StrDataECF & Space(1) & _StrHoraECF), Now)

            If lDifH < 0 Then
                lDifH = -lDifH
            End If

            If lDifH <= 15 Then
                bSucesso = True
            Else
                bSucesso = False
                MsgBox("Data/Hora do computador diferente do ECF, verifique no Windows..." _
                       & vbCr & vbCr & "Data Impressora: " & _StrDataECF & " - " & _StrHoraECF _
                       & vbCr & "Data Windows   : " & Format(Now, "dd/MM/yy") & " - " & Now.ToLongTimeString, MsgBoxStyle.Exclamation, "ECF")
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return bSucesso

    End Function

    ''' <summary>
    ''' Reads the printer's fiscal flags and publishes bit 0 as text in BematechRetornoTexto: "1"
    ''' when the flag value is odd, "0" when it is even. Both outcomes return True; False comes only
    ''' from a failed read that ErroLeve does not excuse, or from an exception.
    ''' </summary>
    Public Function BematechChecaCupomFiscalECF(Optional ByVal G_ECF As Boolean = False, _
                                                Optional ByVal MostraErro As Boolean = True) _
                                                                                As Boolean

        Dim strFlag As Integer
        Dim bSucesso As Boolean = False

        frmClear(-1)
        Try
            ' strFlag is filled by the library call; if every attempt fails it keeps its default
            ' of 0.
            iRet = Bematech_FI_FlagsFiscais(strFlag)

            If iRet <> 1 And G_ECF = True Then
                ' The ini value sets how many extra attempts follow the first one; the loop stops
                ' at the first return of 1, and a count of 0 means no retry.
                For i As Integer = 1 To CDbl2(ComCLS.ReadConfig("ECF", "Tentativas", "3", _
                                                  "C:\ms\misterchefnet\misterchefnet.ini"))
                    iRet = Bematech_FI_FlagsFiscais(strFlag)
                    If (iRet = 1) Then
                        Exit For
                    End If
                Next
            End If

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(MostraErro)
                If ErroLeve Then
                    bSucesso = True
                    Return bSucesso
                Else
                    bSucesso = False
                    Return bSucesso
                End If
            End If

            ' Odd test by halving: for 3, 3 / 2 is 1.5 and Int gives 1, so the sides differ and
            ' "1" is stored; for 4 both sides are 2 and "0" is stored.
            If (strFlag / 2) <> Int(strFlag / 2) Then
                BematechRetornoTexto = "1"
                bSucesso = True
            Else
                BematechRetornoTexto = "0"
                bSucesso = True
            End If


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        BematechChecaCupomFiscalECF = bSucesso

    End Function

    Public Function BematechChecaRelatorioGerencialECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Closes the linked non-fiscal voucher, retrying when G_ECF is True, and on success sets
    ''' BematechRetornoTexto to "0". BematechFechaCupomVinculadoECF makes the same call with one
    ''' attempt; here MostraErro decides whether the final failure is shown.
    ''' </summary>
    Public Function BematechChecaCupomVinculadoFiscalECF(ByVal G_ECF As Boolean, _
                                                         Optional ByVal MostraErro As Boolean = True) _
                                                                        As Boolean

        Dim bSucesso As Boolean = False

        frmClear(-1)
        Try
            iRet = 0
            iRet = Bematech_FI_FechaComprovanteNaoFiscalVinculado()
            If iRet <> 1 And G_ECF = True Then
                For i As Integer = 1 To CDbl2(ComCLS.ReadConfig("ECF", "Tentativas", "3", _
                                                  "C:\ms\misterchefnet\misterchefnet.ini"))
                    iRet = 0
                    iRet = Bematech_FI_FechaComprovanteNaoFiscalVinculado()
                    If (iRet = 1) Then
                        Exit For
                    End If
                Next
            End If
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(MostraErro)
                If ErroLeve Then
                    bSucesso = True
                Else
                    bSucesso = False
                End If
                Return bSucesso
            End If

            BematechRetornoTexto = "0"
            bSucesso = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        BematechChecaCupomVinculadoFiscalECF = bSucesso

    End Function

    Public Function BematechChecaCupomNaoVinculadoFiscalECF() As Boolean

        Try
            BematechChecaCupomNaoVinculadoFiscalECF = True
        Catch ex As Exception
        End Try

    End Function

    Public Function BematechChecaGavetaECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Confirms that the printer answers the power check. ValidaProtocoloUnicoBemafIni runs with
    ''' the model before the library is called, and Exibe controls whether a failure is shown.
    ''' </summary>
    Public Function BematechChecaLigadoECF(ByVal Exibe As Boolean, Optional ByVal ModeloECF As String = "") As Boolean
        Dim bSucesso As Boolean = False
        frmClear(-1)

        Try
            ClassesMisterChefNet.ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(ModeloECF)
            iRet = 0

            iRet = DeclaracoesBematech.Bematech_FI_VerificaImpressoraLigada()
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(Exibe)
                If ErroLeve Then
                    bSucesso = True
                    Return bSucesso
                Else
                    bSucesso = False
                    Return bSucesso
                End If
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)

            bSucesso = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        BematechChecaLigadoECF = bSucesso

    End Function

    ''' <summary>
    ''' Reads the printer's MFD serial number into BematechRetornoTexto and takes one of three
    ''' paths. With arzValida False it only cleans and returns the serial. With arzValida True and a
    ''' configured serial, the two must match or the user is warned and False is returned. With
    ''' arzValida True and no configured serial, control jumps to Txt, which builds a security text
    ''' from the serial and ValorBruto and writes it to the arqECFseg file.
    ''' </summary>
    Public Function BematechChecaSerieECF(ByVal SerieECF As String, ByVal ValorBruto As String, ByVal arzValida As Boolean, ByVal ExibeErro As Boolean) As Boolean

        Dim bSucesso As Boolean = False

        frmClear(21)
        Try
            ' Holds first the library's return code and, at Txt, the generated security text,
            ' which is why it is declared as Object.
            Dim strArquivoRetorno As Object = 0
            strArquivoRetorno = Bematech_FI_NumeroSerieMFD(BematechRetornoTexto)
            If strArquivoRetorno <> 1 Then
                BematechRetornoErro = BematechRetornoECF(ExibeErro)
                If ErroLeve Then
                    bSucesso = True
                    Return bSucesso
                Else
                    bSucesso = False
                    Return bSucesso
                End If
            End If


            If arzValida = True Then
                If SerieECF = "" Then GoTo Txt
                ' NUL characters and surrounding spaces are stripped so only the serial text is
                ' compared; the configured serial is only trimmed.
                BematechRetornoTexto = Trim(Replace(BematechRetornoTexto, Chr(0), ""))
                ' This passes only when the printer's serial equals the configured serial.
                If Trim(SerieECF) <> BematechRetornoTexto Then
                    MsgBox("O número de série do ECF configurado no sistema (" & Trim(Replace(SerieECF, Chr(0), "")) & ") é diferente do número de série retornado pela impressora (" & Replace(Trim(BematechRetornoTexto), Chr(0), "") & ") !", MsgBoxStyle.Exclamation, "ECF")
                    Return bSucesso
                End If
            End If

            BematechRetornoTexto = Trim(Replace(BematechRetornoTexto, Chr(0), ""))
            bSucesso = True
            Return bSucesso

Txt:
            ' Txt is reached only through the GoTo above; an empty serial from the printer gives
            ' False without touching the file.
            If Trim(BematechRetornoTexto) <> "" Then
                strArquivoRetorno = ComCLS.GeraTextoECFSeguranca(Trim(Replace(BematechRetornoTexto, Chr(0), "")), ValorBruto, ClassesMisterChefNet.Configuracoes.Config.paf_md5ArqTexto)
            Else
                bSucesso = False
                Return bSucesso
            End If

            ' Any previous file is deleted before the new text is checked, so an empty generated
            ' text leaves no file behind; empty text or a failed write returns False.
            If File.Exists(ClassesMisterChefNet.Configuracoes.Config.arqECFseg) = True Then File.Delete(ClassesMisterChefNet.Configuracoes.Config.arqECFseg)
            If Trim(strArquivoRetorno) = "" Then bSucesso = False : Return bSucesso
            If ComCLS.WriteFileIO(ClassesMisterChefNet.Configuracoes.Config.arqECFseg, strArquivoRetorno) = False Then
                bSucesso = False
                Return bSucesso
            End If

            bSucesso = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        BematechChecaSerieECF = bSucesso

    End Function

    ''' <summary>
    ''' Reads the printer's grand total into BematechRetornoTexto and, when GrandeTotal is given,
    ''' requires it to equal the printer value to the cent. An empty GrandeTotal skips the
    ''' comparison and only trims the reading. On a mismatch KeyBloqueado(False) is called before
    ''' the warning, and the same call runs in the exception handler.
    ''' </summary>
    Public Function BematechChecaGrandeTotal(Optional ByVal GrandeTotal As String = "", Optional ByVal MostraErro As Boolean = True) As Boolean
        Dim bSucesso As Boolean = False
        Dim RetornoSerie As String = String.Empty
        frmClear(19)
        Try
            iRet = 0
            iRet = DeclaracoesBematech.Bematech_FI_GrandeTotal(BematechRetornoTexto)
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(MostraErro)
                If ErroLeve Then
                    bSucesso = True
                    Return bSucesso
                Else
                    bSucesso = False
                    Return bSucesso
                End If
            End If

            If GrandeTotal <> "" Then

                ' Reassigning through CDbl normalises the configured total to the culture's number
                ' text before the comparison.
                GrandeTotal = CDbl(GrandeTotal)
                If BematechRetornoTexto <> "" Then
                    ' The printer reports the grand total in cents. For example, "123456" becomes
                    ' 1234.56 before it is compared with the configured value.
                    RetornoSerie = CDbl(BematechRetornoTexto) / 100
                End If

                ' This is a numeric comparison rounded to cents. If the printer returned
                ' nothing, RetornoSerie stays empty and the check fails.
                If RetornoSerie = "" OrElse Round(CDbl(GrandeTotal), 2) <> Round(CDbl(RetornoSerie), 2) Then
                    ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
                    ' The message shows the printer's raw text in cents, not the divided value
                    ' used in the comparison, so 123456 appears next to a configured total of
                    ' 1234.56.
                    MsgBox("O grande total do ECF configurado no sistema (" & Trim(Replace(GrandeTotal, Chr(0), "")) & ") é diferente do grande total retornado pela impressora (" & Replace(Trim(BematechRetornoTexto), Chr(0), "") & ") !", MsgBoxStyle.Exclamation, "ECF")
                    Return bSucesso
                End If
                BematechRetornoTexto = Trim(BematechRetornoTexto)
                bSucesso = True
            Else
                BematechRetornoTexto = Trim(BematechRetornoTexto)
                bSucesso = True
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        BematechChecaGrandeTotal = bSucesso


    End Function

    ''' <summary>
    ''' Reads the printer's cancellation value into BematechRetornoTexto, trimmed; a failed read
    ''' always shows the error.
    ''' </summary>
    Public Function BematechChecaCancelamentos() As Boolean

        Dim bSucesso As Boolean = False
        frmClear(15)

        Try
            iRet = 0
            iRet = Bematech_FI_Cancelamentos(BematechRetornoTexto)

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    bSucesso = True
                    Return bSucesso
                Else
                    bSucesso = False
                    Return bSucesso
                End If
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)
            bSucesso = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        BematechChecaCancelamentos = bSucesso

    End Function

    Public Function BematechChecaXPendenteECF() As Boolean

        Try
            BematechChecaXPendenteECF = True
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Chooses the pending-Z check by model name: MP20, MP25 and RESTAURANTE use
    ''' BematechChecaDataMovimento, while MP2000, MP4000 and MP4200 use
    ''' BematechVerificaReducaoZPendente. Names must match exactly, including case and spacing; any
    ''' other model, or an empty one, returns False. No frmClear call is made here.
    ''' </summary>
    Public Function BematechChecaZPendenteECF(ByVal ModeloECF As String) As Boolean

        Dim bSucesso As Boolean = False

        Try
            Select Case ModeloECF
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH RESTAURANTE"
                    If BematechChecaDataMovimento() = True Then
                        bSucesso = True
                    Else
                        bSucesso = False
                    End If
                Case "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200"
                    If BematechVerificaReducaoZPendente() = True Then
                        bSucesso = True
                    Else
                        bSucesso = False
                    End If
                Case Else
                    bSucesso = False
            End Select

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        BematechChecaZPendenteECF = bSucesso

    End Function

    Public Function BematechChecagemInicialECF() As Boolean

        Try

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Closes the fiscal coupon along one of three paths: the NFCe close when the system runs in
    ''' NFCe mode and olhoNoImposto is not empty, the CV0909 close when ValidaVersaoV7_CV0909 holds,
    ''' or the plain close otherwise. In NFCe mode a final failure looks up the status of the last
    ''' NFCe and returns False.
    ''' </summary>
    Public Function BematechFechaCupomECF(ByVal MesagemPromocionalECF As String, Optional ByVal G_ECF As Boolean = False, Optional ByVal olhoNoImposto As String = "") As Boolean

        Dim bSucesso As Boolean = False
        frmClear(-1)

        Try
            iRet = 0
            Dim linhas As Integer = 0
            Dim guilhotina As Integer = 0
            If ClassesMisterChefNet.Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.NFCe And Not String.IsNullOrEmpty(olhoNoImposto) Then

                iRet = Bematech_FI_TerminaFechamentoCupomNFCe(MesagemPromocionalECF, olhoNoImposto)
            ElseIf ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909() Then


                ' Reads the Configuracoes_Convenio09_Select result; when its first table has no
                ' rows, linhas and guilhotina stay 0.
                Dim Ds As Data.DataSet = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Configuracoes_Convenio09_Select", False, True)

                If Ds.Tables(0).Rows.Count > 0 Then

                    ' Each flag column of the first row becomes 1 when true and 0 otherwise, the
                    ' integer form the CV0909 close takes.
                    linhas = IIf(Util.Booleano.c_boolean(CType(Ds.Tables(0).Rows(0).Item("ImprimeCupomAdicionalFechamento"), String)) = True, 1, 0)
                    guilhotina = IIf(Util.Booleano.c_boolean(CType(Ds.Tables(0).Rows(0).Item("AtivaGuilhotinaFechamentoCupom"), String)) = True, 1, 0)

                End If

                iRet = Bematech_FI_TerminaFechamentoCupomCV0909(MesagemPromocionalECF, linhas, guilhotina)
            Else

                iRet = Bematech_FI_TerminaFechamentoCupom(MesagemPromocionalECF)
            End If

            ' A close that returns 1 still counts as failed when the error read-back yields any
            ' text; other return codes go on to the retries below. The read-back is called here
            ' only after a return of 1, with display on.
            If iRet = 1 Then BematechRetornoErro = BematechRetornoECF(True)
            ' ErroLeve can still turn this into success; the reading is trimmed only on that path.
            If iRet = 1 AndAlso BematechRetornoErro <> "" Then
                If ErroLeve Then
                    BematechRetornoTexto = Trim(BematechRetornoTexto)
                    bSucesso = True
                    Return bSucesso
                Else
                    bSucesso = False
                    Return bSucesso
                End If
            End If

            If iRet <> 1 And G_ECF = True Then
                For i As Integer = 1 To CDbl2(ComCLS.ReadConfig("ECF", "Tentativas", "3",
                                                  "C:\ms\misterchefnet\misterchefnet.ini"))
                    iRet = 0 ' trata erro
                    ' Retries call the CV0909 or plain close, chosen again by the version check,
                    ' with the linhas and guilhotina read earlier.
                    If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909() Then

                        iRet = Bematech_FI_TerminaFechamentoCupomCV0909(MesagemPromocionalECF, linhas, guilhotina)
                    Else

                        iRet = Bematech_FI_TerminaFechamentoCupom(MesagemPromocionalECF)
                    End If

                    If (iRet = 1) Then
                        Exit For
                    End If
                Next
            End If

            If Not iRet = 1 And ClassesMisterChefNet.Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.NFCe Then


                ' Six-space buffer filled by the library with the status code of the last NFCe; if
                ' it comes back blank, BematechRetornoErro keeps whatever it held before.
                Dim statusRetorno As String = Space(6)
                Bematech_FI_StatusUltimaNFCe(statusRetorno)

                If Not String.IsNullOrWhiteSpace(statusRetorno) Then

                    ' Looks the status code up in the local errosefaznfce table; when
                    ' CampoOptional finds a Descricao, ComCLS.Retorno1 replaces
                    ' BematechRetornoErro.
                    Dim sql As String = "SELECT * FROM errosefaznfce WHERE codigo = " & Util.Numero.banco(statusRetorno, False)

                    If ComCLS.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, sql, False, False, "Descricao") Then

                        BematechRetornoErro = ComCLS.Retorno1

                    End If

                End If

                ' NFCe failures return False without consulting ErroLeve, unlike the branch below.
                Return bSucesso

            ElseIf iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    bSucesso = True
                    Return bSucesso
                Else
                    bSucesso = False
                    Return bSucesso
                End If
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)
            bSucesso = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        BematechFechaCupomECF = bSucesso

    End Function

    ''' <summary>
    ''' Closes the linked non-fiscal voucher with a single attempt; MostraErro controls whether a
    ''' failure is shown.
    ''' </summary>
    Public Function BematechFechaCupomVinculadoECF(Optional ByVal MostraErro As Boolean = True) As Boolean

        Dim bSucesso As Boolean = False
        frmClear(-1)

        Try
            iRet = 0
            iRet = Bematech_FI_FechaComprovanteNaoFiscalVinculado()

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(MostraErro)
                If ErroLeve Then
                    bSucesso = True
                    Return bSucesso
                Else
                    bSucesso = False
                    Return bSucesso
                End If
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)
            bSucesso = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        BematechFechaCupomVinculadoECF = bSucesso

    End Function

    Public Function BematechFechaDriverECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function

    Public Function BematechFechaCaixaECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Registers one payment of ValorECF under the type TipoPagamentoECF, retrying when G_ECF is
    ''' True; failures are always shown. ValorECF must be numeric text, or FormatNumber throws and
    ''' the handler logs it.
    ''' </summary>
    Public Function BematechFormaPagamentoECF(ByVal TipoPagamentoECF As String, ByVal ValorECF As String, Optional ByVal G_ECF As Boolean = False) As Boolean

        Dim bSucesso As Boolean = False

        frmClear(-1)
        Try
            iRet = 0

            ' The value is sent with two decimal places using the current culture's decimal
            ' separator and no digit grouping, for example "12.5" becomes "12.50".
            iRet = DeclaracoesBematech.Bematech_FI_EfetuaFormaPagamento(TipoPagamentoECF, FormatNumber(ValorECF, 2, , , TriState.False))
            If iRet <> 1 And G_ECF = True Then
                For i As Integer = 1 To CDbl2(ComCLS.ReadConfig("ECF", "Tentativas", "3", "C:\ms\misterchefnet\misterchefnet.ini"))
                    iRet = 0

                    ' The retry calls the same library function through its qualified name, with
                    ' the same formatted value.
                    iRet = ECF.Bematech.BemaFI32.Bematech_FI_EfetuaFormaPagamento(TipoPagamentoECF, FormatNumber(ValorECF, 2, , , TriState.False))
                    If iRet = 1 Then
                        Exit For
                    End If
                Next
            End If

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    bSucesso = True
                    Return bSucesso
                Else
                    bSucesso = False
                    Return bSucesso
                End If
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)
            bSucesso = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        BematechFormaPagamentoECF = bSucesso

    End Function

    ''' <summary>
    ''' Asks the printer for the open-tables report, passing 1 to the library; failures are always
    ''' shown.
    ''' </summary>
    Public Function BematechResumoMesas() As Boolean

        Dim bSucesso As Boolean = False
        frmClear(-1)
        Try
            iRet = 0
            iRet = Bematech_FIR_RelatorioMesasAbertas(1)
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    bSucesso = True
                    Return bSucesso
                Else
                    bSucesso = False
                    Return bSucesso
                End If
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)
            bSucesso = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        BematechResumoMesas = bSucesso

    End Function

    Public Function BematechImprimeContaECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function

#Region "Declarações PrintSpooler"

#End Region

End Class
