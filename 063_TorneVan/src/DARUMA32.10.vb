' Wraps calls to the DarumaFrameWork fiscal printer (ECF) library in DeclaracoesDaruma as Boolean
' functions. They check the printer clock, coupon, on-line and Z-reduction status, identify the
' consumer, read registers, toggle daylight saving and download MFD data or fiscal report files.
' Most follow one pattern: set the result to False, call frmClear, zero the module-level iRet,
' call the library and treat a return of 1 as success. On any other return they store
' DarumaRetornoECF's text in DarumaRetornoErro and, where ErroLeve is consulted, still report True
' so the caller can go on. Replies land in the shared DarumaRetornoTexto or in ByRef arguments, so
' callers must read them before the next call overwrites them.
Imports System.IO
Imports System.Runtime.InteropServices
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet

Partial Module DARUMA32

#Region "VARIAVEIS"
#End Region

#Region "FUNCOES"

#Region "Rotinas de uso interno"

    ''' <summary>
    ''' Compares the printer clock with the PC clock and returns True only when they differ by at
    ''' most 15 minutes. A failed read, an unparseable date or an exception all leave the result
    ''' False.
    ''' </summary>
    Public Function DarumaChecaDataECF() As Boolean
        DarumaChecaDataECF = False
        frmClear(-1)

        Try
            Dim ECFData, ECFHora, Barra, Dois_Pontos, Separador, DataECF, PCData, PCHora As String
            Dim minutosPC, minutosECF As Integer
            ' The library fills these fixed-width buffers in place, so they must be pre-sized: 8
            ' characters for the date and 6 for the time.
            ECFData = Space(8)
            ECFHora = Space(6)
            iRet = 0

            iRet = DeclaracoesDaruma.rDataHoraImpressora_ECF_Daruma(ECFData, ECFHora)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                DarumaChecaDataECF = False
                Exit Function
            End If

            Separador = ""
            Barra = "/"
            Dois_Pontos = ":"
            ' Takes characters 1-2, 3-4 and 7-8 and skips 5-6, giving a two-digit year. For
            ' example "25122023" becomes "25/12/23".
            DataECF = Mid(ECFData, 1, 2) & Barra & Mid(ECFData, 3, 2) & Barra & Mid(ECFData, 7, 2)
            ' Despite its name, PCData holds the printer's time: "143005" becomes "14:30:05".
            PCData = Mid(ECFHora, 1, 2) & Dois_Pontos & Mid(ECFHora, 3, 2) & Dois_Pontos & Mid(ECFHora, 5, 2)

            If IsDate(DataECF) Then
                ' DateDiff "n" counts minute boundaries crossed. With the printer at 14:30:05 and
                ' the PC at 14:47:00 it gives 17, and a printer clock ahead of the PC gives a
                ' negative value.
                minutosPC = DateDiff("n", CDate(DataECF & Space(1) & PCData), Now)
            Else
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Exclamation, "ECF")
                Exit Function
            End If

            minutosECF = minutosPC
            ' Takes the absolute value, so a printer clock that is ahead and one that is behind
            ' are judged the same way.
            If minutosECF < 0 Then minutosECF = minutosECF * -1

            ' The tolerance is inclusive. A 15-minute gap passes, while the 17 minutes of the
            ' example shows the mismatch message and returns False.
            If minutosECF > 15 Then
                MsgBox("Data/Hora do computator diferente do ECF, verifique no Windows..." & _
                        Chr(13) & Chr(13) & _
                        "Data Impressora: " & DataECF & " - " & PCData & _
                        Chr(13) & _
                        "Data Windows   : " & Format(Now, "dd/MM/yy") & " - " & Now.ToLongTimeString() _
                , MsgBoxStyle.Exclamation, "ECF")
            Else
                DarumaChecaDataECF = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the status query itself succeeds. The coupon status is left, trimmed, in
    ''' DarumaRetornoTexto for the caller to interpret. MostraErro only controls whether
    ''' DarumaRetornoECF displays the error.
    ''' </summary>
    Public Function DarumaChecaCupomFiscalECF(Optional ByVal MostraErro As Boolean = True) As Boolean
        DarumaChecaCupomFiscalECF = False
        frmClear(2)

        Try
            iRet = 0
            iRet = DeclaracoesDaruma.rCFVerificarStatus_ECF_Daruma(DarumaRetornoTexto, 0)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(MostraErro)
                DarumaChecaCupomFiscalECF = False
                Exit Function
            End If
            DarumaRetornoTexto = Trim(DarumaRetornoTexto)
            DarumaChecaCupomFiscalECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function DarumaChecaRelatorioGerencialECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Checks the printer in up to two stages: whether it answers at all, then, when vdLinhaOK is
    ''' True, whether the binary status reports it on line. With vdLinhaOK False a successful first
    ''' stage is enough.
    ''' </summary>
    Public Function DarumaChecaLigadoECF(ByVal Exibe As Boolean, Optional ByVal vdLinhaOK As Boolean = True) As Boolean
        DarumaChecaLigadoECF = False
        frmClear(-1)

        Try
            iRet = 0
            iRet = DeclaracoesDaruma.rVerificarImpressoraLigada_ECF_Daruma()
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(Exibe)
                ' A light error still counts as "on", so callers are not blocked by it.
                If ErroLeve Then
                    DarumaChecaLigadoECF = True
                Else
                    DarumaChecaLigadoECF = False
                End If
                Exit Function
            End If
            DarumaRetornoTexto = Trim(DarumaRetornoTexto)
            DarumaChecaLigadoECF = True

            frmClear(-1)
            If vdLinhaOK = True Then
                iRet = 0
                ' The binary status reply overwrites DarumaRetornoTexto, replacing the trimmed
                ' text kept from the first call.
                iRet = DeclaracoesDaruma.rStatusImpressoraBinario_ECF_Daruma(DarumaRetornoTexto)
                If iRet <> 1 Then
                    DarumaRetornoErro = DarumaRetornoECF(True)
                    If ErroLeve Then
                        DarumaChecaLigadoECF = True
                    Else
                        DarumaChecaLigadoECF = False
                    End If
                    Exit Function
                End If
                ' A "1" at position 5 (length 1) of the trimmed binary status is treated as off
                ' line. It returns False and asks the user to press the on-line button. Any other
                ' character, including an empty result, counts as on line.
                If ClassesEpson.Meio(Trim(DarumaRetornoTexto), 5, 1) <> "1" Then
                    DarumaChecaLigadoECF = True
                Else
                    DarumaChecaLigadoECF = False
                    MsgBox("Verifique o botão de on line da impressora !", MsgBoxStyle.Critical, "ECF")
                End If
            Else
                DarumaChecaLigadoECF = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the Z-reduction query succeeds. The pending-reduction answer itself stays,
    ''' trimmed, in DarumaRetornoTexto for the caller to inspect.
    ''' </summary>
    Public Function DarumaChecaZPendenteECF() As Boolean
        DarumaChecaZPendenteECF = False
        frmClear(2)

        Try
            iRet = 0
            iRet = DeclaracoesDaruma.rVerificarReducaoZ_ECF_Daruma(DarumaRetornoTexto)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                DarumaChecaZPendenteECF = False
                Exit Function
            End If
            DarumaRetornoTexto = Trim(DarumaRetornoTexto)
            DarumaChecaZPendenteECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends the consumer's name, address and tax id to the open coupon. It returns True on success
    ''' or on a light error.
    ''' </summary>
    Public Function DarumaIdentificaConsumidorECF(ByVal Cliente As String, _
                                ByVal Endereco As String, ByVal CPF_CNPJ As String) As Boolean

        DarumaIdentificaConsumidorECF = False
        frmClear(-1)

        Try
            ' In VB a String equals Nothing both when it is null and when it is empty. These lines
            ' therefore only turn null into "", so the library never receives a null string.
            If Cliente = Nothing Then Cliente = ""
            If Endereco = Nothing Then Endereco = ""
            If CPF_CNPJ = Nothing Then CPF_CNPJ = ""
            iRet = 0
            iRet = DeclaracoesDaruma.iCFIdentificarConsumidor_ECF_Daruma(Cliente, Endereco, CPF_CNPJ)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaIdentificaConsumidorECF = True
                Else
                    DarumaIdentificaConsumidorECF = False
                End If
                Exit Function
            End If
            DarumaRetornoTexto = Trim(DarumaRetornoTexto)
            DarumaIdentificaConsumidorECF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The Daruma files are looked for in the Windows system directory, whose path has no trailing
    ''' backslash.
    ''' </summary>
    Public Function GetDarumaDirectory() As String
        Return System.Environment.SystemDirectory
    End Function

    Public Function GetDarumaFilePath(ByVal fileName As String) As String
        ' Plain concatenation with no separator, so fileName must begin with "\". For example
        ' "\X.TXT" gives "C:\Windows\system32\X.TXT".
        Return GetDarumaDirectory() & fileName
    End Function

    ''' <summary>
    ''' Builds the output file name for a report and period type. COO and DRZ ranges give
    ''' "ATO_&lt;report&gt;_&lt;type&gt;.TXT", such as "ATO_&lt;report&gt;_COO.TXT", using the enum
    ''' member names. Any type not listed returns "".
    ''' </summary>
    Public Function GetReportFileName(ByVal report As DarumaReport, ByVal type As DarumaReportType) As String
        Dim Retorno As String = ""

        Select Case type
            Case DarumaReportType.MovimentDate
                Retorno = GetReportFileNameMovimentDate(report)
            Case DarumaReportType.COO, DarumaReportType.DRZ
                Retorno = String.Format("ATO_{0}_{1}.TXT", report.ToString, type.ToString)
        End Select

        Return Retorno

    End Function

    ''' <summary>
    ''' SPED and SINTEGRA have fixed file names. Every other report gets
    ''' "ATO_&lt;report&gt;_DATA.TXT".
    ''' </summary>
    Private Function GetReportFileNameMovimentDate(ByVal report As DarumaReport) As String
        Dim Retorno As String = ""

        Select Case report
            Case DarumaReport.SPED
                Retorno = "SPED_DRM.TXT"
            Case DarumaReport.SINTEGRA
                Retorno = "SINTEGRA.TXT"
            Case Else
                Retorno = String.Format("ATO_{0}_DATA.TXT", report.ToString)
        End Select

        Return Retorno
    End Function

    ''' <summary>
    ''' Returns False only when DarumaFrameWork.DLL is missing from the system directory. The XML
    ''' check never changes the result.
    ''' </summary>
    Public Function DarumaInicializaFrameworkXML() As Boolean
        Dim NomeArquivoXML As String
        Dim NomeArquivoDLL As String
        Dim DiretorioSYS As String
        Dim recebidoNParamXML As String = New String(" "c, 21)
        DarumaInicializaFrameworkXML = True
        DiretorioSYS = System.Environment.SystemDirectory
        NomeArquivoXML = DiretorioSYS & "\DarumaFrameWork.xml"
        NomeArquivoDLL = DiretorioSYS & "\DarumaFrameWork.DLL"
        If Not IO.File.Exists(NomeArquivoDLL) Then
            MsgBox("Arquivo DarumaFrameWork.DLL não encontrado no diretório de sistema (" & DiretorioSYS & ")." & vbCrLf & "Não é possivel continuar!", MsgBoxStyle.Exclamation, "Configurando ECF")
            DarumaInicializaFrameworkXML = False
        Else
            ' When DarumaFrameWork.xml is absent, one information query (index "78", 21-character
            ' buffer) is sent. Its return code and any exception are ignored.
            If Not IO.File.Exists(NomeArquivoXML) Then
                Try
                    iRet = 0
                    iRet = DeclaracoesDaruma.rRetornarInformacao_ECF_Daruma("78", recebidoNParamXML)
                Catch ex As System.Exception
                End Try
            End If
        End If
    End Function

    ''' <summary>
    ''' Exports fiscal memory data for a date or COO range. For layout "1" it first downloads the
    ''' binary MFD file, copies it to the download folder with a signed text version, and lets the
    ''' user stop there. It then generates the report text file and hands it to
    ''' ComCLF.trataCOTEPE1704. True means that processing succeeded, the user stopped after the
    ''' binary, or the error was light.
    ''' </summary>
    Public Function DarumaDownloadMFD201(ByVal TipoLayout As String, ByVal DadoInicial As String, ByVal DadoFinal As String, ByVal TipoDownload As String) As Boolean

        Dim StrNomeArquivoImput, StrNomeCompletoArquivoTexto As String
        Dim atoDescricao, RazaoSocial As String
        Dim StrTipoLayout As String
        Dim CAMINHOMFD As String = ""

        DarumaDownloadMFD201 = False

        frmClear(-1)

        Dim Seg As New ClassesSelleRioNet.ClasseSegurancaInterna
        Try


            ' TipoLayout is a String compared with numbers, so "0" becomes "MF", "1" becomes "MFD"
            ' and anything else becomes "TDM".
            If TipoLayout = 0 Then
                StrTipoLayout = "MF"
            ElseIf TipoLayout = 1 Then
                StrTipoLayout = "MFD"
            Else
                StrTipoLayout = "TDM"
            End If

            ' "D" selects a date range reformatted as ddMMyyyy, e.g. "05/03/2024" becomes
            ' "05032024" (CDate follows the current culture). "C" selects a COO range zero-padded
            ' to six digits, e.g. "42" becomes "000042". Any other value is passed through
            ' unchanged, and CAMINHOMFD stays "".
            If TipoDownload = "D" Then
                TipoDownload = "DATAM"
                CAMINHOMFD = "DATA"
                DadoInicial = Format(CDate(DadoInicial), "ddMMyyyy")
                DadoFinal = Format(CDate(DadoFinal), "ddMMyyyy")
            ElseIf TipoDownload = "C" Then
                TipoDownload = "COO"
                CAMINHOMFD = "COO"
                DadoInicial = Format(CInt(DadoInicial), "000000")
                DadoFinal = Format(CInt(DadoFinal), "000000")
            End If

            If TipoLayout = "1" Then
                StrNomeCompletoArquivoTexto = ClassesSelleRioNet.Configuracoes.Config.CaminhoDownloadAplicativo & "\" & ClassesSelleRioNet.Configuracoes.Config.NomeArquivoMFD & ".txt"
                atoDescricao = "ATO_" & StrTipoLayout & "_" & CAMINHOMFD & ".TDM"
                Dim StrBinario As String = ClassesSelleRioNet.Configuracoes.Config.CaminhoDownloadAplicativo & "\" & ClassesSelleRioNet.Configuracoes.Config.NomeArquivoMFD & ".mfd"

                ' Only the bare file name is passed. The result is then copied from the root of
                ' C:, so the copy assumes the library writes it there.
                iRet = DeclaracoesDaruma.rEfetuarDownloadMFD_ECF_Daruma(TipoDownload, DadoInicial, DadoFinal, ClassesSelleRioNet.Configuracoes.Config.NomeArquivoMFD & ".mfd")
                If iRet <> 1 Then
                    ' Converts the integer return code to text so it can be matched against the
                    ' known MFD error codes. Codes not listed fall through to the generic
                    ' DarumaRetornoECF handling.
                    Dim RetMFD As String = Trim(iRet)
                    If RetMFD = "-2" Then
                        MsgBox("Parâmetro Inválido!", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, ClassesSelleRioNet.Configuracoes.Config.paf_aplicativo)
                    ElseIf RetMFD = "-100" Then
                        MsgBox("Arquivo .MFD Corrompido", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, ClassesSelleRioNet.Configuracoes.Config.paf_aplicativo)
                    ElseIf RetMFD = "-110" Then
                        MsgBox("Período sem movimento", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, ClassesSelleRioNet.Configuracoes.Config.paf_aplicativo)
                    ElseIf RetMFD = "-109" Then
                        MsgBox("Data final é maior que a data do movimento da última Redução Z emitida", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, ClassesSelleRioNet.Configuracoes.Config.paf_aplicativo)
                    ElseIf RetMFD = "-108" Then
                        MsgBox("Data inicial e data final é menor que o 1º documento emitido", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, ClassesSelleRioNet.Configuracoes.Config.paf_aplicativo)
                    Else
                        DarumaRetornoErro = DarumaRetornoECF(True)
                    End If

                    If ErroLeve Then
                        DarumaDownloadMFD201 = True
                    Else
                        DarumaDownloadMFD201 = False
                    End If
                    Exit Function
                End If

                ' Overwrites any earlier binary in the download folder. The signed text file is
                ' then produced from that copy, not from the file in C:\.
                IO.File.Copy("C:\" & ClassesSelleRioNet.Configuracoes.Config.NomeArquivoMFD & ".mfd", StrBinario, True)
                Seg.PAFGeraArquivoTextoAssinado(StrBinario, StrNomeCompletoArquivoTexto)

                Dim msg As String = String.Format("O arquivo binário foi gerado com sucesso em {0}.{1}Deseja abrir o local do arquivo?", StrBinario, vbCrLf)
                Dim msgRes As MsgBoxResult = MsgBox(msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, ClassesSelleRioNet.Configuracoes.Config.paf_nome)

                If msgRes = MsgBoxResult.Yes Then
                    Process.Start(ClassesSelleRioNet.Configuracoes.Config.CaminhoDownloadAplicativo)
                End If

                ' Answering No ends with True after the binary stage. Yes falls through to the
                ' report generation shared with the other layouts.
                If MsgBox("Deseja gerar o arquivo formatado?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, ClassesSelleRioNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                    DarumaDownloadMFD201 = True
                    Exit Function
                End If

            End If


            ' For example layout "1" with TipoDownload "C" gives "ATO_MFD_COO.txt". This is the
            ' name later read from C:\.
            StrNomeArquivoImput = "ATO_" & StrTipoLayout & "_" & CAMINHOMFD & ".txt"

            ' Old copies are deleted from both folders first, so the file read below cannot be one
            ' left over from an earlier run.
            If IO.File.Exists(ClassesSelleRioNet.Configuracoes.Config.CaminhoDownloadAplicativo & "\" & StrNomeArquivoImput) Then
                IO.File.Delete(ClassesSelleRioNet.Configuracoes.Config.CaminhoDownloadAplicativo & "\" & StrNomeArquivoImput)
            End If

            If IO.File.Exists("C:\" & StrNomeArquivoImput) Then
                IO.File.Delete("C:\" & StrNomeArquivoImput)
            End If

            ' Uses the expanded TipoDownload ("DATAM" or "COO") and the reformatted range values
            ' from above.
            iRet = DeclaracoesDaruma.rGerarRelatorio_ECF_Daruma(StrTipoLayout, TipoDownload, DadoInicial, DadoFinal)
            If iRet <> 1 Then
                Dim RetMFD As String = Trim(iRet)
                If RetMFD = "-2" Then
                    MsgBox("Parâmetro Inválido!", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, ClassesSelleRioNet.Configuracoes.Config.paf_aplicativo)
                ElseIf RetMFD = "-100" Then
                    MsgBox("Arquivo .MFD Corrompido", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, ClassesSelleRioNet.Configuracoes.Config.paf_aplicativo)
                ElseIf RetMFD = "-110" Then
                    MsgBox("Período sem movimento", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, ClassesSelleRioNet.Configuracoes.Config.paf_aplicativo)
                ElseIf RetMFD = "-109" Then
                    MsgBox("Data final é maior que a data do movimento da última Redução Z emitida", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, ClassesSelleRioNet.Configuracoes.Config.paf_aplicativo)
                ElseIf RetMFD = "-108" Then
                    MsgBox("Data inicial e data final é menor que o 1º documento emitido", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, ClassesSelleRioNet.Configuracoes.Config.paf_aplicativo)
                Else
                    DarumaRetornoErro = DarumaRetornoECF(True)
                End If

                If ErroLeve Then
                    DarumaDownloadMFD201 = True
                Else
                    DarumaDownloadMFD201 = False
                End If
                Exit Function
            Else
                ' Runs before trataCOTEPE1704, which reads the generated file from C:\. The
                ' function returns True only when that processing returns True.
                ClassesSelleRioNet.ClasseFuncoesGerais.CapturaSerieECF(True)

                If ComCLF.trataCOTEPE1704(("C:\" & StrNomeArquivoImput), _
                                          TipoLayout, _
                                          DadoInicial, _
                                          DadoFinal) Then
                    DarumaDownloadMFD201 = True
                End If
            End If

        Catch ex As Exception
            ' Exceptions, including failed copies or date and number conversions, are logged
            ' instead of shown. The result stays False unless already set.
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString(), True)
        End Try

    End Function

    ''' <summary>
    ''' Reads register index 91 into a 20-character buffer and leaves it, trimmed, in
    ''' DarumaRetornoTexto. On a light error it returns True without updating DarumaRetornoTexto.
    ''' </summary>
    Public Function DarumaRetornaIEMDF() As Boolean
        DarumaRetornaIEMDF = False
        frmClear(4)
        Try
            Dim Registrador, recebidoNParam As String
            Registrador = Space(20)
            iRet = 0
            iRet = DeclaracoesDaruma.rRetornarInformacao_ECF_Daruma(CStr(91), Registrador)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaRetornaIEMDF = True
                Else
                    DarumaRetornaIEMDF = False
                End If
                Exit Function
            Else
                DarumaRetornoTexto = Trim(Registrador)
                DarumaRetornaIEMDF = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the movement date (index 70) into data and returns True whenever the query succeeds.
    ''' data holds either the dd/MM/yy form or the raw buffer, so callers must check it with IsDate
    ''' themselves.
    ''' </summary>
    Public Function DarumaBuscaDataMovimentoECF(ByRef data As String) As Boolean
        DarumaBuscaDataMovimentoECF = False
        frmClear(-1)

        Try
            Dim ECFData, ECFHora, Barra, Dois_Pontos, Separador As String
            ECFData = Space(8)
            ECFHora = Space(6)
            iRet = 0
            iRet = DeclaracoesDaruma.rRetornarInformacao_ECF_Daruma(CStr(70), ECFData)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                ' The error text is shown here as well as through DarumaRetornoECF(True), so the
                ' user may see it twice.
                MsgBox(DarumaRetornoErro)
                DarumaBuscaDataMovimentoECF = False
                Exit Function
            Else
                ' If the dd/MM/yy form is not a valid date, e.g. from a buffer of spaces, the raw
                ' 8 characters are returned as they are. "15032024" is returned as "15/03/24".
                If Not IsDate(Mid(ECFData, 1, 2) & "/" & Mid(ECFData, 3, 2) & "/" & Mid(ECFData, 7, 2)) Then
                    data = (ECFData)
                    DarumaBuscaDataMovimentoECF = True
                Else
                    data = Mid(ECFData, 1, 2) & "/" & Mid(ECFData, 3, 2) & "/" & Mid(ECFData, 7, 2)
                    DarumaBuscaDataMovimentoECF = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the printer's date as dd/MM/yy and its time as HH:mm:ss through the ByRef arguments,
    ''' built the same way as in DarumaChecaDataECF.
    ''' </summary>
    Public Function DarumaBuscaDataHoraECF(ByRef DataECF As String, ByRef HoraECF As String) As Boolean
        DarumaBuscaDataHoraECF = False
        frmClear(-1)
        Try
            Dim ECFData, ECFHora, Barra, Dois_Pontos, Separador As String
            ECFData = Space(8)
            ECFHora = Space(6)
            iRet = 0

            iRet = DeclaracoesDaruma.rDataHoraImpressora_ECF_Daruma(ECFData, ECFHora)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                DarumaBuscaDataHoraECF = False
                Exit Function
            End If

            Separador = ""
            Barra = "/"
            Dois_Pontos = ":"
            ' Both ByRef outputs are written before validation, so after an invalid date the
            ' caller still receives the formatted but unusable strings along with False.
            DataECF = Mid(ECFData, 1, 2) & Barra & Mid(ECFData, 3, 2) & Barra & Mid(ECFData, 7, 2)
            HoraECF = Mid(ECFHora, 1, 2) & Dois_Pontos & Mid(ECFHora, 3, 2) & Dois_Pontos & Mid(ECFHora, 5, 2)

            If IsDate(DataECF) Then
                DarumaBuscaDataHoraECF = True
            Else
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Exclamation, "ECF")
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Habilita chooses between the enable and disable daylight-saving calls. A light error is
    ''' reported as True, like a success.
    ''' </summary>
    Public Function DarumaProgramaHorarioVerao(ByVal Habilita As Boolean) As Boolean
        DarumaProgramaHorarioVerao = False
        frmClear(-1)
        Try
            iRet = 0
            If Habilita Then
                iRet = DeclaracoesDaruma.confHabilitarHorarioVerao_ECF_Daruma()
            Else
                iRet = DeclaracoesDaruma.confDesabilitarHorarioVerao_ECF_Daruma()
            End If
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    DarumaProgramaHorarioVerao = True
                Else
                    DarumaProgramaHorarioVerao = False
                End If
                Exit Function
            Else
                DarumaProgramaHorarioVerao = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reads information index 140 and keeps only the 6 characters starting at position 935 of the
    ''' reply in DarumaRetornoTexto. That slice is the value the caller reads.
    ''' </summary>
    Public Function DarumaVerificaCOOUltimaReducaoZ() As Boolean
        DarumaVerificaCOOUltimaReducaoZ = False
        frmClear(1164)
        Try
            iRet = 0
            iRet = DeclaracoesDaruma.rRetornarInformacao_ECF_Daruma(CStr(140), DarumaRetornoTexto)
            If iRet <> 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    ' On a light error the same slice is taken from whatever DarumaRetornoTexto
                    ' holds after the failed call, and True is returned.
                    DarumaRetornoTexto = Mid(DarumaRetornoTexto, 935, 6)
                    DarumaVerificaCOOUltimaReducaoZ = True
                Else
                    DarumaVerificaCOOUltimaReducaoZ = False
                End If
                Exit Function
            End If
            DarumaRetornoTexto = Mid(DarumaRetornoTexto, 935, 6)
            DarumaVerificaCOOUltimaReducaoZ = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#End Region

End Module
