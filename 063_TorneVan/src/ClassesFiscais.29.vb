' Fiscal printer helpers that pick their behaviour from a printer model string. They write an
' auxiliary security file from the grand total and serial number, and run framework XML and
' registry setup in a fixed three-step order. They also filter and sign exported memory files into
' the download folder, and ask the device about daylight saving and its date and time. Shared
' state goes through fields such as RetornoTexto, RetornoErro and arzGNDE, and through Config,
' which holds paths and persisted printer values. Model strings must match the Case labels
' exactly, including spaces and case.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.ClasseConstantes
Imports ClassesMisterChefNet.ClasseExtras

Partial Public Class ClassesFiscais

    ''' <summary>
    ''' Takes the grand total from the device when ConsultaGTECF is True, or else from the stored
    ''' Config value plus ValorAdicional. It builds the security text from the serial, that total
    ''' and the MD5 value, then writes it to Config.arqECFseg. Config serial and grand total are
    ''' updated only after the write succeeds, so a failed write leaves the stored values as they
    ''' were.
    ''' </summary>
    Public Function FileAuxiliarECF(ByVal ModeloECF As String, ByVal ConsultaGTECF As Boolean, ByVal SerieNumero As String, ByVal ValorAdicional As Double) As Boolean
        Try
            Dim mLINE As String
            If ConsultaGTECF = True Then
                If ChecaGrandeTotal(ModeloECF) = False Then
                    Return False
                Else
                    ' After a successful check the total is read from ExibeRetorno, trimmed, and
                    ' kept in the shared arzGNDE field.
                    arzGNDE = Trim(ExibeRetorno)
                End If
            Else
                Call ClassesMisterChefNet.ClasseFuncoesGerais.CapturaSerieECF(True)
                ' Worked example: a stored total of "1500" with ValorAdicional 25.5 gives 1525.5,
                ' turned back to text in the current culture's number format. A non-numeric stored
                ' total makes CDbl throw, which ends in the Catch.
                arzGNDE = CStr(CDbl(ClassesMisterChefNet.Configuracoes.Config.ConfigGrandeECF) + ValorAdicional)
            End If
            ' The MD5 value is generated once and cached in Config, so later calls reuse it
            ' instead of recomputing.
            If ClassesMisterChefNet.Configuracoes.Config.ConfigMD5ECF Is Nothing Or ClassesMisterChefNet.Configuracoes.Config.ConfigMD5ECF = "" Then
                ClassesMisterChefNet.Configuracoes.Config.ConfigMD5ECF = ClassesMisterChefNet.ClasseFuncoesGerais.GeraMD5AnexoIII()
            End If
            mLINE = ComCLS.GeraTextoECFSeguranca(SerieNumero, arzGNDE, ClassesMisterChefNet.Configuracoes.Config.ConfigMD5ECF)
            ' Empty security text aborts before any file is written; Exit Function returns the
            ' default False.
            If Trim(mLINE) = "" Then
                ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
                MsgBox("Erro ao gerar o arquivo de configuração auxiliar do ECF !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "ECF")
                Exit Function
            End If
            If ComCLS.WriteFileIO(Config.arqECFseg, mLINE, True) = True Then
                Config.ConfigSerieECF = SerieNumero
                Config.ConfigGrandeECF = arzGNDE
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Exceptions are logged and the function then returns the default False.
            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, , , True)
        End Try
    End Function

    ''' <summary>
    ''' Returns the trimmed RetornoTexto left by CapturaSerieECF. When the capture fails or throws,
    ''' no Return runs and the result is Nothing.
    ''' </summary>
    Public Function GetSerieEcf(ByVal ModeloECF As String) As String
        Try
            If CapturaSerieECF(ModeloECF, True) Then
                Return Trim(RetornoTexto)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, , , True)
        End Try
    End Function

    ''' <summary>
    ''' Runs XML creation, parameter write and registry change in that order and stops at the first
    ''' failure with a message. Later steps therefore never run on a half-built setup. MErr is
    ''' filled ByRef by the parameter write and shown in its message.
    ''' </summary>
    Public Function ConfiguraDaruma(ByVal modeloImpressora As String) As Boolean

        Dim MErr As String = ""
        Dim valResultado As Boolean = InicializaFrameworkXML(modeloImpressora)

        If valResultado = False Then
            MsgBox("Falha na Inicialização da DarumaFramework (criação do XML)", MsgBoxStyle.Exclamation, Config.paf_nome)
            Return False
        End If

        valResultado = GravaParametroXML(modeloImpressora, MErr)
        If valResultado = False Then
            MsgBox("Falha ao gravar parametros em DarumaFrameWork.xml." + vbCrLf + vbCrLf + MErr, MsgBoxStyle.Exclamation, Config.paf_nome)
            Return False
        End If

        valResultado = AlteraRegistry(modeloImpressora, Config.ConfigEstado, Config.ConfigVersao, Config.ConfigRelease, "")
        If valResultado = False Then
            MsgBox("Falha na Alteração do Registry Windows referente a ECF Daruma.", MsgBoxStyle.Exclamation, Config.paf_nome)
            Return False
        End If

        Return True

    End Function

    Public Function InicializaFrameworkXML(ByVal ModeloECF As String) As Boolean
        'Daruma
        Dim fResultado As Boolean = True
        Try
            ' VB Case blocks do not fall through, so every empty Case does nothing and leaves
            ' fResultado True. Only the Case holding a call does real work. An unknown model also
            ' returns True but sets RetornoErro.
            Select Case ModeloECF
                Case "AFRAC"
                Case "G-ECF"
                Case "DARUMA 345"
                Case "DARUMA 600"
                    ' The helper's result becomes the return value, so a framework failure reaches
                    ' ConfiguraDaruma as False.
                    fResultado = DarumaInicializaFrameworkXML()
                Case "DARUMA318"
                Case "BEMATECH MP20"
                    'razoavel
                Case "BEMATECH RESTAURANTE"
                Case "BEMATECH MP25"
                    'razoavel
                Case "BEMATECH MP2000"
                Case "BEMATECH MP4200"
                Case "EPSON"
                Case "ZPM"
                Case "ELGIN LOGGER"
                Case "SWEDA MFD"
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
            End Select
        Catch ex As Exception
            fResultado = False
            ' Any exception turns the result False after logging, whatever the model.
            ComCLS.cErro.GravaLogErro(ex,,, True)
        End Try
        Return fResultado
    End Function

    Public Function GravaParametroXML(ByVal ModeloECF As String, ByRef MErr As String) As Boolean
        'Daruma
        Dim fResultado As Boolean = True
        Try
            ' Same no-fall-through dispatch and return rules as InicializaFrameworkXML. MErr is
            ' handed on ByRef so the helper can say why the write failed.
            Select Case ModeloECF
                Case "AFRAC"
                Case "G-ECF"
                Case "DARUMA 345"
                Case "DARUMA 600"
                    fResultado = DarumaGravaParametroXML(MErr)
                Case "DARUMA318"
                Case "BEMATECH MP20"
                    'razoavel
                Case "BEMATECH RESTAURANTE"
                    'MODELO
                Case "BEMATECH MP25"
                    'razoavel
                Case "BEMATECH MP2000"
                Case "BEMATECH MP4200"
                Case "EPSON"
                Case "ZPM"
                Case "ELGIN LOGGER"
                Case "SWEDA MFD"
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
            End Select
        Catch ex As Exception
            fResultado = False
            ComCLS.cErro.GravaLogErro(ex,,, True)
        End Try
        Return fResultado
    End Function

    Public Function AlteraRegistry(ByVal ModeloECF As String,
                                   ByVal uf As String,
                                   ByVal versao As String,
                                   ByVal release As String,
                                   ByVal msg2 As String) As Boolean
        'Daruma
        Dim fResultado As Boolean = True
        Try
            ' Same no-fall-through dispatch and return rules as the two methods above.
            Select Case ModeloECF
                Case "AFRAC"
                Case "G-ECF"
                Case "DARUMA 345"
                Case "DARUMA 600"
                    fResultado = DarumaAlteraRegistry()
                Case "DARUMA318"
                Case "BEMATECH MP20"
                    'razoavel
                Case "BEMATECH RESTAURANTE"
                    'MODELO
                Case "BEMATECH MP25"
                    'razoavel
                Case "BEMATECH MP2000"
                Case "BEMATECH MP4200"
                Case "EPSON"
                Case "ZPM"
                Case "ELGIN LOGGER"
                Case "SWEDA MFD"
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
            End Select
        Catch ex As Exception
            fResultado = False
            ComCLS.cErro.GravaLogErro(ex,,, True)
        End Try
        Return fResultado

    End Function

    ''' <summary>
    ''' Copies the exported file keeping only the record types listed for the chosen layout, signs
    ''' the copy with PAFGeraEAD, then moves it into Config.CaminhoDownloadAplicativo under a
    ''' layout-specific name. Any existing file of that name is replaced. Returns True only when the
    ''' filter step succeeds; otherwise, or on an exception, it logs and returns the default False.
    ''' </summary>
    Public Function trataCOTEPE1704(ByRef strArquivoRetorno As String, ByVal TipoLayout As Integer, ByVal DadoInicial As String, ByVal DadoFinal As String) As Boolean
        Try
            Dim nomeArquivo As String = ""
            Dim nomeArquivoDownload As String = String.Empty
            Dim linhaAEscrever As String = ""
            Dim pathNovoArquivoTXT As String = ""
            Dim fClass As New System.IO.FileInfo(strArquivoRetorno)
            Select Case TipoLayout
                Case 0 'MF
                    ' linhaAEscrever joins three-character record codes; layout 0 keeps E01
                    ' through E13, while layout 3 keeps only E01, E02 and E14 to E16.
                    linhaAEscrever = "E01E02E03E04E05E06E07E08E09E10E11E12E13"
                    nomeArquivo = "MF"
                    nomeArquivoDownload = Config.NomeArquivoMFFormatado
                Case 1 'MFD
                    linhaAEscrever = "E01E02E14E15E16E17E18E19E20E21"
                    nomeArquivo = "MFD"
                    nomeArquivoDownload = Config.NomeArquivoMFDFormatado
                Case 2 'TDM
                    linhaAEscrever = "E01E02E03E04E05E06E07E08E09E10E11E12E13E14E15E16E17E18E19E20E21"
                    nomeArquivo = "TDM"
                    ' Example: a source named ABC.txt gives TDMABC_yyyyMMdd_HHmmss, with the
                    ' current date and time filled in. The ".txt" is added again when the file is
                    ' copied.
                    nomeArquivoDownload = "TDM" + fClass.Name.Replace(".txt", "") + "_" & Now.Date.ToString("yyyyMMdd") & "_" & System.DateTime.Now.ToString("HHmmss")
                Case 3 'RZ
                    linhaAEscrever = "E01E02E14E15E16"
                    nomeArquivo = "RZ"
                    nomeArquivoDownload = "RZ" & fClass.Name.Replace(".txt", "") + "_" & Now.Date.ToString("yyyyMMdd") & "_" & System.DateTime.Now.ToString("HHmmss")
                Case 4 'RFD
                    linhaAEscrever = "E01E02E03E04E05E06E07E08E09E10E11E12E13"
                    nomeArquivo = "RFD"
                    ' When the model string passes this Contains check, the name gets no timestamp
                    ' and both .TXT and .txt are stripped. A rerun then reuses the same name and
                    ' overwrites the earlier file through the delete below.
                    If Config.Config_Perifericos_Modelo_ECF.Contains("BEMATECH") Then
                        nomeArquivoDownload = "RFD" + fClass.Name.Replace(".TXT", "").Replace(".txt", "")
                    Else
                        nomeArquivoDownload = "RFD" + fClass.Name.Replace(".txt", "") + "_" & Now.Date.ToString("yyyyMMdd") & "_" & System.DateTime.Now.ToString("HHmmss")
                    End If
            End Select

            ' The intermediate file sits in the same download folder with its own timestamp suffix
            ' and is removed once copied to the final name.
            pathNovoArquivoTXT = Config.CaminhoDownloadAplicativo & "\" & fClass.Name.Replace(".txt", "") & "_" & Now.Date.ToString("yyyyMMdd") & "_" & System.DateTime.Now.ToString("HHmmss") & ".txt"

            'Gera arquivo .TXT auxiliar de saída com as linhas a menos conforme layout
            If ComCLS.LeGravaArq(strArquivoRetorno, pathNovoArquivoTXT, linhaAEscrever, 1, 3) = True Then
                'LAUDO A1
                EmPAF.PAFGeraEAD(pathNovoArquivoTXT)
                'copia arquivo auxiliar para caminho download
                ComCLS.CopyPath(pathNovoArquivoTXT, Config.CaminhoDownloadAplicativo)
                Dim FileClass As New System.IO.FileInfo(pathNovoArquivoTXT)
                If System.IO.File.Exists(pathNovoArquivoTXT) Then
                    ' File.Copy without the overwrite flag throws if the destination exists, so
                    ' any earlier file with the final name is deleted first.
                    If System.IO.File.Exists(Config.CaminhoDownloadAplicativo + "\" + nomeArquivoDownload + ".txt") Then
                        System.IO.File.Delete(Config.CaminhoDownloadAplicativo + "\" + nomeArquivoDownload + ".txt")
                    End If
                    System.IO.File.Copy(pathNovoArquivoTXT, Config.CaminhoDownloadAplicativo + "\" + nomeArquivoDownload + ".txt")
                    ' Deleting the intermediate leaves only the final-named file in the folder.
                    System.IO.File.Delete(pathNovoArquivoTXT)
                End If
                Dim mensagem As String = String.Format("Arquivo gerado com sucesso em {0}.", Config.CaminhoDownloadAplicativo + "\" + nomeArquivoDownload) + vbNewLine + "Deseja abrir o local do arquivo?"
                If MsgBox(mensagem, MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.SystemModal, Config.paf_nome) = MsgBoxResult.Yes Then
                    ' Starting a process on a folder path opens it in the Windows shell.
                    System.Diagnostics.Process.Start(Config.CaminhoDownloadAplicativo)
                End If
                Return True
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex,,, False)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the device reports daylight saving as active. Depending on the model,
    ''' it searches the fiscal-flag text for a fixed phrase, reads information code "108" expecting
    ''' "1", or reads a state value expecting "1". Communication failures show a message or set
    ''' RetornoErro and return False. "G-ECF", unlisted models and caught exceptions all return the
    ''' False set at the start.
    ''' </summary>
    Public Function VerificaHorarioVerao(ByVal ModeloECF As String, ByVal PortaECF As String) As Boolean

        VerificaHorarioVerao = False

        frmClear("")
        Try

            Select Case ModeloECF

                Case "G-ECF"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechChecaLigadoECF(True) = False Then
                        MsgBox("Erro de comunicacao com o ECF !", MsgBoxStyle.Critical, "ECF")
                        Return False
                    Else
                        RetornoTexto = _ecfBema.AnalisaFlagsFiscais()
                        ' InStr gives a 1-based position that converts to Boolean, so any nonzero
                        ' position counts as found; upper-casing both sides makes the match ignore
                        ' case.
                        If InStr(UCase(RetornoTexto), UCase("Horário de verão selecionado")) Then
                            Return True
                        Else
                            Return False

                        End If
                    End If

                Case "DARUMA 345", "DARUMA 600"
                    Dim lr As Integer = 0
                    Dim lResp As String = " "
                    ' The read counts only when lr is exactly 1; lResp receives the value by
                    ' reference.
                    lr = rRetornarInformacao_ECF_Daruma("108", lResp)
                    If lr <> 1 Then
                        MsgBox("Erro - Comando não realizado no ECF !", MsgBoxStyle.Critical, "ECF")
                        Return False
                    End If
                    If lResp = "1" Then
                        Return True
                    Else
                        Return False
                    End If
                Case "EPSON"
                    If AbrePortaECF("EPSON", PortaECF) = False Then
                        RetornoErro = ClassesEpson.ExibeErro
                        Return False
                    Else
                        If ClassesEpson.EpsonObterEstadoHorarioVerao = False Then
                            RetornoErro = ClassesEpson.ExibeErro
                            Return False
                        Else
                            ' A stored value of "1" means active; anything else returns False.
                            If ClassesEpson.ExibeRetorno = "1" Then
                                Return True
                            Else
                                Return False
                            End If
                        End If
                    End If
                Case "SWEDA MFD"
                    ' The helper's Boolean is returned directly, with no extra message here.
                    Return ClassesSweda.SwedaVerificaHorarioVerao
                Case "ELGIN LOGGER"
                    Dim lretorno As Integer = 0
                    If _ecfElgin.ElginChecaLigadoECF(True) = False Then
                        MsgBox("Erro - Comando não realizado no ECF !", MsgBoxStyle.Critical, "ECF")
                        Return False
                    Else
                        ' Same flag-text search as the branch above, on this model's flag text.
                        RetornoTexto = _ecfElgin.AnalisaFlagsFiscais(True)
                        If InStr(UCase(RetornoTexto), UCase("Horário de verão selecionado")) Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
            End Select


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Passes data and hora by reference to each model's helper, which fills them and supplies the
    ''' result. "G-ECF" and unlisted models return the initial False and leave data and hora as
    ''' passed in.
    ''' </summary>
    Public Function BuscaDataHoraECF(ByVal ModeloECF As String, ByRef data As String, ByRef hora As String) As Boolean

        BuscaDataHoraECF = False

        frmClear("")
        Try

            Select Case ModeloECF

                Case "G-ECF"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    Return _ecfBema.BematechBuscaDataHoraECF(data, hora)
                Case "DARUMA 345", "DARUMA 600"
                    Return DarumaBuscaDataHoraECF(data, hora)
                Case "EPSON"
                    Return ClassesEpson.EpsonBuscaaDataHoraECF(data, hora)
                Case "SWEDA MFD"
                    Return ClassesSweda.SwedaBuscaaDataHoraECF(data, hora)
                Case "ELGIN LOGGER"
                    Return _ecfElgin.ElginBuscaaDataHoraECF(data, hora)
            End Select


        Catch ex As Exception
            ' Exceptions show their message and the function returns the initial False.
            MsgBox(ex.Message)
        End Try

    End Function

End Class
