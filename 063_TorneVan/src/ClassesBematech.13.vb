' Wraps Bematech fiscal printer (ECF) library calls in Boolean functions that share class-level
' state. Each query calls frmClear with a size, then calls a Bematech_FI_ routine that writes into
' BematechRetornoTexto or into a local buffer. An iRet of 1 means success, and the trimmed result
' is left in BematechRetornoTexto for the caller to read. On failure, BematechRetornoECF fills
' BematechRetornoErro and ErroLeve decides whether the function still reports True. Other
' functions total the last Z reduction's fields, pull CRO, CRZ and the grand total for one
' reduction from an MFD text export, and convert text to numbers, booleans, dates and firmware
' strings; exceptions are logged through ComCLS.cErro rather than rethrown.
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports Util
Imports ECF.Bematech.BemaFI32
Imports ClassesSelleRioNet.Print.Text
Imports ClassesSelleRioNet.Configuracoes
Imports System.IO

Partial Public Class ClassesBematech
    'Declaração dos Retornos (Nº de Bytes)

    Public Function BematechValorBrutoECFCV0909(ByVal strDadosUltimaReducao As String, ByVal TemVB As Boolean, Optional ByRef retValorLiquido As String = "") As String
        ' The reduction record is comma-separated. Its eighth field, strDados(7), becomes this
        ' function's result, while the regex below scans the same record for tax-code groups.
        Dim strDadosUltimaReducaoVB As String
        strDadosUltimaReducaoVB = strDadosUltimaReducao
        Dim strDados As String()
        strDados = strDadosUltimaReducaoVB.Split(",")
        ' Each match is a tax code, then a comma, four digits, a comma and a run of digits. The
        ' tax code is an optional F, N or I, then one of T, S, F, I, N, then an optional digit.
        ' For example "I1,1800,1500" gives tributo "I1" and basecalculo "1500".
        Dim Regex As New Text.RegularExpressions.Regex("(?<tributo>[FNI]?[TSFIN]\d?),(?<aliquota>\d{4}),(?<basecalculo>\d+)")
        Dim myMatches As Text.RegularExpressions.MatchCollection
        myMatches = Regex.Matches(strDadosUltimaReducao)
        ' Requires at least eight comma-separated fields. With fewer, indexing throws, and because
        ' this function has no Try the exception reaches the caller.
        Dim vBrutoDNF As Decimal = CDbl2(ComCLS.VirgulaColoca(strDados(7)))
        Dim vBrutoDF As Decimal = 0
        Dim Match As Text.RegularExpressions.Match
        Dim strTributo As String
        For Each Match In myMatches
            strTributo = Match.Groups("tributo").Value
            ' Only the exact codes T, I1, F1 and N1 add to vBrutoDF. Codes such as T2, S1 or I2
            ' fall to Case Else and are skipped.
            Select Case strTributo
                Case "T"
                    ' PadLeft makes the digit run at least four characters long before
                    ' VirgulaColoca, so "5" becomes "0005"; longer runs are untouched.
                    vBrutoDF += CDbl2(ComCLS.VirgulaColoca(Match.Groups("basecalculo").Value.PadLeft(4, "0")))
                Case "I1"
                    vBrutoDF += CDbl2(ComCLS.VirgulaColoca(Match.Groups("basecalculo").Value.PadLeft(4, "0")))
                Case "F1"
                    vBrutoDF += CDbl2(ComCLS.VirgulaColoca(Match.Groups("basecalculo").Value.PadLeft(4, "0")))
                Case "N1"
                    vBrutoDF += CDbl2(ComCLS.VirgulaColoca(Match.Groups("basecalculo").Value.PadLeft(4, "0")))
                Case Else
                    Continue For
            End Select
        Next
        ' The ByRef output receives the sum of the matched bases, and the function result is the
        ' eighth-field value. Both are rendered with Decimal.ToString, so the current culture's
        ' decimal separator applies.
        retValorLiquido = vBrutoDF.ToString
        BematechValorBrutoECFCV0909 = vBrutoDNF.ToString
    End Function

    ''' <summary>
    ''' Totals the last reduction's fields by fixed character positions instead of parsing. The
    ''' liquid total comes from selected partial-totalizer slots. When TemVB is False, a gross total
    ''' comes from all 22 slots plus four more fields. An empty record is first read from the
    ''' printer.
    ''' </summary>
    Public Function BematechValorBrutoECF(ByVal strDadosUltimaReducao As String, ByVal TemVB As Boolean, Optional ByRef retValorLiquido As String = "") As String
        Try
            Dim X As Integer

            Dim vBrutoDF As String
            Dim vLiquido As String

            Dim inicio As Integer


            'Verifica se os dados da ultima redução já foram lidos

            If Trim(strDadosUltimaReducao) = "" Then
                ' The record is passed to the library as a string pre-filled with 1278 spaces.
                ' Because the parameter is ByVal, data read here is not handed back to the caller.
                strDadosUltimaReducao = Space(1278)
                iRet = 0

                iRet = Bematech_FI_DadosUltimaReducaoMFD(strDadosUltimaReducao)

                'Retorno erro
                If iRet <> 1 Then
                    MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.Critical, "ECF")
                    ' Leaving here returns Nothing and leaves retValorLiquido unchanged.
                    Exit Function
                End If
            End If

            inicio = 1

            'Percorre os totalizadores parciais
            For X = 1 To 22
                ' OrElse matters here. Slots 17 to 22 are always added to vLiquido and never index
                ' ComCLS.Aliquota. Slots 1 to 16 count only when that aliquota's Tipo is "T".
                If X > 16 OrElse ComCLS.Aliquota(X).Tipo = "T" Then
                    ' Commas are removed from the 314-character block first. The result is then
                    ' read as consecutive 14-character fields: slot 1 starts at 1, slot 2 at 15,
                    ' slot 22 at 295.
                    vLiquido = CDbl2(vLiquido) + CDbl2(ComCLS.VirgulaColoca(Mid(Replace(Mid(strDadosUltimaReducao, 335, 314), ",", ""), inicio, 14)))
                End If
                ' On the first pass vLiquido and vBrutoDF are Nothing, which CDbl2 turns into 0.
                ' Each running sum is stored back as a String and parsed again on the next pass.
                If Not TemVB Then
                    vBrutoDF = CDbl2(vBrutoDF) + CDbl2(ComCLS.VirgulaColoca(Mid(Replace(Mid(strDadosUltimaReducao, 335, 314), ",", ""), inicio, 14)))
                End If
                ' Advances one 14-character field per slot; after 22 slots inicio reaches 309.
                inicio = inicio + 14
            Next

            ' When TemVB is True, vBrutoDF is never assigned, so the function returns Nothing and
            ' only retValorLiquido carries a value.
            If Not TemVB Then
                ' These four fields are read from the raw record with commas left in. They are
                ' added only to the gross total, never to retValorLiquido.
                vBrutoDF = CDbl2(vBrutoDF) +
                         CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 650, 14))) +
                         CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 665, 14))) +
                         CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 710, 14))) +
                         CDbl2(ComCLS.VirgulaColoca(Mid(strDadosUltimaReducao, 725, 14)))
            End If

            retValorLiquido = vLiquido
            BematechValorBrutoECF = vBrutoDF


        Catch ex As Exception
            ' The record is written to the log, and the function then returns its default Nothing.
            ComCLS.cErro.GravaLogErro(ex, Me, "RetornoUltimaZ: " & strDadosUltimaReducao, False)

        End Try
    End Function

    ''' <summary>
    ''' Fills ClassesFiscais.CRO_ESP, CRZ_ESP and GT_ESP for a single reduction, passing COO_Z as
    ''' both start and end of the range. An existing Download.mfd is reused; otherwise the memory is
    ''' downloaded first. Returns True once the text export has been scanned, even if some labels
    ''' were not found.
    ''' </summary>
    Public Function BematechRetornaZEspecifica(COO_Z As String) As Boolean
        BematechRetornaZEspecifica = False
        Call frmClear(-1)
        Call ComCLS.ZeraRetornos10()

        Try
            Dim strMensagem As String = ""
            Dim sLinha As String
            Dim DONWLOAD_MFD As Boolean = False
            ' Reusing the existing binary file skips the device download. If that file yields no
            ' grand total, the check after the scan sends control to LbDownload for a fresh
            ' download.
            If System.IO.File.Exists("C:\Bematech\Download.mfd") Then
                'Deletar arquivo.txt se existir
                If System.IO.File.Exists("C:\Bematech\Download.txt") Then
                    ' Removing the old export means the existence check on the download path
                    ' reflects only this run's output.
                    System.IO.File.Delete("C:\Bematech\Download.txt")
                End If
                iRet = 0
                iRet = Bematech_FI_FormatoDadosMFD("C:\Bematech\Download.mfd", "C:\Bematech\Download.txt", 0, 2, COO_Z, COO_Z, 1)
            Else
