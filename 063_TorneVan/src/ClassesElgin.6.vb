' Runs fiscal printer (ECF) operations through the Elgin_ routines: fiscal memory readings by date
' or by reduction, X and Z readings, RFD and MFD downloads, gross sales, coupon totalling, the
' movement date check and the report counters. Each method clears the shared return state with
' RetornoLimpo, calls the routine, and treats any iRET other than 1 as a failure. On failure,
' ElginRetornoECF fills ElginRetornoErro, and the method returns ErroLeve, so a light error still
' reports True. Serial readings write a text file, run ComSEG.PAFGeraEAD on it, then copy and
' rename it as EMFD<series>_<yyyyMMdd>_<HHmmss>.txt under C:\Ms\MisterChefNet\. An exception is
' shown in a message box, and the function keeps whatever result it had already assigned.
Option Strict Off
Imports System.Text
Imports System.Threading
Imports Util
Imports System.ServiceProcess
Imports ECF.Bematech
Imports ClassesMisterChefNet.Configuracoes
Partial Public Class ClassesElgin

#Region "ECF"
    
    ''' <summary>
    ''' Reads fiscal memory between two dates. Simples selects reading type "s", otherwise "c". In
    ''' the non-serial path only the routine's status matters. In the serial path the routine's
    ''' output file C:\Impressao.txt is processed when it exists, and a missing file still counts as
    ''' success.
    ''' </summary>
    Public Function ElginLeituraMemoriaDataECF(ByVal Data1ECF As String, ByVal Data2ECF As String, ByVal SerialECF As Boolean, ByVal Simples As Boolean) As Boolean
        ElginLeituraMemoriaDataECF = False
        RetornoLimpo(-1)
        Try
            Dim TipoLeitura As String
            Dim NomeArquivo As String
            Dim NomeArquivoDestino As String
            Dim RetornoEAD As String
            TipoLeitura = "c"
            NomeArquivo = "Impressao.txt"

            If Simples Then
                TipoLeitura = "s"
            Else
                TipoLeitura = "c"
            End If

            ' Removes any earlier output so that the existence check after the serial call only
            ' sees a file produced by this run.
            If System.IO.File.Exists("C:\" & NomeArquivo) Then System.IO.File.Delete("C:\" & NomeArquivo)

            If SerialECF = False Then
                iRET = 0
                iRET = Elgin_LeituraMemoriaFiscalData(Data1ECF, Data2ECF, TipoLeitura)
            Else
                iRET = 0
                iRET = Elgin_LeituraMemoriaFiscalSerialData(Data1ECF, Data2ECF, TipoLeitura)
            End If

            ' ElginRetornoECF(True, True) records the error text, and the result follows ErroLeve
            ' rather than the failure itself.
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            Else
                If SerialECF = False Then
                    Return True
                Else
                    If Not System.IO.File.Exists("C:\" & NomeArquivo) Then
                        Return True
                    Else
                        ' Text returned by PAFGeraEAD is only displayed and does not stop the
                        ' copy. The result is set to True before the file handling, so an
                        ' exception in CopyPath or Move still leaves the function returning True
                        ' after the catch shows the message.
                        RetornoEAD = ComSEG.PAFGeraEAD("C:\" & NomeArquivo)
                        If RetornoEAD <> "" Then
                            MsgBox(RetornoEAD)
                        End If

                        ElginLeituraMemoriaDataECF = True

                        Call ComCLS.CopyPath("C:\" & NomeArquivo, "C:\Ms\MisterChefNet\")
                        ' The destination name has one-second resolution. A second run in the same
                        ' second finds the target already present, and File.Move then throws into
                        ' the catch with the result already True.
                        NomeArquivoDestino = "C:\Ms\MisterChefNet\EMFD" & Config.ConfigSerieECF & "_" & Date.Now.ToString("yyyyMMdd") & "_" & Date.Now.ToString("HHmmss") & ".txt"
                        System.IO.File.Move("C:\Ms\MisterChefNet\" & NomeArquivo, NomeArquivoDestino)

                        MsgBox("O arquivo (" & NomeArquivoDestino & ") foi gerado !", vbInformation + vbSystemModal, Config.paf_nome)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same flow as the date reading, but bounded by two reduction numbers. Here the old
    ''' C:\Impressao.txt is deleted only in the serial branch, because only that branch checks for
    ''' the file afterwards.
    ''' </summary>
    Public Function ElginLeituraMemoriaReducaoECF(ByVal Reducao1ECF As String, ByVal Reducao2ECF As String, ByVal SerialECF As Boolean, ByVal Simples As Boolean) As Boolean
        ElginLeituraMemoriaReducaoECF = False
        RetornoLimpo(-1)
        Try
            Dim TipoLeitura As String
            Dim NomeArquivo As String
            Dim NomeArquivoDestino As String
            Dim RetornoEAD As String
            TipoLeitura = "c"
            NomeArquivo = "Impressao.txt"

            If Simples Then
                TipoLeitura = "s"
            Else
                TipoLeitura = "c"
            End If

            If SerialECF = False Then
                iRET = 0
                iRET = Elgin_LeituraMemoriaFiscalReducao(Reducao1ECF, Reducao2ECF, TipoLeitura)
            Else
                If System.IO.File.Exists("C:\" & NomeArquivo) Then System.IO.File.Delete("C:\" & NomeArquivo)
                iRET = 0
                iRET = Elgin_LeituraMemoriaFiscalSerialReducao(Reducao1ECF, Reducao2ECF, TipoLeitura)
            End If

            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                ' The test is written the other way round from the sibling methods, but the
                ' outcome is the same: True exactly when ErroLeve is set.
                If ErroLeve = False Then
                    Return False
                Else
                    Return True
                End If
            Else
                If SerialECF = False Then
                    Return True
                Else
                    If Not System.IO.File.Exists("C:\" & NomeArquivo) Then
                        Return True
                    Else
                        RetornoEAD = ComSEG.PAFGeraEAD("C:\" & NomeArquivo)
                        If RetornoEAD <> "" Then
                            MsgBox(RetornoEAD)
                        End If

                        ElginLeituraMemoriaReducaoECF = True

                        Call ComCLS.CopyPath("C:\" & NomeArquivo, "C:\Ms\MisterChefNet\")
                        NomeArquivoDestino = "C:\Ms\MisterChefNet\EMFD" & Config.ConfigSerieECF & "_" & Date.Now.ToString("yyyyMMdd") & "_" & Date.Now.ToString("HHmmss") & ".txt"
                        System.IO.File.Move("C:\Ms\MisterChefNet\" & NomeArquivo, NomeArquivoDestino)

                        MsgBox("O arquivo (" & NomeArquivoDestino & ") foi gerado !", vbInformation + vbSystemModal, Config.paf_nome)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Issues an X reading. On success it trims the shared ElginRetornoTexto, which this method
    ''' does not otherwise write.
    ''' </summary>
    Public Function ElginLeituraXECF() As Boolean
        ElginLeituraXECF = False
        RetornoLimpo(-1)

        Try
            iRET = 0
            iRET = Elgin_LeituraX()

            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            Else
                ' Trimming leaves the shared text without the padding that fixed-width buffers
                ' carry.
                ElginRetornoTexto = Trim(ElginRetornoTexto)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ElginMapaResumoECF() As Boolean
        Try
            RetornoLimpo(-1)
            
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Performs a Z reduction and its follow-up work. For state "SE" it first reads the last
    ''' reduction's data to capture a starting COO. It then issues the Z and records it through
    ''' ElginRetornaUltimaZ, which supplies CRZ and the new reduction number through ComCLS.Retorno1
    ''' and Retorno3. Optionally it generates the PafEcf file, and for "SE" it downloads the MFD
    ''' range by COO. Every Exit Function path returns the False set at the start.
    ''' </summary>
    Public Function ElginReducaoZECF(ByVal NumeroCaixa As String, ByVal NumeroLoja As String, ByVal StringConnR As String, ByVal StringConnL As String, ByVal SerieECF As String, ByVal NumeroECF As String, ByVal comTempECF As Boolean, ByVal ModeloECF As String, ByVal UF As String, Optional ModoBackGround As Boolean = False) As Boolean
        ElginReducaoZECF = False
        RetornoLimpo(-1)

        ' vbEmpty is 0, so both counters start at zero and stay so outside the "SE" flow.
        Dim nCOOITaxa1 As Integer = vbEmpty
        Dim nNumReducao2 As Integer = vbEmpty

        Dim RetornoNumeroReducoes As String = Space(1279)
        Dim DadosUltimaReducao() As String

        Try

            If ClassesMisterChefNet.Configuracoes.Config.ConfigEstado.ToUpper = "SE" Then
                iRET = 0
                ' A 1279-character buffer is passed because the routine writes its comma-separated
                ' answer into preallocated space.
                Dim RetornoDadosUltimaReducaoMFD As String = Space(1279)
                iRET = Elgin_DadosUltimaReducaoMFD(RetornoDadosUltimaReducaoMFD)
                RetornoNumeroReducoes = RetornoDadosUltimaReducaoMFD.ToString
                ' The split runs before the status check. If the answer has fewer than four
                ' fields, index 3 throws and the catch shows the message, so the Z is never
                ' issued.
                DadosUltimaReducao = Split(RetornoNumeroReducoes.Trim, ",")

                If iRET <> 1 Then
                    MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.Critical, "ECF")
                    Exit Function
                Else
                    ' Field index 3 (the fourth value) becomes the first COO of the later MFD
                    ' download. It is read before the Z, so it belongs to the previous reduction.
                    nCOOITaxa1 = CInt(DadosUltimaReducao(3))
                End If
            End If

            iRET = 0
            iRET = Elgin_ReducaoZ("", "")

            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            Else
                Dim CRZ As String
                Dim CXA As String

                ' The Now timestamp, 0, True and False and the background flag are passed straight
                ' through. If recording fails, the method stops with False even though the printer
                ' already executed the Z.
                If ElginRetornaUltimaZ(NumeroCaixa, NumeroLoja, StringConnR, StringConnL, Now, 0, True, False, ModoBackGround) Then
                    CRZ = ComCLS.Retorno1
                    CXA = NumeroCaixa
                    nNumReducao2 = ComCLS.Retorno3
                Else
                    MsgBox("Erro ao gravar os dados da redução Z", MsgBoxStyle.Critical, "ECF")
                    Exit Function
                End If

                If comTempECF Then
                    Dim RetornoGeraArquivoPafEcf As String = ""
                    Dim AsyncGera As New Util.AsyncManager()
                    AsyncGera.MessageProgressBar = "Gerando arquivo. Aguarde ..."
                    ' The lambda assigns the generated file name to a captured variable. The check
                    ' below reads that variable right after InvokeAsync returns, so the message
                    ' reflects whatever had been assigned by then, and an empty or whitespace
                    ' result is reported as insufficient data.
                    AsyncGera.InvokeAsync(New ThreadStart(Sub() RetornoGeraArquivoPafEcf = GeraArquivoPafEcf(CRZ, CXA, StringConnR, SerieECF, ModeloECF, UF, True)), True)
                    If Not String.IsNullOrWhiteSpace(RetornoGeraArquivoPafEcf) Then
                        MsgBox(String.Concat("Arquivo PafEcf gerado com sucesso ", RetornoGeraArquivoPafEcf, "!"), vbInformation, Config.paf_nome)
                    Else
                        MsgBox(String.Concat("Não existem dados suficientes para a geração do arquivo PafEcf! "), vbInformation, Config.paf_nome)
                    End If
                End If

                If ClassesMisterChefNet.Configuracoes.Config.ConfigEstado.ToUpper = "SE" Then
                    ' Downloads the MFD by COO from the value captured before the Z up to the
                    ' reduction number returned by ElginRetornaUltimaZ. A failure here ends the
                    ' method with False after the Z has already been recorded.
                    If Not ComCLF.LeituraArquivoMFDECF(ModeloECF, nCOOITaxa1, nNumReducao2, ClassesFiscais.enumTipoDownload.COO, 0, False) Then
                        Exit Function
                    End If
                End If

                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Generates a binary RFD file and passes it to ComCLF.trataCOTEPE1704. sArquivoRFD is a
    ''' 256-character buffer that the routine fills with the produced path. Success requires both
    ''' that file to exist and the processing to succeed, otherwise the result stays False.
    ''' </summary>
    Public Function ElginLeituraArquivoMFDECF(ByVal DadoInicial As String, ByVal DadoFinal As String, ByVal TipoDownload As String, _
                                              ByVal ChavePublica As String, ByVal ChavePrivada As String, _
                                              Optional ByVal TipoLayout As Integer = 0) As Boolean

        Dim sArquivoRFD As String = Space(256)

        ElginLeituraArquivoMFDECF = False
        RetornoLimpo(-1)
        Try

            ' Type "0" reformats both bounds as dates, for example a parsed date becomes yyyyMMdd.
            ' Type "2" pads numbers to six digits, so "42" becomes "000042". Any other type passes
            ' the text unchanged, and a non-numeric TipoDownload makes Convert.ToInt16 throw into
            ' the catch.
            If TipoDownload = "0" Then
                DadoInicial = Format(CDate(DadoInicial), "yyyyMMdd")
                DadoFinal = Format(CDate(DadoFinal), "yyyyMMdd")
            ElseIf TipoDownload = "2" Then
                DadoInicial = Format(CInt(DadoInicial), "000000")
                DadoFinal = Format(CInt(DadoFinal), "000000")
            End If

            iRET = 0
            iRET = Elgin_GeraRFDBinario(DadoInicial, DadoFinal, Convert.ToInt16(TipoDownload), 0, sArquivoRFD)
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            Else
                Dim StreamReader As IO.FileInfo = New IO.FileInfo(sArquivoRFD)
                If IO.File.Exists(sArquivoRFD) AndAlso ComCLF.trataCOTEPE1704(sArquivoRFD, TipoLayout, DadoInicial, DadoFinal) Then
                    Return True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rewrites a COTEPE file without its last 262 characters and then runs PAFGeraEAD on it. The
    ''' original is deleted before rewriting, so content shorter than 262 characters makes Left
    ''' throw after the file is already gone. The error is logged, shown, and the result is False. A
    ''' missing file returns True without doing anything.
    ''' </summary>
    Private Function ElginPAFGeraEAD(ByVal ArqCotepe As String) As Boolean
        ElginPAFGeraEAD = False

        Try
            If System.IO.File.Exists(ArqCotepe) Then
                Dim sr As New System.IO.StreamReader(ArqCotepe, System.Text.Encoding.Default)
                Dim conteudo As String = sr.ReadToEnd
                sr.Close()

                System.IO.File.Delete(ArqCotepe)

                conteudo = Microsoft.VisualBasic.Left(conteudo, conteudo.Length - 262)

                ' If the rewrite fails the method exits with False and PAFGeraEAD is not called.
                If Not Util.FileIO.Grava_Arquivo_Texto(ArqCotepe, conteudo) Then
                    Exit Function
                End If

                Call ComSEG.PAFGeraEAD(ArqCotepe)
            End If

            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads gross sales into a 14-character buffer. The raw buffer is copied to ElginRetornoTexto
    ''' before the status check, so on failure the shared text holds the untrimmed buffer. On
    ''' success the trimmed value goes through ComCLS.VirgulaColoca.
    ''' </summary>
    Public Function ElginRetornoVendaBruta() As Boolean
        ElginRetornoVendaBruta = False
        Try
            iRET = 0
            Dim RetornoVendaBruta As String = Space(14)
            iRET = Elgin_VendaBruta(RetornoVendaBruta)
            ElginRetornoTexto = RetornoVendaBruta.ToString

            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            Else
                ElginRetornoTexto = ComCLS.VirgulaColoca(Trim(ElginRetornoTexto))
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ElginRelatorio60MECF() As Boolean
        Try
            RetornoLimpo(-1)

        Catch ex As Exception

        End Try
    End Function

    Public Function ElginRelatorio60AECF() As Boolean
        Try
            RetornoLimpo(-1)

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Starts closing the coupon with the "$" mode and the given value. A value that CDbl2 reads as
    ''' 0 forces "A" whatever arzAD says, so "0" with arzAD False still sends "A". MostraErro is
    ''' forwarded as ElginRetornoECF's first argument.
    ''' </summary>
    Public Function ElginTotalizaECF(ByVal ValorAD As String, ByVal arzAD As Boolean, Optional ByVal MostraErro As Boolean = True) As Boolean
        Dim ArredondamentoAD As String
        ElginTotalizaECF = False
        RetornoLimpo(-1)
        Try
            If CDbl2(ValorAD) = 0 Then arzAD = True
            If arzAD Then
                ArredondamentoAD = "A"
            Else
                ArredondamentoAD = "D"
            End If

            iRET = 0
            iRET = Elgin_IniciaFechamentoCupom(ArredondamentoAD, "$", ValorAD)

            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(MostraErro, True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            Else
                ElginRetornoTexto = Trim(ElginRetornoTexto)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Compares the printer's movement date with today. It uses ElginRetornoTexto as the answer:
    ''' "1" when the dates differ and "0" otherwise. "0" is also the answer for "000000" and for an
    ''' invalid date, both of which still return True. Only a non-light failure returns False.
    ''' </summary>
    Public Function ElginChecaDataMovimento() As Boolean
        Dim PegaData As String
        Dim DataMovimento As String
        ElginChecaDataMovimento = False
        RetornoLimpo(-1)
        Try
            DataMovimento = Space(6)
            PegaData = Space(6)
            iRET = 0
            iRET = Elgin_DataMovimento(PegaData)
            DataMovimento = PegaData.ToString

            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve Then
                    ElginRetornoTexto = "0"
                    Return True
                Else
                    ElginRetornoTexto = "0"
                    Return False
                End If
            Else
                If DataMovimento <> "000000" Then
                    ' Six characters ddMMyy are regrouped as dd/MM/yy, so that they can be checked
                    ' with IsDate and compared as text with Now formatted the same way.
                    DataMovimento = Mid(DataMovimento, 1, 2) & "/" & Mid(DataMovimento, 3, 2) & "/" & Mid(DataMovimento, 5, 2)
                Else
                    ElginRetornoTexto = "0"
                    Return True
                End If

                If Not IsDate(DataMovimento) Then
                    ElginRetornoTexto = "0"
                    MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Exclamation, "ECF")
                    Return True
                End If

                If DataMovimento <> Format(Now, "dd/MM/yy") Then
                    ElginRetornoTexto = "1"
                    Return True
                Else
                    ElginRetornoTexto = "0"
                    Return True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the cash register number into a 4-character buffer. Unlike the other methods it clears
    ''' the return state with RetornoLimpo(4). The raw buffer is stored before the status check and
    ''' trimmed only on success.
    ''' </summary>
    Public Function ElginRetornaNumeroECF() As Boolean
        ElginRetornaNumeroECF = False
        RetornoLimpo(4)
        Try
            iRET = 0
            Dim RetornoNumero As String = Space(4)
            iRET = Elgin_NumeroCaixa(RetornoNumero)
            ElginRetornoTexto = RetornoNumero.ToString

            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            Else
                ElginRetornoTexto = Trim(ElginRetornoTexto)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks up a report's index in section "ECF Gerencial" of ECF.ini, with a default of "0". It
    ''' then reads the gerencial report table into a 659-character buffer and returns the 4
    ''' characters at that slot.
    ''' </summary>
    Public Function ElginChecaCERECF(ByVal NomeRelatorio As String) As Boolean
        ElginChecaCERECF = False
        RetornoLimpo(-1)
        Try
            Dim Retorno As String
            Dim RetornoVerificaRelatorio As String
            Dim PegaVariavel As String
            RetornoVerificaRelatorio = Space(659)
            PegaVariavel = ComCLS.ReadConfig("ECF Gerencial", NomeRelatorio, "0", "c:\ms\misterchefnet\PDV\ECF.ini")

            iRET = 0
            Dim RetornoVerificaRelatorioMFD As String = Space(659)
            iRET = Elgin_VerificaRelatorioGerencialMFD(RetornoVerificaRelatorioMFD)
            RetornoVerificaRelatorio = RetornoVerificaRelatorioMFD.ToString

            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            Else
                ' Each slot is 22 characters wide, so index 2 starts at position 2*22+1 = 45 and
                ' the default 0 starts at position 1. Option Strict Off lets the ini text multiply
                ' directly, and a non-numeric value throws into the catch.
                Retorno = Trim(Mid(RetornoVerificaRelatorio, PegaVariavel * 22 + 1, 4))

                ElginRetornoTexto = Trim(Retorno)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Generates CAT52 records for one date into Arquivo. On success the non-serial path only trims
    ''' the shared text, while the serial path replaces it with the contents of C:\Retorno.txt.
    ''' </summary>
    Public Function ElginArquivoCotepeECF(ByVal Arquivo As String, ByVal Data1ECF As String, ByVal SerialECF As Boolean) As Boolean

        ElginArquivoCotepeECF = False
        RetornoLimpo(-1)
        Try

            iRET = 0
            iRET = Elgin_GeraRegistrosCAT52MFD(Arquivo, Data1ECF)

            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            Else
                If Not SerialECF Then
                    ElginRetornoTexto = Trim(ElginRetornoTexto)
                    Return True
                Else
                    ElginRetornoTexto = Util.FileIO.LeArquivoTexto("C:\Retorno.txt", False)
                    Return True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Downloads the MFD to C:\Elgin\Download.mfd and formats it into C:\Elgin\Download.txt. It
    ''' then processes the result like the serial memory readings, optionally copying it to
    ''' nomeArquivo and showing the completion message.
    ''' </summary>
    Public Function ElginDownloadMFD(ByVal eTipo As String, ByVal Data1ECF As String, ByVal Data2ECF As String, ByVal nomeArquivo As String, ByVal mostrarMensagemConclusao As Boolean) As Boolean
        Dim SerieProprietario As String
        ElginDownloadMFD = False
        RetornoLimpo(-1)
        SerieProprietario = Space(4)

        Try
            Dim NomeArquivoDownload As String
            Dim RetornoProprietario As String
            Dim NomeArquivoDestino As String
            NomeArquivoDownload = "Download.txt"

            ' Type "1" strips the slashes from both dates. Any other type instead reads the owner
            ' substitution number into a 4-character buffer. For type "1" that buffer stays blank,
            ' so the trimmed value passed to the download is empty.
            If eTipo = "1" Then
                Data1ECF = Replace(Data1ECF, "/", "")
                Data2ECF = Replace(Data2ECF, "/", "")
            Else
                iRET = 0
                Dim RetornoNumeroSubstituicoesProprietario As String = Space(4)
                iRET = Elgin_NumeroSubstituicoesProprietario(RetornoNumeroSubstituicoesProprietario)
                SerieProprietario = RetornoNumeroSubstituicoesProprietario.ToString
            End If

            ' Both files are deleted first so that the existence checks below reflect only this
            ' download.
            If System.IO.File.Exists("C:\Elgin\Download.mfd") Then System.IO.File.Delete("C:\Elgin\Download.mfd")
            If System.IO.File.Exists("C:\Elgin\" & NomeArquivoDownload) Then System.IO.File.Delete("C:\Elgin\" & NomeArquivoDownload)

            iRET = 0
            iRET = Elgin_DownloadMFD("C:\Elgin\Download.mfd", eTipo, Data1ECF, Data2ECF, Trim(SerieProprietario))

            If System.IO.File.Exists("C:\Elgin\Download.mfd") Then
                iRET = 0
                ' Formatting runs only when the .mfd file exists. The status check below therefore
                ' tests the formatting result in that case and the download result otherwise.
                iRET = Elgin_FormatoDadosMFD("C:\Elgin\Download.mfd", "C:\Elgin\" & NomeArquivoDownload, 0, eTipo, Data1ECF, Data2ECF, 1)
            End If

            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            Else
                If Not System.IO.File.Exists("C:\Elgin\" & NomeArquivoDownload) Then
                    Return True
                Else
                    RetornoProprietario = ComSEG.PAFGeraEAD("C:\Elgin\" & NomeArquivoDownload)
                    ' As in the serial readings, the result is True before the copy, rename and
                    ' optional copy, so an exception in them still returns True.
                    ElginDownloadMFD = True

                    ComCLS.CopyPath("C:\Elgin\" & NomeArquivoDownload, "C:\Ms\MisterChefNet\")
                    NomeArquivoDestino = "C:\Ms\MisterChefNet\EMFD" & Config.ConfigSerieECF & "_" & Date.Now.ToString("yyyyMMdd") & "_" & Date.Now.ToString("HHmmss") & ".txt"
                    System.IO.File.Move("C:\Ms\MisterChefNet\" & NomeArquivoDownload, NomeArquivoDestino)

                    If Not String.IsNullOrEmpty(nomeArquivo) Then
                        ' File.Copy without overwrite throws when nomeArquivo already exists, and
                        ' that lands in the catch.
                        System.IO.File.Copy(NomeArquivoDestino, nomeArquivo)
                    End If
                    
                    If mostrarMensagemConclusao Then
                        MsgBox("O arquivo (" & NomeArquivoDestino & ") foi gerado !", vbInformation, Config.paf_nome)
                    End If
                    
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends the number of lines to advance between coupons and trims the shared text on success.
    ''' </summary>
    Public Function ElginAvancoLinhaECF(ByVal nLinha As Integer) As Boolean
        ElginAvancoLinhaECF = False
        RetornoLimpo(-1)

        Try
            iRET = 0
            iRET = Elgin_LinhasEntreCupons(nLinha)
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            Else
                ElginRetornoTexto = Trim(ElginRetornoTexto)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

End Class
