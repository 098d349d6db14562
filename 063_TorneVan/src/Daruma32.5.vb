' Wraps calls into the Daruma ECF library for totalling a receipt, reading device and registry
' values, printing management report text, handling the cash drawer, and exporting fiscal memory
' and MFD data to files that are signed and copied under C:\Ms\SelleRioNet. Most functions follow
' one pattern: call frmClear, reset the shared iRet, call the library, and treat 1 as success. Any
' other code goes to DarumaRetornoECF(True), whose result is kept in DarumaRetornoErro, and the
' shared ErroLeve flag then decides whether the function still returns True. Text results come
' back through the shared DarumaRetornoTexto, which callers read after a True return. Exceptions
' are shown in a message box or written to the error log, and the function returns whatever value
' was last assigned.
Imports System.Runtime
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet
Imports Util.Conversoes.Converters
Imports System.IO

Partial Module DARUMA32

    Public Function DarumaRelatorio60AECF() As Boolean
        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Totals the open receipt, returning True on success or on a light error and False otherwise.
    ''' </summary>
    Public Function DarumaTotalizaECF(ByVal ValorAD As String, ByVal arzAD As Boolean) As Boolean
        DarumaTotalizaECF = False
        frmClear(-1)
        Try
            Dim AD As String
            ' A value that parses to zero forces "A" whatever the caller passed. For example,
            ' ValorAD "0" sends "A$", while "5" with arzAD False sends "D$".
            If CDbl2(ValorAD) = 0 Then
                arzAD = True
            End If
            If arzAD = True Then
                AD = "A"
            Else
                AD = "D"
            End If
            iRet = 0
            iRet = iCFTotalizarCupom_ECF_Daruma(AD & "$", ValorAD)
            ' The library reports success only as 1. On any other code the error text is looked
            ' up, and ErroLeve then decides the outcome: a light error still returns True, and any
            ' other error returns False.
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaTotalizaECF = True
                    Exit Function
                Else
                    Exit Function
                End If
            End If
            DarumaRetornoTexto = Trim(DarumaRetornoTexto)
            DarumaTotalizaECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Hands the given window title to the library's focus call and swallows any exception.
    ''' </summary>
    Public Function DarumaFocoAplicacao(ByVal Tela As String) As Boolean
        Try
            eTEF_SetarFoco_ECF_Daruma(Tela)
        Catch ex As Exception

        End Try
    End Function

    Public Function DarumaVerificaErroECF() As Boolean
        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Reads a four-character field for the named report from the device's information block "44"
    ''' and stores it trimmed in DarumaRetornoTexto.
    ''' </summary>
    Public Function DarumaChecaCERECF(ByVal NomeRelatorio As String) As Boolean
        DarumaChecaCERECF = False
        frmClear(-1)
        Try
            Dim Linha As String = Space(80)
            ' The slot number comes from ECF.ini, section "ECF Gerencial", using the report name
            ' as the key. A missing key gives slot 1.
            Dim indice As String = ComCLS.ReadConfig("ECF Gerencial", NomeRelatorio, "1", "c:\ms\sellerionet\PDV\ECF.ini")
            iRet = 0
            iRet = rRetornarInformacao_ECF_Daruma("44", Linha)

            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaChecaCERECF = True
                    Exit Function
                Else
                    Exit Function
                End If
            End If

            ' Each slot is four characters wide in the 80-character buffer. For example, indice 3
            ' starts at (3-1)*4+1 = 9 and takes characters 9 through 12.
            DarumaRetornoTexto = Trim(Mid(Linha, (indice - 1) * 4 + 1, 4))
            DarumaChecaCERECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function DarumaRetornaNumeroECF() As Boolean
        DarumaRetornaNumeroECF = False

        ' The device writes information item "107" directly into DarumaRetornoTexto, which is then
        ' trimmed.
        frmClear(4)

        Try
            iRet = 0
            iRet = rRetornarInformacao_ECF_Daruma("107", DarumaRetornoTexto)

            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaRetornaNumeroECF = True
                    Exit Function
                Else
                    Exit Function
                End If
            End If

            DarumaRetornoTexto = Trim(DarumaRetornoTexto)
            DarumaRetornaNumeroECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function DarumaArquivoCotepeECF(ByVal Data1ECF As String, ByVal Data2ECF As String, ByVal SerialECF As Boolean) As Boolean
        DarumaArquivoCotepeECF = False
        frmClear(-1)
        Try
            iRet = 0
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaArquivoCotepeECF = True
                    Exit Function
                Else
                    Exit Function
                End If
            End If

            If SerialECF = False Then
                DarumaRetornoTexto = Trim(DarumaRetornoTexto)
                DarumaArquivoCotepeECF = True
                Exit Function
            End If

            DarumaRetornoTexto = Le_Arquivo_Texto("C:\Retorno.txt")

            DarumaArquivoCotepeECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates the folder when it is absent and returns False only if that raises an exception.
    ''' CreateDirectory also builds any missing parent folders.
    ''' </summary>
    Public Function pathCreate(ByVal Caminho As String) As Boolean
        pathCreate = False
        Try
            If Not Directory.Exists(Caminho) Then
                Directory.CreateDirectory(Caminho)
            End If
            pathCreate = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs in two stages. It downloads the binary fiscal memory, copies and signs it, and then
    ''' optionally builds a formatted text file after asking the user. Each stage offers to open the
    ''' output folder.
    ''' </summary>
    Public Function DarumaDownloadMF(ByVal tipoDownload As String, ByVal dadoInicial As String, ByVal dadoFinal As String) As Boolean
        DarumaDownloadMF = False

        frmClear(-1)

        Dim stDarumaRetornoTexto As String

        stDarumaRetornoTexto = Space(4)

        Try
            Dim arquivoMF As String = "DarumaMF.MF"
            Dim arquivoTXT As String = "C:\Retorno.txt"

            Dim mensagem As String

            Dim Caminho As String
            Dim Caminho2 As String

            Dim Operacao As String

            Operacao = "DownloadMF"

            Caminho = Configuracoes.Config.CaminhoDownloadAplicativo & "\" & Configuracoes.Config.NomeArquivoMF & ".mf"
            Caminho2 = Configuracoes.Config.CaminhoDownloadAplicativo & "\" & Configuracoes.Config.NomeArquivoMF & ".txt"

            Dim spedFile As String = Configuracoes.Config.CaminhoDownloadAplicativo & "\" & Configuracoes.Config.NomeArquivoMFFormatado & ".txt"

            ' For type "D", slashes are removed, so "dd/mm/yyyy" becomes "ddmmyyyy". Other types
            ' pass the bounds unchanged.
            If tipoDownload = "D" Then
                dadoInicial = dadoInicial.Replace("/", "")
                dadoFinal = dadoFinal.Replace("/", "")
            End If

            iRet = 0
            ' The library writes DarumaMF.MF, and the copy below reads it from the root of C:.
            iRet = rEfetuarDownloadMF_ECF_Daruma(arquivoMF)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaDownloadMF = True
                    Exit Function
                Else
                    Exit Function
                End If
            End If

            ' From here the result stays True, so an exception in the copy or the signing is only
            ' logged.
            DarumaDownloadMF = True

            System.IO.File.Copy("C:\" & arquivoMF, Caminho, True)

            Dim ComSEG As New ClassesSelleRioNet.ClasseSegurancaInterna

            ' Passes the copied binary and the .txt path built from the same base name to the
            ' signing routine.
            ComSEG.PAFGeraArquivoTextoAssinado(Caminho, Caminho2)

            mensagem = String.Format("O arquivo binário foi gerado com sucesso em {0}.", Caminho)
            mensagem &= vbNewLine & "Deseja abrir o local do arquivo?"

            If MsgBox(mensagem, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.SystemModal, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                Process.Start(Configuracoes.Config.CaminhoDownloadAplicativo)
            End If

            If MsgBox("Deseja gerar o arquivo formatado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.SystemModal, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                ' The result is reset so that this second stage alone decides the return value.
                DarumaDownloadMF = False
                iRet = 0
                ' Requests the formatted memory report in file mode with the bounds prepared
                ' above. The output is then read from C:\Retorno.txt.
                iRet = eMemoriaFiscal_ECF_Daruma(dadoInicial, dadoFinal, True, "ARQ")
                If iRet <> 1 Then
                    DarumaRetornoErro = DarumaRetornoECF(True)
                    If ErroLeve Then
                        DarumaDownloadMF = True
                        Exit Function
                    Else
                        DarumaDownloadMF = False
                        Exit Function
                    End If
                End If

                ' Overwrites any earlier formatted file of the same name.
                System.IO.File.Copy(arquivoTXT, spedFile, True)

                mensagem = String.Format("O arquivo formatado foi gerado com sucesso em {0}.", spedFile)
                mensagem &= vbNewLine & "Deseja abrir o local do arquivo?"

                If MsgBox(mensagem, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.SystemModal, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                    Process.Start(Configuracoes.Config.CaminhoDownloadAplicativo)
                End If

                DarumaDownloadMF = True

            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString(), True)
        End Try
    End Function

    ''' <summary>
    ''' Builds an MFD mirror for a date range (tipo "1") or for a COO range (any other tipo). It
    ''' signs the mirror, renames it with the series and a timestamp, and optionally copies it to
    ''' nomeArquivo.
    ''' </summary>
    Public Function DarumaDownloadMFD(ByVal tipo As String, ByVal dayOne As String, ByVal dayTwo As String, modelo As String, _
                                      ByVal nomeArquivo As String, ByVal mostrarMensagemConclusao As Boolean) As Boolean
        Dim EADR As String
        Dim F As String

        DarumaDownloadMFD = False
        frmClear(-1)
        Try
            If tipo = "1" Then
                ' Date mode needs the firmware version, which the version call leaves in
                ' DarumaRetornoTexto.
                If Not DarumaVersaoFirmwareECF(modelo) Then
                    DarumaDownloadMFD = False
                    Exit Function
                End If

                ' The comparison is numeric. A version text of "101" or lower stops here, and only
                ' a higher value continues.
                If C_dblCampo(DarumaRetornoTexto) <= C_dblCampo("101") Then
                    MsgBox("Função disponível a partir do firmware 1.01 !", MsgBoxStyle.Exclamation, "ECF")
                    Exit Function
                End If

                If CDate(dayTwo) > Now.Date Then
                    MsgBox("Período final não pode ser maior que hoje !", MsgBoxStyle.Exclamation, "ECF")
                    Exit Function
                End If

                ' Takes day, month and the last two year digits, so "dd/mm/yyyy" becomes "ddmmyy".
                dayOne = Mid(dayOne, 1, 2) & Mid(dayOne, 4, 2) & Mid(dayOne, 9, 2)
                dayTwo = Mid(dayTwo, 1, 2) & Mid(dayTwo, 4, 2) & Mid(dayTwo, 9, 2)
            Else
                If Not DarumaChecaCOOECF(True) Then
                    DarumaDownloadMFD = False
                    Exit Function
                End If

                ' When the current COO lies above dayOne and at or below dayTwo, the end is pulled
                ' back one. For example, range 100–250 with COO 200 becomes 100–199.
                If C_dblCampo(DarumaRetornoTexto) > C_dblCampo(dayOne) AndAlso C_dblCampo(DarumaRetornoTexto) <= C_dblCampo(dayTwo) Then
                    dayTwo = C_dblCampo(DarumaRetornoTexto) - 1
                End If
            End If

            ' An earlier mirror is removed so that the existence check after generation reflects
            ' only this run.
            If IO.File.Exists("C:\Espelho_MFD.txt") Then
                IO.File.Delete("C:\Espelho_MFD.txt")
            End If

            iRet = 0
            iRet = rGerarEspelhoMFD_ECF_Daruma(tipo, dayOne, dayTwo)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaDownloadMFD = True
                    Exit Function
                Else
                    Exit Function
                End If
            End If

            ' A successful call that leaves no file still returns True, and nothing is signed or
            ' copied.
            If Not IO.File.Exists("C:\Espelho_MFD.txt") Then
                DarumaDownloadMFD = True
                Exit Function
            End If
            EADR = ComSEG.PAFGeraEAD("C:\Espelho_MFD.txt")
            DarumaDownloadMFD = True

            ComCLS.CopyPath("C:\Espelho_MFD.txt", "C:\Ms\SelleRioNet\")
            ' The name has the form EMFD<series>_yyyyMMdd_HHmmss.txt, so repeated runs in
            ' different seconds do not collide.
            F = "C:\Ms\SelleRioNet\EMFD" & Configuracoes.Config.ConfigSerieECF & "_" & DateTime.Now.ToString("yyyyMMdd") & _
                     "_" & DateTime.Now.ToString("HHmmss") & ".txt"
            ' Assumes CopyPath placed the file in C:\Ms\SelleRioNet\ under its original name
            ' Espelho_MFD.txt.
            IO.File.Move("C:\Ms\SelleRioNet\Espelho_MFD.txt", F)

            If Not String.IsNullOrEmpty(nomeArquivo) Then
                ' Copy without overwrite throws if nomeArquivo exists. The exception is logged and
                ' the result stays True.
                IO.File.Copy(F, nomeArquivo)
            End If

            If mostrarMensagemConclusao Then
                MsgBox("O arquivo (" & F & ") foi gerado !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Config.paf_nome)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString(), True)
        End Try
    End Function

    ''' <summary>
    ''' Generates the MFD report of the given type through rGerarRelatorio, then converts line
    ''' breaks, signs the file and copies it to C:\Ms\SelleRioNet. The result is False on any
    ''' library failure, with no light-error exception.
    ''' </summary>
    Public Function DarumaArquivoTipoE(ByVal dayOne As String, ByVal dayTwo As String, tipo As DarumaReportType) As Boolean
        DarumaArquivoTipoE = False
        Try
            frmClear(-1)

            Dim nomeArquivo As String = GetReportFileName(DarumaReport.MFD, tipo)
            Dim pathArquivo As String = GetDarumaFilePath(nomeArquivo)

            'Por cautela, excluir o arquivo se ele existir
            If System.IO.File.Exists(pathArquivo) Then
                System.IO.File.Delete(pathArquivo)
            End If

            If tipo = DarumaReportType.COO Then

                iRet = 0
                ' In COO mode the slashes are stripped from both bounds. Other types pass dayOne
                ' and dayTwo as given.
                iRet = rGerarRelatorio_ECF_Daruma(DarumaReport.MFD, tipo, dayOne.Replace("/", ""), dayTwo.Replace("/", ""))

            Else
                iRet = 0
                iRet = rGerarRelatorio_ECF_Daruma(DarumaReport.MFD, tipo, dayOne, dayTwo)

            End If
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)

                ' Shows a specific message for the known report error codes.
                msgCotepe(CStr(iRet))

                DarumaArquivoTipoE = False
                Exit Function
            End If

            If Not System.IO.File.Exists(pathArquivo) Then
                DarumaArquivoTipoE = True
                Exit Function
            End If

            ' Pauses 500 ms before rewriting line breaks and signing the file. The signing
            ' routine's non-empty result is shown to the user.
            Sleep(500)
            ComCLS.trocaQuebra(pathArquivo)
            Dim resultEad As String = ComSEG.PAFGeraEAD(pathArquivo)
            If resultEad <> "" Then
                MsgBox(resultEad)
            End If

            DarumaArquivoTipoE = True
            ComCLS.CopyPath(pathArquivo, "C:\Ms\SelleRioNet\")
            MsgBox("O arquivo (C:\Ms\SelleRioNet\ATOCOTEPE_DARUMA.txt) foi gerado !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Config.paf_nome)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps the report error codes listed below to user messages. Any other code shows nothing.
    ''' </summary>
    Private Sub msgCotepe(erro As String)
        Select Case erro
            Case "-2" : MsgBox("Parâmetro inválido, exemplo: data tnicial maior que data final.", 48, "ECF")
            Case "-100" : MsgBox("Arquivo MFD corrompido!", 48, "ECF")
            Case "-110" : MsgBox("Período sem movimento!", 48, "ECF")
            Case "-109" : MsgBox("Data final é maior que a data do movimento da última redução Z emitida!", 48, "ECF")
            Case "-108" : MsgBox("Data inicial e data final é menor que o 1º documento emitido!", 48, "ECF")
        End Select
    End Sub

    ''' <summary>
    ''' Prints text in the open management report. Short text goes to the device in one call, and
    ''' long text is written to Gerencial.txt and sent back in chunks of up to ten lines.
    ''' </summary>
    Public Function DarumaImprimeRelatorioGerencialECF(ByVal TextoECF As String, Optional ByVal MostraErro As Boolean = True) As Boolean

        DarumaImprimeRelatorioGerencialECF = False
        frmClear(-1)
        Try
            ' Text of 618 characters or fewer skips the file and goes to the single print call
            ' further down.
            If TextoECF.Length > 618 Then

                Dim caminho As String = "C:\Ms\Sellerionet\Gerencial.txt"

                If System.IO.File.Exists(caminho) Then
                    Kill(caminho)
                End If

                If Not ComCLS.WriteFileIO(caminho, TextoECF, True) Then
                    DarumaImprimeRelatorioGerencialECF = False
                    Exit Function
                End If

                ' Qteqb counts chunks, not single lines. Zero turns off the periodic closing of
                ' the report.
                Dim Qteqb As Integer = ComCLS.ReadConfig("ECF", "Quebra Gerencial", "0", "C:\ms\sellerionet\sellerionet.ini") ' Qteqb de linhas para quebrar a fx de impressão

                Dim tx As String = Nullo

                Using ArqLeitor As New System.IO.StreamReader(caminho)

                Dim j As Integer = 0
                Dim QtdLinhasImpressa As Integer = 0

                Do While Not (tx Is Nothing)

                    ' Collects up to ten lines per chunk, so one print call carries at most ten
                    ' lines.
                    For j = 1 To 10

                        Dim auxLINHA As String = ArqLeitor.ReadLine()

                        ' A missing line (end of file) ends the current chunk early.
                        If auxLINHA Is Nothing Then
                            Exit For
                        End If

                        tx = tx & auxLINHA & vbNewLine
                    Next

                    If tx = "" Then
                        Exit Do
                    End If

                    ' With Qteqb 3, the report is closed before the fourth chunk and the counter
                    ' restarts, so a close happens after every 30 lines. If the close fails, the
                    ' function returns False.
                    If ((Qteqb <> 0) And (Qteqb = QtdLinhasImpressa)) Then
                        If DarumaFechaRelatorioGerencialECF(MostraErro) Then
                            QtdLinhasImpressa = 0
                        Else
                            DarumaImprimeRelatorioGerencialECF = False
                            Exit Function
                        End If
                    End If

                    If Qteqb <> 0 Then
                        QtdLinhasImpressa += 1
                    End If

                    iRet = 0
                    iRet = iRGImprimirTexto_ECF_Daruma(tx)
                    tx = Nullo
                    If iRet <> 1 Then
                        DarumaRetornoErro = DarumaRetornoECF(True)
                        ' A light error lets the next chunk print. Any other error stops with
                        ' False.
                        If Not ErroLeve Then
                            DarumaImprimeRelatorioGerencialECF = False
                            Exit Function
                        End If
                    End If
                Loop

                ' Prints any text still held after the loop ends.
                If tx <> "" Then
                    iRet = 0
                    iRet = iRGImprimirTexto_ECF_Daruma(tx)
                    tx = Nullo

                    If iRet <> 1 Then
                        DarumaRetornoErro = DarumaRetornoECF(True)
                        If Not ErroLeve Then
                            DarumaImprimeRelatorioGerencialECF = False
                            Exit Function
                        End If
                    End If
                End If

                ' Exit Function inside the Using block also disposes the reader.
                ArqLeitor.Close()
                End Using
                DarumaImprimeRelatorioGerencialECF = True
                Exit Function
            End If
            iRet = 0
            iRet = iRGImprimirTexto_ECF_Daruma(TextoECF)

            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaImprimeRelatorioGerencialECF = True
                    Exit Function
                Else
                    DarumaImprimeRelatorioGerencialECF = False
                    Exit Function
                End If
            End If

            DarumaRetornoTexto = Trim(DarumaRetornoTexto)

            DarumaImprimeRelatorioGerencialECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes one library registry value and applies the same success and light-error rules.
    ''' </summary>
    Public Function DarumaAlteraRegistryECF(ByVal Chave As String, ByVal Valor As String) As Boolean
        DarumaAlteraRegistryECF = False
        frmClear(-1)
        Try
            iRet = 0
            iRet = regAlterarValor_Daruma(Chave, Valor)

            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaAlteraRegistryECF = True
                    Exit Function
                Else
                    DarumaAlteraRegistryECF = False
                    Exit Function
                End If
            End If

            DarumaAlteraRegistryECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function DarumaValorRegistryECF(ByVal Produto As String, ByVal Chave As String) As Boolean
        DarumaValorRegistryECF = False

        ' Prepares the shared buffer with 50 before the library writes the key's value into
        ' DarumaRetornoTexto.
        frmClear(50)

        Try
            iRet = 0
            iRet = regRetornaValorChave_DarumaFramework(Produto, Chave, DarumaRetornoTexto)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaValorRegistryECF = True
                    Exit Function
                Else
                    DarumaValorRegistryECF = False
                    Exit Function
                End If
            End If

            DarumaRetornoTexto = Trim(DarumaRetornoTexto)

            DarumaValorRegistryECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes the six software-house values straight to the Windows registry under HKLM, with no
    ''' library call.
    ''' </summary>
    Public Function DarumaConfiguraSoftHouseECF(ByVal CNPJ As String, ByVal IE As String, ByVal IM As String, ByVal IdAplicativo As String, ByVal RazaoSocial As String, ByVal VersaoAplicativo As String) As Boolean
        Dim regKey As Microsoft.Win32.RegistryKey
        Dim regKey2 As Microsoft.Win32.RegistryKey

        DarumaConfiguraSoftHouseECF = False
        Try

            regKey = Microsoft.Win32.Registry.LocalMachine
            ' OpenSubKey returns Nothing when the key is missing. The SetValue calls then throw,
            ' and the function shows the message and returns False. Writing under HKLM also
            ' requires administrative rights.
            regKey2 = regKey.OpenSubKey("Software\Daruma\ECF\RFD", True)

            regKey2.SetValue("SwHouse_CNPJ", CNPJ)
            regKey2.SetValue("SwHouse_IE", IE)
            regKey2.SetValue("SwHouse_IM", IM)
            regKey2.SetValue("SwHouse_NomeAplicativo", IdAplicativo)
            regKey2.SetValue("SwHouse_RazaoSocial", RazaoSocial)
            regKey2.SetValue("SwHouse_VersaoAplicativo", VersaoAplicativo)

            DarumaConfiguraSoftHouseECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function DarumaConfiguraAplicativoECF(ByVal aplTexto1 As String, ByVal aplTexto2 As String, ByVal Erro As Boolean) As Boolean
        DarumaConfiguraAplicativoECF = False
        frmClear(-1)
        Try
            iRet = 0
            ' The 42-character limit includes the "Aplicativo:" prefix, which is 11 characters, so
            ' only the first 31 characters of aplTexto1 are kept.
            iRet = regAlterarValor_Daruma("ECF\MensagemApl1", Mid("Aplicativo:" & aplTexto1, 1, 42))

            If iRet = 1 Then
                iRet = 0
                ' The second message is written only after the first one succeeded.
                iRet = regAlterarValor_Daruma("ECF\MensagemApl2", Mid(aplTexto2, 1, 42))
            End If

            ' With Erro False, a failure returns False without looking up the error. With Erro
            ' True, the lookup runs and ErroLeve decides.
            If iRet <> 1 Then
                If Erro = True Then
                    DarumaRetornoErro = DarumaRetornoECF(True)
                Else
                    DarumaConfiguraAplicativoECF = False
                    Exit Function
                End If
                If ErroLeve Then
                    DarumaConfiguraAplicativoECF = True
                    Exit Function
                Else
                    DarumaConfiguraAplicativoECF = False
                    Exit Function
                End If
            End If

            DarumaConfiguraAplicativoECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens the cash drawer and shows a message only for errors that are not light.
    ''' </summary>
    Public Function DarumaAbreGavetaECF() As Boolean
        DarumaAbreGavetaECF = False
        frmClear(-1)
        Try
            iRet = 0
            iRet = eAbrirGaveta_ECF_Daruma()

            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaAbreGavetaECF = True
                    Exit Function
                Else
                    MsgBox("Erro na abertura de gaveta !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    DarumaAbreGavetaECF = False
                    Exit Function
                End If
            End If

            DarumaRetornoTexto = Trim(DarumaRetornoTexto)

            DarumaAbreGavetaECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the drawer status number and stores it as text in DarumaRetornoTexto. It starts at 0
    ''' before the call.
    ''' </summary>
    Public Function DarumaGavetaEstado() As Boolean
        DarumaRetornoTexto = 0
        Try

            DarumaGavetaEstado = False

            Dim Gaveta As Integer = 0

            iRet = rStatusGaveta_ECF_Daruma(Gaveta)
            If iRet <> 1 Then
                ' No error lookup runs here, so ErroLeve keeps the value left by the previous
                ' device call.
                If ErroLeve Then
                    DarumaRetornoTexto = Trim(Gaveta)

                    DarumaGavetaEstado = True
                    Exit Function
                Else
                    DarumaGavetaEstado = False
                    Exit Function
                End If
            End If

            DarumaRetornoTexto = Trim(Gaveta)

            DarumaGavetaEstado = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


End Module