LbDownload:
                ' Set before downloading so the grand-total check after the scan jumps back here
                ' at most once.
                DONWLOAD_MFD = True

                'Cria o arquivo MFD
                'Attach a MFD file
                Dim strTamanhoDados As String = Space(5)
                Dim arzNumeroSubstituicoesProprietario As Int32 = 0
                iRet = 0
                ' The value written into the five-character buffer is passed, trimmed, as the last
                ' argument of the download call.
                iRet = Bematech_FI_NumeroSubstituicoesProprietario(strTamanhoDados)

                'Deletar arquivo.txt se existir

                'Delete a file.txt if exists
                If System.IO.File.Exists("C:\Bematech\Download.txt") Then
                    System.IO.File.Delete("C:\Bematech\Download.txt")
                End If

                'Gera o arquivo TXT

                'Generates the TXT file
                iRet = 0
                iRet = Bematech_FI_DownloadMFD("C:\Bematech\Download.mfd", 2, COO_Z, COO_Z, Trim(strTamanhoDados))

                'Os parametros(a partir da esquerda) são: 'Path do arquivo binário (entrada), Tipo de Download, Reducao Inicial, Reducao final


                'The parameters(a partir of the left) are:

                'Binary Path of file (entrance), Kind of Download, Initial Reduction,

                'End Reduction


                If System.IO.File.Exists("C:\Bematech\Download.mfd") Then
                    iRet = 0
                    ' The export is converted only when the download produced the binary file;
                    ' otherwise the text-file check below returns False.
                    iRet = Bematech_FI_FormatoDadosMFD("C:\Bematech\Download.mfd", "C:\Bematech\Download.txt", 0, 2, COO_Z, COO_Z, 1)
                End If

                ' If no text file was produced, the method returns False and the
                ' ClassesFiscais values are left as they were.
                If System.IO.File.Exists("C:\Bematech\Download.txt") = False Then
                    BematechRetornaZEspecifica = False
                    Exit Function
                End If

            End If

            Dim Texto As String = ""

            Texto = Util.File.le("C:\Bematech\Download.txt", True)

            Dim SW = New StringReader(Texto)

            sLinha = SW.ReadLine

            Dim CRO As Boolean = False
            Dim CRZ As Boolean = False
            Dim GT As Boolean = False


            Do While Not sLinha Is Nothing
                ' Labels are matched case-insensitively in the leading characters of each line.
                ' The value is the rest of the line after the label plus one separator character.
                ' For this 32-character label, the value starts at character 34; for "TOTALIZADOR
                ' GERAL" (17 characters), it starts at 19.
                If InStr(UCase(Mid(sLinha, 1, 32)), "CONTADOR DE REINÍCIO DE OPERAÇÃO") > 0 Then
                    ClassesFiscais.CRO_ESP = Mid(sLinha, 34, sLinha.Length - 33).Trim()
                    CRO = True
                End If
                If InStr(UCase(Mid(sLinha, 1, 22)), "CONTADOR DE REDUÇÕES Z") > 0 Then
                    ClassesFiscais.CRZ_ESP = Mid(sLinha, 24, sLinha.Length - 23).Trim()
                    CRZ = True
                End If
                If InStr(UCase(Mid(sLinha, 1, 17)), "TOTALIZADOR GERAL") > 0 Then
                    ClassesFiscais.GT_ESP = Mid(sLinha, 19, sLinha.Length - 18).Trim()
                    GT = True
                End If
                ' Scanning stops at the first line where all three labels have been seen. Until
                ' then, a label that appears again overwrites its earlier value.
                If CRO And CRZ And GT Then Exit Do

                sLinha = SW.ReadLine
            Loop

            If Not SW Is Nothing Then
                SW.Close()
            End If

            ' A blank grand total from a reused file triggers one fresh download. After a download
            ' DONWLOAD_MFD is True, so a blank total still ends with True.
            If ClassesFiscais.GT_ESP.Trim() = "" And DONWLOAD_MFD = False Then GoTo LbDownload


            BematechRetornaZEspecifica = True
        Catch ex As Exception
            ' Any exception, including file access errors, leaves the result at its initial False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Inserts separators into fixed-position digit strings. An 8-character date AABBCCCC becomes
    ''' AA/BB/CCCC, and a 6-character time HHMMSS appends a space and HH:MM:SS. Shorter inputs give
    ''' shorter pieces, since Mid returns only what is available.
    ''' </summary>
    Public Function ConverteTempo(arzData As String, Optional arzHora As String = "") As String

        Try
            If Trim(arzHora) = "" Then
                'Se não tiver o HORA à converter e sim só a DATA

                'If do not have HOUR convert and yes only the DATE

                ConverteTempo = Mid(arzData, 1, 2) & "/" & Mid(arzData, 3, 2) & "/" & Mid(arzData, 5, 4)
            Else
                'Se tiver o DATA e o HORA à converter

                'If it has the date and the hour to convert

                ConverteTempo = Mid(arzData, 1, 2) & "/" & Mid(arzData, 3, 2) & "/" & Mid(arzData, 5, 4) & Space(1) & Mid(arzHora, 1, 2) & ":" & Mid(arzHora, 3, 2) & ":" & Mid(arzHora, 5, 2)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Returns Campo2 when Campo is blank, zero or unparseable, because CDbl2 yields 0 for blank
    ''' text and, after logging, for text CDbl rejects. So "0" or "abc" give Campo2, and "12" gives
    ''' Campo.
    ''' </summary>
    Public Function CampoIsZero(Campo As String, Campo2 As String) As String
        Try
            If CDbl2(Trim(Campo)) = 0 Then
                CampoIsZero = Campo2
            Else
                CampoIsZero = Campo
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Empty and whitespace-only Campo select Campo2. VB's Trim turns Nothing into "", so Nothing
    ''' selects Campo2 too.
    ''' </summary>
    Public Function CampoIsNull(Campo As String, Campo2 As String) As String
        Try
            If Trim(Campo) = "" Then
                CampoIsNull = Campo2
            Else
                CampoIsNull = Campo
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' A value that is 4 characters after trimming, such as ABCD, becomes AB.CD. Any other length
    ''' takes characters 1-2, 3-4 and the last two, so ABCDEFG becomes AB.CD.FG.
    ''' </summary>
    Public Function ConverteFimware(arzFirmware As String) As String
        Try
            If Len(Trim(arzFirmware)) = 4 Then
                'Exemplos: VERSAO = 0141,MFD = NAO HABILITADO

                'Examples: version = 0141, MFD = NOT ABLE
                ConverteFimware = Left(arzFirmware, 2) & "." & Mid(arzFirmware, 3, 2)
            Else
                'Exemplo: VERSAO = FB01.05, MFD = HABILITADO
                'Example: version = FB01.05, MFD = ENABLED


                ConverteFimware = Left(arzFirmware, 2) & "." & Mid(arzFirmware, 3, 2) & "." & Right(arzFirmware, 2)

            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the current COO into BematechRetornoTexto. With G_ECF True, a failed first read is
    ''' retried up to the Tentativas count from the ini file ("3" is passed as the default) and
    ''' stops at the first success.
    ''' </summary>
    Public Function BematechChecaCOOECF(Optional G_ECF As Boolean = False, Optional MostraErro As Boolean = True) As Boolean
        BematechChecaCOOECF = False

        Call frmClear(7)
        Try
            Dim iRetCont As Integer
            iRet = 0

            ' Under the CV0909 setting, the output buffer is reset to nine spaces before the call;
            ' otherwise the call writes into whatever BematechRetornoTexto currently holds.
            If ClassesSelleRioNet.Configuracoes.Config.ValidaVersaoV7_CV0909 Then
                BematechRetornoTexto = Space(9)
                iRet = Bematech_FI_NumeroCupom(BematechRetornoTexto)
            Else
                iRet = Bematech_FI_NumeroCupom(BematechRetornoTexto)
            End If


            If iRet <> 1 And G_ECF = True Then

                For iRetCont = 1 To CDbl2(ComCLS.ReadConfig("ECF", "Tentativas", "3", "C:\ms\sellerionet\sellerionet.ini"))

                    iRet = 0
                    iRet = Bematech_FI_NumeroCupom(BematechRetornoTexto)

                    If iRet = 1 Then
                        Exit For
                    End If

                Next

            End If

            'Retorno erro
            If iRet <> 1 Then

                ' ErroLeve is read after BematechRetornoECF. When it is True, the function reports
                ' success even though the call failed, and BematechRetornoTexto is not trimmed.
                BematechRetornoErro = BematechRetornoECF(MostraErro)

                If ErroLeve = True Then
                    BematechChecaCOOECF = True
                Else
                    BematechChecaCOOECF = False
                End If
                Exit Function
            Else
                BematechRetornoTexto = Trim(BematechRetornoTexto)

                BematechChecaCOOECF = True
                Exit Function
            End If
        Catch ex As Exception
            ' On an exception KeyBloqueado(False) is called before logging, and the function
            ' returns False.
            ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Exit Function
    End Function

    ''' <summary>
    ''' Follows the same flow as BematechChecaCOOECF but reads the fiscal coupon counter. It always
    ''' writes into the current BematechRetornoTexto, and G_ECF must be supplied.
    ''' </summary>
    Public Function BematechChecaCCFECF(G_ECF As Boolean, Optional MostraErro As Boolean = True) As Boolean
        BematechChecaCCFECF = False
        Call frmClear(7)
        Try
            Dim iRetCont As Integer
            iRet = 0

            iRet = Bematech_FI_ContadorCupomFiscalMFD(BematechRetornoTexto)

            If iRet <> 1 And G_ECF = True Then

                For iRetCont = 1 To CDbl2(ComCLS.ReadConfig("ECF", "Tentativas", "3", "C:\ms\sellerionet\sellerionet.ini"))

                    iRet = 0
                    iRet = Bematech_FI_ContadorCupomFiscalMFD(BematechRetornoTexto)

                    If iRet = 1 Then
                        Exit For
                    End If

                Next

            End If

            'Retorno erro
            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF(MostraErro)

                If ErroLeve = True Then
                    BematechChecaCCFECF = True
                Else
                    BematechChecaCCFECF = False
                End If
                Exit Function
            Else
                BematechRetornoTexto = Trim(BematechRetornoTexto)

                BematechChecaCCFECF = True
                Exit Function
            End If
        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Exit Function
    End Function

    ''' <summary>
    ''' The CV0909 setting changes both the size given to frmClear (9 instead of 7) and which
    ''' library routine is called. There is no retry loop here.
    ''' </summary>
    Public Function BematechNumeroOperacoesNaoFiscalECF(Optional MostraErro As Boolean = True) As Boolean
        Dim Numero As Int32 = 7
        Dim V9 As Boolean = False
        If (ClassesSelleRioNet.Configuracoes.Config.ValidaVersaoV7_CV0909) Then
            Numero = 9
            V9 = True
        End If
        BematechNumeroOperacoesNaoFiscalECF = False
        Call frmClear(Numero)
        Try
            iRet = 0
            If V9 Then
                iRet = Bematech_FI_NumeroOperacoesNaoFiscaisCV0909(BematechRetornoTexto)
            Else
                iRet = Bematech_FI_NumeroOperacoesNaoFiscais(BematechRetornoTexto)
            End If

            'Retorno erro
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(MostraErro)

                If ErroLeve = True Then
                    BematechNumeroOperacoesNaoFiscalECF = True
                Else
                    BematechNumeroOperacoesNaoFiscalECF = False
                End If

                Exit Function
            Else
                BematechRetornoTexto = Trim(BematechRetornoTexto)

                BematechNumeroOperacoesNaoFiscalECF = True
                Exit Function
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the credit/debit receipt counter with error display always requested, using the same
    ''' ErroLeve mapping as the other counter reads.
    ''' </summary>
    Public Function BematechNumeroCreditoDebitoECF() As Boolean
        BematechNumeroCreditoDebitoECF = False
        Call frmClear(5)

        Try
            iRet = 0
            iRet = Bematech_FI_ContadorComprovantesCreditoMFD(BematechRetornoTexto)
            'Retorno erro
            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF(True)

                If ErroLeve = True Then
                    BematechNumeroCreditoDebitoECF = True
                Else
                    BematechNumeroCreditoDebitoECF = False
                End If


                Exit Function
            Else
                BematechRetornoTexto = Trim(BematechRetornoTexto)

                BematechNumeroCreditoDebitoECF = True
                Exit Function
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the management-report counter after frmClear(7), with error display always requested.
    ''' </summary>
    Public Function BematechNumeroRelatorioGerencialECF() As Boolean
        BematechNumeroRelatorioGerencialECF = False
        Call frmClear(7)

        Try
            iRet = 0
            iRet = Bematech_FI_ContadorRelatoriosGerenciaisMFD(BematechRetornoTexto)

            'Retorno erro
            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF(True)

                If ErroLeve = True Then
                    BematechNumeroRelatorioGerencialECF = True
                Else
                    BematechNumeroRelatorioGerencialECF = False
                End If

                Exit Function
            Else
                BematechRetornoTexto = Trim(BematechRetornoTexto)

                BematechNumeroRelatorioGerencialECF = True
                Exit Function
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Uses a 15-space buffer. On success the trimmed subtotal is passed through VirgulaColoca, so
    ''' BematechRetornoTexto holds that function's output rather than the raw digits.
    ''' </summary>
    Public Function BematechCupomSubtotal() As Boolean
        BematechCupomSubtotal = False
        Call frmClear(-1)

        Try
            'Pega o NUMERO ÚLTIMO SUBTOTAIS DO CUPOM DO ECF

            'Make the last SUBTOTAIS of the COUPON of the ECF
            BematechRetornoTexto = Space(15)
            iRet = 0
            iRet = Bematech_FI_SubTotal(BematechRetornoTexto)
            'Retorno erro
            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF(True)

                If ErroLeve = True Then
                    BematechCupomSubtotal = True
                Else
                    BematechCupomSubtotal = False
                End If
                Exit Function
            Else
                BematechRetornoTexto = ComCLS.VirgulaColoca(Trim(BematechRetornoTexto))

                BematechCupomSubtotal = True
                Exit Function
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Writes into the shared buffer after frmClear(5). As with the COO check, an exception also
    ''' calls KeyBloqueado(False).
    ''' </summary>
    Public Function BematechUltimoItemVendido() As Boolean
        BematechUltimoItemVendido = False

        Call frmClear(5)
        Try
            iRet = 0

            iRet = Bematech_FI_UltimoItemVendido(BematechRetornoTexto)

            'Retorno erro
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)

                If ErroLeve = True Then
                    BematechUltimoItemVendido = True
                Else
                    BematechUltimoItemVendido = False
                End If

                Exit Function
            Else
                BematechRetornoTexto = Trim(BematechRetornoTexto)

                BematechUltimoItemVendido = True
                Exit Function
            End If
        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Exit Function
    End Function

    ''' <summary>
    ''' The series is read into a local 4-character buffer and copied, trimmed, into
    ''' BematechRetornoTexto only on success. An exception returns False and is logged.
    ''' </summary>
    Public Function BematechRetornaNumeroSerieNFCe() As Boolean
        BematechRetornaNumeroSerieNFCe = False
        Call frmClear(4)
        Try
            Dim NumeroSerie As String = Space(4)

            iRet = 0
            iRet = Bematech_FI_NumeroSerieNFCe(NumeroSerie)

            'Retorno erro
            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF(True)

                ' A failure with ErroLeve still returns True, but BematechRetornoTexto is left as
                ' it was before the call, because the local buffer is copied only on success.
                If ErroLeve = True Then
                    BematechRetornaNumeroSerieNFCe = True
                Else
                    BematechRetornaNumeroSerieNFCe = False
                End If

                Exit Function
            Else
                BematechRetornoTexto = Trim(NumeroSerie)

                BematechRetornaNumeroSerieNFCe = True
                Exit Function
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Fills a local 54-space buffer with the access key for the given COO, passing the literal "0"
    ''' as the first argument. Only on success is the trimmed key copied to BematechRetornoTexto.
    ''' </summary>
    Public Function RetornaChaveAcessoNFCe(COO As String) As Boolean
        RetornaChaveAcessoNFCe = False
        Call frmClear(4)
        Try
            Dim ChaveAcesso As String = Space(54)

            iRet = 0
            iRet = Bematech_FI_ChaveAcessoNFCe("0", COO, ChaveAcesso)

            'Retorno erro
            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF(True)

                If ErroLeve = True Then
                    RetornaChaveAcessoNFCe = True
                Else
                    RetornaChaveAcessoNFCe = False
                End If

                Exit Function
            Else
                BematechRetornoTexto = Trim(ChaveAcesso)

                RetornaChaveAcessoNFCe = True
                Exit Function
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' The counter is read into a local 54-space buffer named NumeroSerie and copied, trimmed, to
    ''' BematechRetornoTexto only on success.
    ''' </summary>
    Public Function BematechRetornaContadorCupomFiscal() As Boolean
        BematechRetornaContadorCupomFiscal = False
        Call frmClear(4)
        Try
            Dim NumeroSerie As String = Space(54)

            iRet = 0
            iRet = Bematech_FI_ContadorCupomFiscal(NumeroSerie)

            'Retorno erro
            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF(True)

                If ErroLeve = True Then
                    BematechRetornaContadorCupomFiscal = True
                Else
                    BematechRetornaContadorCupomFiscal = False
                End If

                Exit Function
            Else
                BematechRetornoTexto = Trim(NumeroSerie)

                BematechRetornaContadorCupomFiscal = True
                Exit Function
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Sends the CCF value with the literal "3". Nothing is read back, so success simply returns
    ''' True and BematechRetornoTexto is not written.
    ''' </summary>
    Public Function BematechProgramaContadorNFCe(CCF As String) As Boolean
        BematechProgramaContadorNFCe = False
        Call frmClear(4)
        Try
            iRet = 0
            iRet = Bematech_FI_ProgramaContadorNFCe("3", CCF)

            'Retorno erro
            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF(True)

                If ErroLeve = True Then
                    BematechProgramaContadorNFCe = True
                Else
                    BematechProgramaContadorNFCe = False
                End If

                Exit Function
            Else
                BematechProgramaContadorNFCe = True
                Exit Function
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' In VB, Texto = Nothing is also True for an empty string, so Nothing, empty and whitespace
    ''' all give 0. CDbl follows the current culture; text it rejects is logged and the function
    ''' returns its default 0.
    ''' </summary>
    Public Function CDbl2(Texto As String) As Double
        Try
            If Texto = Nothing Then
                CDbl2 = 0
                Exit Function
            End If
            If Texto.Trim() = "" Then
                CDbl2 = 0
            Else
                CDbl2 = CDbl(Texto)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Nothing, empty and whitespace give False; otherwise CBool decides, accepting "True", "False"
    ''' and numeric text, where non-zero is True. Rejected text is logged and gives False.
    ''' </summary>
    Public Function CBool2(Texto As String) As Boolean
        Try
            If Texto = Nothing Then
                CBool2 = False
                Exit Function
            End If
            If Texto.Trim() = "" Then
                CBool2 = False
            Else
                CBool2 = CBool(Texto)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' The library's answer left in ValidaZAut is returned as text in BematechRetornoTexto. Unlike
    ''' the counter reads, any failure returns False whatever ErroLeve says.
    ''' </summary>
    Public Function BematechValidaZAutomatica() As Boolean
        BematechValidaZAutomatica = False

        Call frmClear(-1)

        Dim ValidaZAut As Int32 = 0
        Try
            iRet = 0
            iRet = Bematech_FI_VerificaReducaoZAutomatica(ValidaZAut)

            'Retorno erro
            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve = True Then
                    BematechValidaZAutomatica = False
                Else
                    BematechValidaZAutomatica = False
                End If
                Exit Function
            Else

                BematechRetornoTexto = CStr(ValidaZAut)
                BematechValidaZAutomatica = True
                Exit Function
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' A failure with ErroLeve set falls through and returns True, and any other failure returns
    ''' False. A successful call returns True.
    ''' </summary>
    Public Function BematechRetornoEstendidoHabilitaECF(iFlag As String) As Boolean
        BematechRetornoEstendidoHabilitaECF = False

        Call frmClear(-1)


        '(Parâmetros à esquerda) iFlag – Habilitação/Desabilitação da mensagem:
        '                        0 ou 1 → Desabilita retorno estendido.
        '                                 2 → Habilita retorno estendido para Autenticação, Reprodução de
        '                                 Comprovantes e Cancelamento de CDC/Relatorios gerenciais.


        Try
            iRet = 0
            iRet = Bematech_FI_HabilitaDesabilitaRetornoEstendidoMFD(iFlag)

            'Retorno erro
            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF(True)

                If ErroLeve Then
                Else
                    BematechRetornoEstendidoHabilitaECF = False
                    Exit Function
                End If
            End If
            BematechRetornoEstendidoHabilitaECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function
End Class
