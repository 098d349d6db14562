' Wraps Epson fiscal printer driver calls for reading the printer number, exporting fiscal memory
' data to files, looking up report table entries and closing a sale receipt. Each function calls
' one or more driver routines and stores the code in the shared iRET. On a nonzero code it fetches
' the error text through EpsonRetornoECF and returns True or False according to ErroLeve. Text
' results reach callers through the module-level EpsonRetornoTexto and EpsonRetornoErro as well as
' the Boolean. Exports write to fixed C:\Epson paths, then copy, rename or sign the output into
' the configured folders. Exceptions are logged or shown, and the function returns whatever result
' was set before the failure.
Imports System.IO
Imports ClassesSelleRioNet

Partial Module ClassesEpson

    ''' <summary>
    ''' Return code of the most recent driver call, shared by every function here; each check treats
    ''' 0 as success and any other value as failure.
    ''' </summary>
    Public iRET As Integer
    ''' <summary>
    ''' Read after every failed driver call: when set, the function still returns True, so the
    ''' caller carries on despite the error text in EpsonRetornoErro.
    ''' </summary>
    Public ErroLeve As Boolean

#Region "Comandos"

    ''' <summary>
    ''' Returns True on success with EpsonRetornoTexto reduced to the trimmed first three characters
    ''' of the driver's reply.
    ''' </summary>
    Public Function EpsonRetornaNumeroECF() As Boolean

        frmClear(7)

        Try
            iRET = 0
            iRET = EPSON_Obter_Numero_ECF_Loja(EpsonRetornoTexto)
            If iRET <> 0 Then            ' Se não houver sucesso no comando, 
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            ' Only the first three characters are kept, so a reply such as "001XYZ" leaves "001".
            EpsonRetornoTexto = Trim(Meio(EpsonRetornoTexto, 1, 3))
            EpsonRetornaNumeroECF = True

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Nothing, "", True)
        End Try

    End Function

    Public Function EpsonArquivoCotepeECF(Arquivo As String, Data1ECF As String, SerialECF As Boolean) As Boolean
        Dim Data1Impressora As String
        Dim Data2Impressora As String

        frmClear(108)

        Try
            ' The stale export is removed first so that the later existence check reflects only
            ' this call's output.
            If File.Exists("C:\Epson\Cotepe_CTP.txt") Then File.Delete("C:\Epson\Cotepe_CTP.txt")

            Data1Impressora = Replace(Data1ECF, "/", "", 1)
            Data2Impressora = Replace(Data1ECF, "/", "", 1)
            iRET = 0
            ' The driver receives the path prefix "C:\Epson\Cotepe", and the code then looks for
            ' "C:\Epson\Cotepe_CTP.txt", so the prefix and that later name must stay in step.
            iRET = EPSON_Obter_Dados_MF_MFD(Data1Impressora, Data2Impressora, 0, 0, 3, 0, "C:\Epson\Cotepe")                     ' Atencao aqui, pois os nomes devem ser do DIRETORIO 

            If iRET <> 0 Then            ' Se não houver sucesso no comando, 
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    ' An invalid-range error on the memory read is not treated as a failure: the
                    ' function shows the date and error and returns True.
                    If InStr(EpsonRetornoErro, "Intervalo inválido para a leitura da MFD") = 0 Then
                        Return False
                    Else
                        EpsonArquivoCotepeECF = True
                        ComCLS.MontaMsgBox((Data1ECF & EpsonRetornoErro), 2, "ECF")
                        Exit Function
                    End If
                End If
            End If

            ' If the driver produced no file, the copy step is skipped and the function can still
            ' return True below.
            If File.Exists("C:\Epson\Cotepe_CTP.txt") Then
                iRET = 0
                iRET = EPSON_Obter_Dados_Impressora(EpsonRetornoTexto)

                If iRET = 0 Then
                    ' The copy's name is built from characters taken from the trimmed printer
                    ' data, the "EP" and "EPSON" tags and the requested date. The original
                    ' Cotepe_CTP.txt is left in place and is deleted on the next call.
                    File.Copy("C:\Epson\Cotepe_CTP.txt", "C:\Epson\" & ComCLS.MontaNomeArquivoCotepe("EP", Meio(Trim(EpsonRetornoTexto), 8, 13), "EPSON", Data1ECF))
                Else
                    ' Exit Function here leaves the default False.
                    ComCLS.MontaMsgBox("Erro ao renomear arquivo C:\Epson\Cotepe_CTP.txt para o dia correspondente !", 3, "ECF")
                    Exit Function
                End If
            End If

            ' When SerialECF is True, EpsonRetornoTexto is replaced by the contents of
            ' C:\Retorno.txt. Otherwise it keeps the trimmed printer data, or the driver text if
            ' no file was found.
            If SerialECF = False Then
                EpsonRetornoTexto = Trim(EpsonRetornoTexto)
                EpsonArquivoCotepeECF = True
            Else
                EpsonRetornoTexto = Le_Arquivo_Texto("C:\Retorno.txt")
                EpsonArquivoCotepeECF = True
            End If

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Nothing, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Downloads the binary fiscal memory, writes a signed text copy next to it and, if the user
    ''' agrees, writes a formatted report read from the memory, offering to open the folder after
    ''' each file.
    ''' </summary>
    Public Function EpsonDownloadMF() As Boolean
        Dim arquivo As String
        Dim arquivoFormatado As String
        Dim mensagem As String
        Dim oClasse As ClasseSegurancaInterna
        Dim retorno As String
        Dim opcao As Integer

        Dim data1 As String
        Dim data2 As String
        Dim buffer As String
        Dim bufferTam As Integer

        frmClear(-1)

        retorno = Space(4)

        Try

            arquivo = Configuracoes.Config.CaminhoDownloadAplicativo & "\" & Configuracoes.Config.NomeArquivoMF & ".mf"
            Dim nomeArquivo As String
            Dim pathArquivo As String
            nomeArquivo = Configuracoes.Config.NomeArquivoMF
            pathArquivo = Configuracoes.Config.CaminhoDownloadAplicativo & "\" & Configuracoes.Config.NomeArquivoMF & ".mf"
            Dim arquivoM As String
            arquivoM = Configuracoes.Config.CaminhoDownloadAplicativo & "\" & Configuracoes.Config.NomeArquivoMF & ".txt"
            arquivoFormatado = Configuracoes.Config.CaminhoDownloadAplicativo & "\" & Configuracoes.Config.NomeArquivoMFFormatado & ".txt"
            iRET = 0

            iRET = EPSON_Obter_Arquivo_Binario_MF(arquivo)
            If iRET <> 0 Then    ' Se não houver sucesso no comando, 
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            ' Success is recorded as soon as the binary file exists. An exception in the signing
            ' or prompting steps leaves True in place, because the handler only shows the message.
            EpsonDownloadMF = True

            oClasse = New ClasseSegurancaInterna()
            oClasse.PAFGeraArquivoTextoAssinado(arquivo, arquivoM)

            mensagem = String.Format("O arquivo binário foi gerado com sucesso em {0}.", pathArquivo) & vbNewLine & "Deseja abrir o local do arquivo?"

            opcao = MsgBox(mensagem, MsgBoxStyle.SystemModal Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome)

            If (opcao = MsgBoxResult.Yes) Then
                System.Diagnostics.Process.Start(Configuracoes.Config.CaminhoDownloadAplicativo)
            End If
            opcao = MsgBox("Deseja gerar o arquivo formatado?", MsgBoxStyle.Question Or MsgBoxStyle.SystemModal Or vbYesNo, Configuracoes.Config.paf_nome)
            If opcao = vbYes Then
                ' Reset so that any failure in the optional formatted report makes the whole call
                ' return False. It is set back to True only after that report succeeds.
                EpsonDownloadMF = False

                If Not EpsonRetornaCRZUltimaZ(data2, data1) Then
                    Exit Function
                End If

                ' Leading zeros are stripped before the value is passed as the end of the read
                ' range, so "0042" becomes "42".
                data2 = data2.TrimStart("0"c)
                buffer = Space(1024) & vbNewLine
                iRET = 0
                iRET = EPSON_RelatorioFiscal_Leitura_MF("1", data2, 16, buffer, arquivoFormatado, CStr(bufferTam), 1024)

                If iRET <> 0 Then    ' Se não houver sucesso no comando, 
                    EpsonRetornoErro = EpsonRetornoECF(True)
                    If ErroLeve Then
                        Return True
                    Else
                        Return False
                    End If
                End If

                mensagem = String.Format("O arquivo formatado foi gerado com sucesso em {0}.", arquivoFormatado) & vbNewLine & "Deseja abrir o local do arquivo?"
                opcao = MsgBox(mensagem, MsgBoxStyle.SystemModal Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome)
                If (opcao = MsgBoxResult.Yes) Then
                    System.Diagnostics.Process.Start(Configuracoes.Config.CaminhoDownloadAplicativo)
                End If
                EpsonDownloadMF = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' eTipo 1 means slash-separated dates: the slashes are removed and the type is forwarded to
    ''' the driver as 0. Any other eTipo is passed through unchanged with the inputs as given.
    ''' </summary>
    Public Function EpsonDownloadMFD(eTipo As Integer, Data1ECF As String, Data2ECF As String, nomeArquivo As String, mostrarMensagemConclusao As Boolean) As Boolean

        frmClear(-1)

        Try
            If File.Exists("C:\Epson\Download_ESP.txt") Then File.Delete("C:\Epson\Download_ESP.txt")

            If eTipo = 1 Then
                Data1ECF = Replace(Data1ECF, "/", "", 1)
                Data2ECF = Replace(Data2ECF, "/", "", 1)
                eTipo = 0
            End If

            ' EpsonHabilitaEAD(False) is called before the extraction; the function exits early
            ' only if that call reports failure.
            If EpsonHabilitaEAD(False) = False Then
                Exit Function
            End If

            iRET = 0
            iRET = EPSON_Obter_Dados_MF_MFD(Data1ECF, Data2ECF, eTipo, 65535, 0, 0, "C:\Epson\Download")

            If iRET <> 0 Then            ' Se não houver sucesso no comando, 
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            ' When the driver returns success but no file appears, nothing is copied or renamed,
            ' yet the function still reaches Return True.
            If File.Exists("C:\Epson\Download_ESP.txt") Then
                Dim txtePAF As String = ComSEG.PAFGeraEAD("C:\Epson\Download_ESP.txt")
                EpsonDownloadMFD = True

                ' A copy is placed in the download folder before the move, since the move removes
                ' the source file.
                ComCLS.CopyPath("C:\Epson\Download_ESP.txt", Configuracoes.Config.CaminhoDownloadAplicativo & "\")

                ' The destination is named from the configured serial and the current clock down
                ' to the second. A second export within the same second makes File.Move throw,
                ' which is logged and returns False.
                Dim nomeArquivoEmfd = Configuracoes.Config.CaminhoDownloadAplicativo & "\EMFD" & Configuracoes.Config.ConfigSerieECF & "_" & DateTime.Now.ToString("yyyyMMdd") & "_" & DateTime.Now.ToString("HHmmss") & ".txt"

                File.Move("C:\Epson\Download_ESP.txt", nomeArquivoEmfd)

                If Not String.IsNullOrEmpty(nomeArquivo) Then
                    ' File.Copy is called without overwrite, so an existing file at nomeArquivo
                    ' throws and the call returns False after logging.
                    File.Copy(nomeArquivoEmfd, nomeArquivo)
                End If

                If mostrarMensagemConclusao Then
                    MsgBox("O arquivo (" & nomeArquivoEmfd & ") foi gerado !", vbInformation, Configuracoes.Config.paf_nome)
                End If
            End If

            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Looks up the report number configured under NomeRelatorio in ECF.ini, defaulting to "1", and
    ''' returns a 4-character field for it from the printer's report table.
    ''' </summary>
    Public Function EpsonChecaCERECF(NomeRelatorio As String) As Boolean

        frmClear(-1)

        Try
            Dim Numrelat As String
            Dim TAM As String = Space(421)

            Numrelat = ComCLS.ReadConfig("ECF Gerencial", NomeRelatorio, "1", "c:\ms\sellerionet\PDV\ECF.ini")

            iRET = 0
            iRET = EPSON_Obter_Tabela_Relatorios_Gerenciais(TAM)
            If iRET <> 0 Then            ' Se não houver sucesso no comando, 
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            ' The table is read as fixed 21-character entries, and the field sits 18 positions
            ' into its entry. Report "3" reads four characters starting at (2*21)+18 = 60.
            EpsonRetornoTexto = Trim(Meio(TAM, ((Numrelat - 1) * 21) + 18, 4))
            EpsonChecaCERECF = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Exports fiscal memory data for a date range (TipoDownload 0) or a counter range (2) in one
    ''' of five layouts. Layouts 0 to 2 are signed and renamed here, while 3 and 4 are handed to
    ''' trataCOTEPE1704.
    ''' </summary>
    Public Function EpsonLeituraArquivoMFDECF(DadoInicial As String, DadoFinal As String, TipoDownload As Integer, Optional TipoLayout As Integer = 0) As Boolean
        Dim arqFinal As String = ""
        Dim nomeArquivo As String = ""
        Dim arqtemp As String = ""
        Dim tamBuffer As String = ""
        Dim tpLayout As Integer = 0

        EpsonLeituraArquivoMFDECF = False

        frmClear(-1)

        Try
            If TipoDownload = "0" Then
                ' Dates are normalised to ddMMyyyy, so any string CDate accepts works, and both
                ' the driver and the output file name receive the 8-digit form.
                DadoInicial = Format(CDate(DadoInicial), "ddMMyyyy")
                DadoFinal = Format(CDate(DadoFinal), "ddMMyyyy")
            ElseIf TipoDownload = "2" Then
                ' Round-tripping through CInt drops leading zeros, so "000125" becomes "125" in
                ' the driver call and the file name.
                DadoInicial = CInt(DadoInicial)
                DadoFinal = CInt(DadoFinal)
            End If
            If EpsonHabilitaEAD(False) = False Then
                Exit Function
            End If


            ' Layouts 2, 3 and 4 send the same driver layout, 11, and differ only in the name tag
            ' or the later processing. A value outside 0 to 4 leaves layout 0 and an empty name
            ' tag.
            Select Case TipoLayout
                Case "0"
                    arqFinal = "MF"
                    tpLayout = 9
                Case "1"
                    arqFinal = "MFD"
                    tpLayout = 10
                Case "2"
                    arqFinal = "TDM"
                    tpLayout = 11
                Case "3"
                    arqFinal = "RZ"
                    tpLayout = 11
                Case "4"
                    arqFinal = "RFD"
                    tpLayout = 11
            End Select

            iRET = 0
            iRET = EPSON_Obter_Dados_MF_MFD(DadoInicial, DadoFinal, TipoDownload, 0, tpLayout, 0, "C:\Epson\")

            If iRET <> 0 Then            ' Se não houver sucesso no comando, 
                EpsonRetornoErro = EpsonRetornoECF(True)
                ' The integer code is compared as text, and only these five codes get a specific
                ' message; any other failure falls through silently to the ErroLeve check.
                Select Case Trim(iRET)

                    Case "-2"
                        MsgBox("Parâmetro Inválido!", vbCritical + vbSystemModal + vbQuestion, Configuracoes.Config.paf_aplicativo)

                    Case "-100"
                        MsgBox("Arquivo .MFD Corrompido", vbCritical + vbSystemModal + vbQuestion, Configuracoes.Config.paf_aplicativo)

                    Case "-110"
                        MsgBox("Período sem movimento", vbCritical + vbSystemModal + vbQuestion, Configuracoes.Config.paf_aplicativo)

                    Case "-109"
                        MsgBox("Data final é maior que a data do movimento da última Redução Z emitida", vbCritical + vbSystemModal + vbQuestion, Configuracoes.Config.paf_aplicativo)

                    Case "-108"
                        MsgBox("Data inicial e data final é menor que o 1º documento emitido", vbCritical + vbSystemModal + vbQuestion, Configuracoes.Config.paf_aplicativo)

                End Select

                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            Call ClasseFuncoesGerais.CapturaSerieECF(True)

            arqtemp = "_CTP.txt"

            ' Any leftover copy in the application folder is deleted so that the copy made below
            ' is always the current export.
            If File.Exists("C:\Ms\SelleRioNet\" & arqtemp) Then File.Delete("C:\Ms\SelleRioNet\" & arqtemp)

            If File.Exists("C:\Epson\" & arqtemp) Then

                ' Layouts 0 to 2 are signed in place, copied to the application folder and
                ' rewritten as, for example, "MFD" + serial + "_" + start + "_" + end + ".txt".
                If TipoLayout < 3 Then
                    ComSEG.PAFGeraEAD("C:\Epson\" & arqtemp)
                    ComCLS.CopyPath("C:\Epson\" & arqtemp, "C:\Ms\SelleRioNet\")

                    nomeArquivo = "C:\Ms\SelleRioNet\" & arqFinal & Configuracoes.Config.ConfigSerieECF & "_" & DadoInicial & "_" & DadoFinal & ".txt"

                    If ComCLS.LeGravaArq("C:\Ms\SelleRioNet\" & arqtemp, nomeArquivo, "", 0, 0) = False Then
                        Exit Function
                    Else
                        MsgBox("O arquivo (" & nomeArquivo & ") foi gerado !", vbInformation, Configuracoes.Config.paf_nome)
                        EpsonLeituraArquivoMFDECF = True
                    End If
                Else
                    ' Layouts 3 and 4 bypass signing and renaming here; success depends entirely
                    ' on trataCOTEPE1704.
                    If ComCLF.trataCOTEPE1704("C:\Epson\" & arqtemp, TipoLayout, DadoInicial, DadoFinal) Then
                        EpsonLeituraArquivoMFDECF = True
                    End If
                End If

            End If

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Nothing, "", True)
        End Try

    End Function

    ''' <summary>
    ''' The driver's return code is stored but not inspected: the function returns True unless the
    ''' call throws, in which case it logs and returns the default False.
    ''' </summary>
    Public Function EpsonHabilitaEAD(Habilita As Boolean) As Boolean

        Try
            Dim retornoEAD As Integer = EPSON_Config_Habilita_EAD(Habilita)
            Return True
        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Nothing, "", True)
        End Try

    End Function

    'Fechamento de Cupom Fiscal
    Public Function EpsonFechaCupomECF(msgRodape As String) As Boolean

        Try
            ArrayZera()
            Dim inicio As Integer = 1
            Dim final As Integer = 1
            Dim msg As Integer = 1

            frmClear(-1)

            ' Line breaks in the footer become "|" separators, and a trailing "|" is always
            ' ensured so that the last segment is emitted by the split loop. An empty footer
            ' becomes just "|".
            If msgRodape <> "" Then
                msgRodape = Replace(msgRodape, vbNewLine, "|")
            End If
            'verificar se existe pipe no final 
            If Right(msgRodape, 1) <> "|" Then
                msgRodape = msgRodape & "|"
            End If

            ' Every row, including index 0, is reset to a single space so that unused message
            ' lines are sent as blanks rather than leftovers from a previous receipt.
            For final = 0 To textoCampo.Length - 1
                textoCampo(final).row = " "
            Next


            'Separação das linhas das mensagens promocionais
            For final = 1 To msgRodape.Length
                ' A line ends at each "|" or when it reaches 48 characters, and at most eight
                ' lines are filled. "AB|CD" becomes "AB|CD|", giving row 1 "AB" and row 2 "CD",
                ' with rows 3 to 8 left blank.
                If (Meio(msgRodape, final, 1) = "|" Or final - inicio = 48) And msg <= 8 Then
                    ' Consecutive separators produce no text but still use up a row, so "A||B"
                    ' leaves row 2 blank and puts "B" in row 3.
                    If final > inicio Then textoCampo(msg).row = Meio(msgRodape, inicio, final - inicio)
                    ' After a "|" the next line starts past the separator. After a 48-character
                    ' cut, the character at the cut position starts the next line, so no text is
                    ' lost.
                    inicio = If(Meio(msgRodape, final, 1) = "|", final + 1, final)
                    msg = msg + 1
                End If
            Next

            iRET = 0
            iRET = EPSON_Fiscal_Imprimir_Mensagem(Meio(textoCampo(1).row, 1, 48), Meio(textoCampo(2).row, 1, 48), Meio(textoCampo(3).row, 1, 48), Meio(textoCampo(4).row, 1, 48), Meio(textoCampo(5).row, 1, 48), Meio(textoCampo(6).row, 1, 48), Meio(textoCampo(7).row, 1, 48), Meio(textoCampo(8).row, 1, 48))

            ' The message command's return code is discarded; only the close-receipt result
            ' decides the outcome.
            iRET = 0

            iRET = EPSON_Fiscal_Fechar_Cupom(True, False)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)
            EpsonFechaCupomECF = True

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Nothing, "", True)
        End Try

    End Function

#End Region

End Module
