' Drives fiscal-printer (ECF) operations through the BemaFI32 library: file downloads,
' memory-fiscal readings, the X and Z readings, coupon totalling and device queries such as model,
' firmware, CNPJ and movement date. Every method follows one pattern: it sets its result to False,
' clears form state with frmClear, calls the library and treats a return code of 1 as success. Any
' other code goes to BematechRetornoECF, and the result then becomes True only when ErroLeve is
' set. The methods share the class fields iRet, BematechRetornoErro and BematechRetornoTexto, and
' text results are handed back through BematechRetornoTexto. Exceptions are logged with
' GravaLogErro, and the function then returns whatever value was last assigned to it.
Imports ECF.Bematech
Imports System.Data.SqlClient
Imports System.Math
Imports System.IO

Partial Public Class ClassesBematech

#Region "Functions"

    ''' <summary>
    ''' Downloads a range from the ECF by date ("D") or COO ("C") into text files in the
    ''' PastaBemaFI32 folder. It then renames those files by layout and moves them to the download
    ''' folder, or passes them to trataCOTEPE1704 when iModo is 4. It returns True on success and on
    ''' an ErroLeve failure. It returns False when ComTHC is False, on a hard error, or when no file
    ''' matches.
    ''' </summary>
    Public Function BematechLeituraArquivoMFDECF(DadoInicial As String, DadoFinal As String, TipoDownload As String, ChavePublica As String, ChavePrivada As String, Optional TipoLayout As Int32 = 0) As Boolean
        Dim ECFnumero As String
        Dim ECFRetorno As String
        ' These buffers are sized before the library writes into them: 5 characters for the raw
        ' substitution count and 2 for the value passed on to ArquivoMFD.
        ECFnumero = Space(5)
        ECFRetorno = Space(2)
        Dim iModo As Int32
        ' Layout 4 is sent to the library as layout 2, while iModo 4 is kept so that the second
        ' file loop hands each file to trataCOTEPE1704 instead of moving it.
        If TipoLayout = 4 Then
            TipoLayout = 2
            iModo = 4
        End If

        BematechLeituraArquivoMFDECF = False
        frmClear(-1)

        Try
            If ComTHC() Then
                If TipoDownload = "D" Then
                    ' Both ends are normalised to the form the library receives. Dates become
                    ' dd/MM/yyyy, and COO values are zero-padded to six digits, so "12" becomes
                    ' "000012". Any other TipoDownload passes through unchanged.
                    DadoInicial = Format(CDate(DadoInicial), "dd/MM/yyyy")
                    DadoFinal = Format(CDate(DadoFinal), "dd/MM/yyyy")
                ElseIf TipoDownload = "C" Then
                    DadoInicial = Format(CInt(DadoInicial), "000000")
                    DadoFinal = Format(CInt(DadoFinal), "000000")
                End If
                iRet = 0
                ' The substitution count must be read first, because its last two characters are a
                ' required argument of Bematech_FI_ArquivoMFD.
                iRet = BemaFI32.Bematech_FI_NumeroSubstituicoesProprietario(ECFnumero)
                If iRet <> 1 Then
                    BematechRetornoErro = BematechRetornoECF(True)
                    If ErroLeve Then
                        BematechLeituraArquivoMFDECF = True
                        Exit Function
                    Else
                        BematechLeituraArquivoMFDECF = False
                        Exit Function
                    End If
                Else
                    ' Null characters are stripped before the last two characters are taken, so a
                    ' returned "00003" gives "03".
                    ECFRetorno = Right(ECFnumero.Replace(Chr(0), ""), 2)
                End If
                iRet = 0
                ' The arguments are the range, the download type, the two-character value, the
                ' layout, the key pair and a final 1. The first argument is an empty string.
                iRet = BemaFI32.Bematech_FI_ArquivoMFD("", DadoInicial, DadoFinal, TipoDownload, ECFRetorno, TipoLayout, ChavePublica, ChavePrivada, 1)
            Else
                BematechLeituraArquivoMFDECF = False
                Exit Function
            End If

            ' When ComTHC() is False no download is attempted and the function returns False.
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechLeituraArquivoMFDECF = True
                    Exit Function
                Else
                    BematechLeituraArquivoMFDECF = False
                    Exit Function
                End If
            Else

                '========== Caminho do arquivo gerado ==================
                ClassesMisterChefNet.ClasseFuncoesGerais.CapturaSerieECF(True)
                Dim sSearcher As New DirectoryInfo(ClassesMisterChefNet.Configuracoes.Config.PastaBemaFI32)
                ' Only .txt files whose names contain the ECF serial are picked up. If none match,
                ' the function falls through and returns False.
                Dim sourceArquivosFiles() As FileInfo = sSearcher.GetFiles("*" & ClassesMisterChefNet.Configuracoes.Config.ConfigSerieECF & "*.txt")
                If sourceArquivosFiles.Length > 0 Then
                    Dim sourceArquivo As FileInfo
                    For Each sourceArquivo In sourceArquivosFiles
                        Dim CaminhoDestino As String = sSearcher.FullName
                        ' Only files whose names start with "BE" are renamed, and the prefix
                        ' depends on the layout. For example, layout 2 turns "BEx.txt" into
                        ' "TDMBEx.txt" in the same folder.
                        If sourceArquivo.Name.StartsWith("BE") Then
                            Select Case TipoLayout
                                Case 0
                                    CaminhoDestino = Path.Combine(CaminhoDestino, "MF" & sourceArquivo.Name)
                                Case 1
                                    CaminhoDestino = Path.Combine(CaminhoDestino, "MFD" & sourceArquivo.Name)
                                Case 2
                                    CaminhoDestino = Path.Combine(CaminhoDestino, "TDM" & sourceArquivo.Name)
                                Case 3
                                    CaminhoDestino = Path.Combine(CaminhoDestino, "RZ" & sourceArquivo.Name)
                                Case 4
                                    CaminhoDestino = Path.Combine(CaminhoDestino, "RFD" & sourceArquivo.Name)
                            End Select
                            ' FileInfo.MoveTo updates the FileInfo to its new path, so the later
                            ' CopyTo in the layout-1 branch reads from the renamed location.
                            sourceArquivo.MoveTo(CaminhoDestino)
                        End If
                    Next

                    If TipoLayout = "1" Then
                        ' Layout 1 produces a binary copy at NomeArquivoMFD.mfd and a signed text
                        ' file at NomeArquivoMFD.txt, both in CaminhoDownloadAplicativo.
                        Dim Caminho As String = ClassesMisterChefNet.Configuracoes.Config.CaminhoDownloadAplicativo & "\" & ClassesMisterChefNet.Configuracoes.Config.NomeArquivoMFD & ".mfd"
                        Dim caminho_texto As String = ClassesMisterChefNet.Configuracoes.Config.CaminhoDownloadAplicativo & "\" & ClassesMisterChefNet.Configuracoes.Config.NomeArquivoMFD & ".txt"

                        ' Each matched file is copied over the same .mfd target with overwrite on,
                        ' so the copy that remains is the last file in the array.
                        For Each sourceArquivo In sourceArquivosFiles
                            sourceArquivo.CopyTo(Caminho, True)
                        Next

                        Dim seg As New ClassesMisterChefNet.ClasseSegurancaInterna
                        ' PAFGeraArquivoTextoAssinado builds the signed text file from the .mfd
                        ' copy just written.
                        seg.PAFGeraArquivoTextoAssinado(Caminho, caminho_texto)

                        Dim text As String = String.Format("O arquivo binário foi gerado com sucesso em {0}.", Caminho) & vbCrLf & "Deseja abrir o local do arquivo?"
                        If MsgBox(text, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                            System.Diagnostics.Process.Start(ClassesMisterChefNet.Configuracoes.Config.CaminhoDownloadAplicativo)
                        End If

                        ' Answering No ends the download with True and leaves the renamed files in
                        ' PastaBemaFI32. Answering Yes continues to the move below.
                        If MsgBox("Deseja gerar o arquivo formatado?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                            BematechLeituraArquivoMFDECF = True
                            Exit Function
                        End If

                    End If

                    ' The folder is scanned again because the earlier renames changed the file
                    ' names. The new names still contain the serial and end in .txt, so they match
                    ' again.
                    sourceArquivosFiles = sSearcher.GetFiles("*" & ClassesMisterChefNet.Configuracoes.Config.ConfigSerieECF & "*.txt")

                    For Each sourceArquivo In sourceArquivosFiles

                        ' Outside iModo 4, each file is moved into CaminhoDownloadAplicativo. Any
                        ' existing target is deleted first, because FileInfo.MoveTo throws when
                        ' the destination already exists.
                        If iModo <> 4 Then
                            ' Layouts other than 1 keep their file names in the download folder.
                            If TipoLayout <> 1 Then
                                If File.Exists(Path.Combine(ClassesMisterChefNet.Configuracoes.Config.CaminhoDownloadAplicativo, sourceArquivo.Name)) Then
                                    File.Delete(Path.Combine(ClassesMisterChefNet.Configuracoes.Config.CaminhoDownloadAplicativo, sourceArquivo.Name))
                                End If
                                sourceArquivo.MoveTo(Path.Combine(ClassesMisterChefNet.Configuracoes.Config.CaminhoDownloadAplicativo, sourceArquivo.Name))

                            Else ' MFD

                                '' Verifica se existem arquivos
                                If File.Exists(Path.Combine(ClassesMisterChefNet.Configuracoes.Config.CaminhoDownloadAplicativo, ClassesMisterChefNet.Configuracoes.Config.NomeArquivoMFDFormatado & ".txt")) Then
                                    File.Delete(Path.Combine(ClassesMisterChefNet.Configuracoes.Config.CaminhoDownloadAplicativo, ClassesMisterChefNet.Configuracoes.Config.NomeArquivoMFDFormatado & ".txt"))
                                End If
                                ' Under layout 1 every file is moved to the one name
                                ' NomeArquivoMFDFormatado.txt. The delete before each move is what
                                ' lets a second matching file replace the first.
                                sourceArquivo.MoveTo(Path.Combine(ClassesMisterChefNet.Configuracoes.Config.CaminhoDownloadAplicativo & "\", ClassesMisterChefNet.Configuracoes.Config.NomeArquivoMFDFormatado & ".txt"))


                            End If
                            ' The folder is filled in through the format placeholder and the file
                            ' name is appended after it, so the message shows the full destination
                            ' path.
                            MsgBox(String.Format("O arquivo foi gerado com sucesso em {0} " & sourceArquivo.Name & "", ClassesMisterChefNet.Configuracoes.Config.CaminhoDownloadAplicativo & "\"), MsgBoxStyle.Information + MsgBoxStyle.SystemModal, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                            BematechLeituraArquivoMFDECF = True
                        Else
                            ' In iModo 4 the file is read from the fixed C:\Bematech\ folder
                            ' together with the same range that was sent to the library. Cleanup
                            ' happens and True is set only when trataCOTEPE1704 succeeds.
                            If ComCLF.trataCOTEPE1704("C:\Bematech\" & sourceArquivo.Name & "", iModo, DadoInicial, DadoFinal) Then
                                If Util.File.existe("C:\Bematech\" & sourceArquivo.Name & "") Then
                                    Util.File.delete("C:\Bematech\" & sourceArquivo.Name & "")
                                End If


                                Dim aArquivo() As String = New String() {}
                                Dim i As Integer
                                ' After processing, every file in C:\Bematech\ that starts with
                                ' "RFD" followed by the ECF serial is deleted.
                                aArquivo = Directory.GetFiles("C:\Bematech\", "RFD" & ClassesMisterChefNet.Configuracoes.Config.ConfigSerieECF & "*")
                                For i = 0 To aArquivo.Length - 1
                                    IO.File.Delete(aArquivo(i))
                                Next
                                BematechLeituraArquivoMFDECF = True
                            End If
                        End If
                    Next

                End If
                '========================================================

            End If
            ' Any path that gets here keeps the value set above, so it returns False when no file
            ' matched or trataCOTEPE1704 returned False.
        Catch ex As Exception
            ' An exception here can leave files half-moved. The function still returns whatever
            ' value was last assigned to it.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Fills the three ByRef strings with the ECF brand, model and type. It returns True on success
    ''' or on an ErroLeve failure.
    ''' </summary>
    Public Function BematechMarcaModeloTipoImpressora(ByRef arzMarca As String, ByRef arzModelo As String, ByRef arztipo As String) As Boolean
        BematechMarcaModeloTipoImpressora = False
        ' The buffers are sized to 16, 21 and 8 characters before the library writes into them.
        ' Callers receive them untrimmed.
        arzMarca = Space(16)
        arzModelo = Space(21)
        arztipo = Space(8)

        Try
            iRet = 0
            ' When ComTHC is False only the model is read, so arzMarca and arztipo come back as
            ' the blank buffers set above.
            If Not ComTHC() Then
                iRet = BemaFI32.Bematech_FI_ModeloImpressora(arzModelo)
            Else
                iRet = BemaFI32.Bematech_FI_MarcaModeloTipoImpressoraMFD(arzMarca, arzModelo, arztipo)
            End If
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechMarcaModeloTipoImpressora = True
                    Exit Function
                Else
                    BematechMarcaModeloTipoImpressora = False
                    Exit Function
                End If
            End If

            BematechMarcaModeloTipoImpressora = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the MFD firmware version into a 6-character buffer and publishes the trimmed text
    ''' through BematechRetornoTexto.
    ''' </summary>
    Public Function BematechVersaoFirmwareMFD() As Boolean
        BematechVersaoFirmwareMFD = False
        frmClear(7)

        Try
            iRet = 0
            Dim versao As String = Space(6)
            iRet = BemaFI32.Bematech_FI_VersaoFirmwareMFD(versao)

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechVersaoFirmwareMFD = True
                    Exit Function
                Else
                    BematechVersaoFirmwareMFD = False
                    Exit Function
                End If
            End If

            ' BematechRetornoTexto is set only on success. After an ErroLeve failure it keeps its
            ' earlier content while the function still returns True.
            BematechRetornoTexto = Trim(versao)

            BematechVersaoFirmwareMFD = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the recording date/time data for the basic software user and the additional MF.
    ''' </summary>
    Public Function BematechDataHoraGravacaoUsuarioSWBasicoMFAdicional() As Boolean
        Dim Retorno1 As String
        Retorno1 = Space(21)
        Dim Retorno2 As String
        Retorno2 = Space(2)
        BematechDataHoraGravacaoUsuarioSWBasicoMFAdicional = False
        frmClear(21)

        Try
            iRet = 0
            ' BematechRetornoTexto is passed directly as the middle output buffer. The
            ' 21-character and 2-character values in Retorno1 and Retorno2 are read but not
            ' returned.
            iRet = BemaFI32.Bematech_FI_DataHoraGravacaoUsuarioSWBasicoMFAdicional(Retorno1, BematechRetornoTexto, Retorno2)
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechDataHoraGravacaoUsuarioSWBasicoMFAdicional = True
                    Exit Function
                Else
                    BematechDataHoraGravacaoUsuarioSWBasicoMFAdicional = False
                    Exit Function
                End If
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)
            BematechDataHoraGravacaoUsuarioSWBasicoMFAdicional = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the fiscal memory by reduction range, simple or complete. For the serial variant it
    ''' turns the resulting Retorno.txt into a signed, timestamped EMF file.
    ''' </summary>
    Public Function BematechLeituraMemoriaReducaoECF(Reducao1ECF As String, Reducao2ECF As String, SerialECF As Boolean, Simples As Boolean) As Boolean
        BematechLeituraMemoriaReducaoECF = False
        frmClear(-1)
        Dim Parametro As String

        Try
            ' Parametro is "s" for a simple reading and "c" otherwise. It is used only by the two
            ' MFD calls.
            Parametro = "c"
            If Simples Then
                Parametro = "s"
            Else
                Parametro = "c" 'Completa
            End If

            ' Any earlier Retorno.txt is removed first, so the existence check below only sees
            ' output from this call. Failures to delete are ignored.
            Try
                If File.Exists("C:\Bematech\Retorno.txt") Then
                    File.Delete("C:\Bematech\Retorno.txt")
                End If
            Catch ex As Exception

            End Try

            ' When ComTHC is False, simple readings are refused with a message, and the function
            ' still returns True.
            If Not ComTHC() Then

                If Simples Then
                    MsgBox("Função não suportada pelo modelo de ECF utilizado !", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "PAF-ECF")
                    BematechLeituraMemoriaReducaoECF = True
                    Exit Function
                End If
                ' With the CV0909 setting the serial reading takes an extra argument of 1. In this
                ' branch SerialECF is not consulted.
                If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909 Then
                    iRet = BemaFI32.Bematech_FI_LeituraMemoriaFiscalSerialReducaoCV0909(Reducao1ECF, Reducao2ECF, 1)
                Else
                    iRet = BemaFI32.Bematech_FI_LeituraMemoriaFiscalSerialReducao(Reducao1ECF, Reducao2ECF)
                End If
            Else

                ' With ComTHC, SerialECF chooses between the non-serial and the serial MFD
                ' reading. The serial one is expected to write C:\Bematech\Retorno.txt.
                If Not SerialECF Then
                    iRet = 0
                    iRet = BemaFI32.Bematech_FI_LeituraMemoriaFiscalReducaoMFD(Reducao1ECF, Reducao2ECF, Parametro)

                Else
                    iRet = 0
                    iRet = BemaFI32.Bematech_FI_LeituraMemoriaFiscalSerialReducaoMFD(Reducao1ECF, Reducao2ECF, Parametro)


                End If
            End If

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechLeituraMemoriaReducaoECF = True
                    Exit Function
                Else
                    BematechLeituraMemoriaReducaoECF = False
                    Exit Function
                End If
            Else
                ' Non-serial readings finish here with True, and no file handling is done.
                If Not SerialECF Then
                    BematechLeituraMemoriaReducaoECF = True
                    Exit Function
                End If

                ' A missing Retorno.txt is not treated as a failure: the function returns True
                ' without producing a file.
                If File.Exists("C:\Bematech\Retorno.txt") = False Then
                    BematechLeituraMemoriaReducaoECF = True
                    Exit Function
                End If

                ' PAFGeraEAD returns an empty string on success. Any other text is shown to the
                ' user, but processing continues.
                Dim erro_gerar_arquivo As String = ComSEG.PAFGeraEAD("C:\Bematech\Retorno.txt")
                If erro_gerar_arquivo <> "" Then
                    MsgBox(erro_gerar_arquivo)
                End If

                ' The result is set to True before the copy and rename. An exception in those
                ' steps is logged, and the function still reports success.
                BematechLeituraMemoriaReducaoECF = True

                ComCLS.CopyPath("C:\Bematech\Retorno.txt", "C:\Ms\MisterChefNet\")
                ' The name is EMF, then the ECF serial, then the current yyyyMMdd and HHmmss
                ' joined by underscores. Because the name changes every second, repeated runs do
                ' not collide on File.Move.
                Dim Nome_arquivo As String = "C:\Ms\MisterChefNet\EMF" & ClassesMisterChefNet.Configuracoes.Config.ConfigSerieECF & "_" & DateTime.Now.ToString("yyyyMMdd") & "_" & DateTime.Now.ToString("HHmmss") & ".txt"
                File.Move("C:\Ms\MisterChefNet\Retorno.txt", Nome_arquivo)

                MsgBox("O arquivo (" & Nome_arquivo & ") foi gerado !", MsgBoxStyle.Information + MsgBoxStyle.SystemModal, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                Exit Function
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Issues an X reading on the ECF. It returns True on success or on an ErroLeve failure.
    ''' </summary>
    Public Function BematechLeituraXECF() As Boolean
        BematechLeituraXECF = False
        frmClear(-1)

        Try

            iRet = 0
            iRet = BemaFI32.Bematech_FI_LeituraX()

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechLeituraXECF = True
                    Exit Function
                Else
                    BematechLeituraXECF = False
                    Exit Function
                End If
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)
            BematechLeituraXECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Only clears form state. No value is assigned, so it returns the Boolean default, False.
    ''' </summary>
    Public Function BematechMapaResumoECF() As Boolean
        Try
            frmClear(-1)
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Issues the Z reduction and records its data through BematechRetornaUltimaZ. When comTempECF
    ''' is set it generates the PafEcf file, and for the "SE" state it downloads the MFD range that
    ''' the reduction covers.
    ''' </summary>
    Public Function BematechReducaoZECF(NumeroCaixa As String, NumeroLoja As String, StringConnR As String, StringConnL As String, SerieECF As String, NumeroECF As String, comTempECF As Boolean, ModeloECF As String, UF As String, Optional ModoBackGround As Boolean = False) As Boolean

        Dim COOInicial As Int32
        BematechReducaoZECF = False
        frmClear(-1)
        Dim reducaoz As String
        ' Buffer of 1279 characters that receives the last reduction's data. It is read only for
        ' the "SE" state.
        reducaoz = Space(1279)

        Dim ClsFiscais As New ClassesFiscais
        Dim iCooMov As Int32

        Try
            '========================    REQUSITOS OBRIGATORIOS.

            If ClassesMisterChefNet.Configuracoes.Config.ConfigEstado.ToUpper = "SE" Then

                ' For "SE", the previous reduction is read before the new Z so that COOInicial is
                ' known. If this read fails, the method shows a message and returns False without
                ' issuing the Z.
                iRet = 0
                iRet = BemaFI32.Bematech_FI_DadosUltimaReducaoMFD(reducaoz)
                If iRet <> 1 Then
                    MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.Critical, "ECF")
                    Exit Function
                End If
                ' Meio extracts 6 characters starting at position 14 of the reduction data. The
                ' result becomes the start COO for the later MFD download.
                COOInicial = ClassesEpson.Meio(reducaoz, 14, 6)

            End If

            iRet = 0

            Dim Transmissao As Integer = 0
            ' ValidaProtocoloUnicoBemafIni is called with the same model both before and after the
            ' Z command.
            ClassesMisterChefNet.ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(ModeloECF)

            If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909 Then
                Dim ds As DataSet
                ds = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Configuracoes_Convenio09_Select", False, True)
                If ds.Tables(0).Rows.Count > 0 Then
                    ' Transmissao is 1 only when the first configuration row has
                    ' TransmitirDadosReducaoZSefaz true. It stays 0 when that value is false or
                    ' when the query returns no rows.
                    Transmissao = IIf(Util.Booleano.c_boolean(ds.Tables(0).Rows(0).Item("TransmitirDadosReducaoZSefaz")) = True, 1, 0)
                End If
                Dim DataMovimento As String = DateTime.Now.ToShortDateString()
                ' Seconds are appended to the short time, so a short time of "14:30" is sent as
                ' "14:30:00".
                Dim Hora As String = DateTime.Now.ToShortTimeString() & ":00"
                iRet = BemaFI32.Bematech_FI_ReducaoZCV0909(DataMovimento, Hora, Transmissao)
            Else
                iRet = BemaFI32.Bematech_FI_ReducaoZ("", "")
            End If
            ClassesMisterChefNet.ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(ModeloECF)

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechReducaoZECF = True
                    Exit Function
                Else
                    BematechReducaoZECF = False
                    Exit Function
                End If
            Else
                With ClsFiscais.ReducaoZ
                    ' After a successful Z, BematechRetornaUltimaZ stores the reduction data. Its
                    ' results come back through ComCLS.Retorno1, which is used as the COO, and
                    ' ComCLS.Retorno3, which is used as the final COO of the movement. If it
                    ' fails, the method returns False even though the Z has already been issued.
                    If BematechRetornaUltimaZ(NumeroCaixa, NumeroLoja, StringConnR, StringConnL, Now, 0, True, False, SerieECF, NumeroECF, ModoBackGround, ModeloECF) Then
                        ClsFiscais.ReducaoZ.COO = ComCLS.Retorno1
                        ClsFiscais.ReducaoZ.Retorno1 = ComCLS.Retorno1
                        iCooMov = ComCLS.Retorno3
                    Else
                        MsgBox("Erro ao gravar os dados da redução Z", MsgBoxStyle.Critical, "ECF")
                        Exit Function
                    End If
                    .Modelo = ModeloECF
                    If comTempECF = True Then
                        Dim Arquivo As String = ""
                        Dim obj As New Object()
                        ' The PafEcf file is built on a worker thread run by ThreadComponente,
                        ' which shows a wait message and is bounded by TempoEsperaThreadGerarPaf.
                        ' Which message appears depends on whether Arquivo is non-blank
                        ' afterwards.
                        Dim tr As New ClassThreadGerarPafEcf(ClsFiscais, Me, SerieECF, Arquivo)
                        ComCLS.ThreadComponente(obj, tr, True, "Gerando arquivo. Aguarde ...", True, ClassesMisterChefNet.Configuracoes.Config.TempoEsperaThreadGerarPaf)

                        If Arquivo.Trim <> String.Empty Then
                            MsgBox("Arquivo PafEcf gerado com sucesso " & Arquivo & "!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Else
                            MsgBox("Não existem dados suficientes para a geração do arquivo PafEcf! ", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        End If
                    End If

                    If ClassesMisterChefNet.Configuracoes.Config.ConfigEstado.ToUpper = "SE" Then
                        ' For "SE", the range from COOInicial to iCooMov is downloaded by COO with
                        ' layout 2. A failed download makes the method return False after the
                        ' reduction has already completed.
                        If Not ClsFiscais.LeituraArquivoMFDECF(ModeloECF, COOInicial, iCooMov, ClassesFiscais.enumTipoDownload.COO, 2, False) Then
                            Exit Function
                        End If
                    End If


                End With

            End If
            BematechReducaoZECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Only clears form state. No value is assigned, so it returns the Boolean default, False.
    ''' </summary>
    Public Function BematechRelatorio60MECF() As Boolean
        Try
            frmClear(-1)

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Only clears form state. No value is assigned, so it returns the Boolean default, False.
    ''' </summary>
    Public Function BematechRelatorio60AECF() As Boolean
        Try
            frmClear(-1)

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Starts closing the coupon with an optional discount or surcharge of ValorAD. When G_ECF is
    ''' set, a failed first call is retried. MostraErro decides whether the error handler displays
    ''' the error.
    ''' </summary>
    Public Function BematechTotalizaECF(ValorAD As String, arzAD As Boolean, Optional G_ECF As Boolean = False, Optional MostraErro As Boolean = True) As Boolean
        Dim TotDescESN As String
        BematechTotalizaECF = False
        frmClear(-1)
        Dim iCont As Integer

        Try
            ' A zero amount always goes through the "A" path, whatever arzAD was passed, so a zero
            ' value never selects "D".
            If CDbl2(ValorAD) = 0 Then arzAD = True
            If arzAD Then
                TotDescESN = "A" 'Avança Não Soma
            Else
                TotDescESN = "D" 'Desconta Não Soma
            End If

            iRet = 0
            ' The flag is "A" or "D", the second argument is "$", and ValorAD is passed as
            ' received.
            iRet = BemaFI32.Bematech_FI_IniciaFechamentoCupom(TotDescESN, "$", ValorAD)

            If Not (iRet = 1) And G_ECF = True Then
                ' Retries happen only when G_ECF is set and the first call failed. The count comes
                ' from ECF/Tentativas in the ini file and defaults to "3", so there are at most
                ' four calls in total. The loop stops at the first success.
                For iCont = 1 To CInt(CDbl2(ComCLS.ReadConfig("ECF", "Tentativas", "3", "C:\ms\misterchefnet\misterchefnet.ini")))

                    iRet = 0
                    iRet = BemaFI32.Bematech_FI_IniciaFechamentoCupom(TotDescESN, "$", ValorAD)

                    If (iRet = 1) Then Exit For
                Next
            End If

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(MostraErro)
                If ErroLeve Then
                    BematechTotalizaECF = True
                    Exit Function
                Else
                    BematechTotalizaECF = False
                    Exit Function
                End If
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)

            BematechTotalizaECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Compares the ECF movement date with today. BematechRetornoTexto becomes "1" when they differ
    ''' and "0" in every other case, including errors, an all-zero date and an invalid date.
    ''' </summary>
    Public Function BematechChecaDataMovimento() As Boolean
        BematechChecaDataMovimento = False
        frmClear(-1)
        Dim Data As String

        Try
            ' The 7-character buffer receives the date as six digits. Only the first six
            ' characters are used when building the date.
            Data = Space(7)

            iRet = 0
            iRet = BemaFI32.Bematech_FI_DataMovimento(Data)

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechRetornoTexto = "0"
                    BematechChecaDataMovimento = True

                    Exit Function
                Else
                    BematechRetornoTexto = "0"
                    BematechChecaDataMovimento = False

                    Exit Function
                End If
            End If
            ' A numeric value equal to "000000" means no date is set. That case reports "0" and
            ' returns True without reformatting.
            If ComCLS.C_decCampo(Data) <> ComCLS.C_decCampo("000000") Then

                ' The six digits are split into pairs with slashes, in ddMMyy order, and then
                ' checked with IsDate.
                Data = Mid(Data, 1, 2) & "/" & Mid(Data, 3, 2) & "/" & Mid(Data, 5, 2)

            Else
                BematechRetornoTexto = "0"
                BematechChecaDataMovimento = True

                Exit Function
            End If

            If Not IsDate(Data) Then
                BematechRetornoTexto = "0"
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Exclamation, "ECF")
                BematechChecaDataMovimento = True

                Exit Function
            End If

            ' Both sides are formatted to dd/MM/yy, so only the day, month and two-digit year are
            ' compared and the time of day is ignored.
            If Format(CDate(Data), "dd/MM/yy") <> Format(Now, "dd/MM/yy") Then
                BematechRetornoTexto = "1"
                BematechChecaDataMovimento = True

                Exit Function
            End If

            BematechRetornoTexto = "0"
            BematechChecaDataMovimento = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the CNPJ and the state registration through DeclaracoesBematech instead of BemaFI32.
    ''' Only the trimmed CNPJ is published in BematechRetornoTexto.
    ''' </summary>
    Public Function BematechRetornaCNPJMDF() As Boolean
        BematechRetornaCNPJMDF = False
        frmClear(4)
        Dim InscEst As String

        Try

            iRet = 0
            InscEst = Space(20)

            ' A 21-character buffer is sized before the CNPJ call writes into it.
            Dim CNPJ As String = Space(21)
            iRet = DeclaracoesBematech.Bematech_FI_CNPJMFD(CNPJ)
            ' This read runs only when the CNPJ read succeeded. The state registration read is not
            ' stored.
            If iRet = 1 Then iRet = DeclaracoesBematech.Bematech_FI_InscricaoEstadualMFD(InscEst)

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechRetornaCNPJMDF = True
                    Exit Function
                Else
                    BematechRetornaCNPJMDF = False
                    Exit Function
                End If
            End If

            BematechRetornoTexto = Trim(CNPJ)

            BematechRetornaCNPJMDF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the ECF cash register number directly into BematechRetornoTexto and trims it on
    ''' success.
    ''' </summary>
    Public Function BematechRetornaNumeroECF() As Boolean
        BematechRetornaNumeroECF = False
        frmClear(5)

        Try

            iRet = 0
            ' BematechRetornoTexto is used as the output buffer, so its content before the call is
            ' what the library receives.
            iRet = BemaFI32.Bematech_FI_NumeroCaixa(BematechRetornoTexto)

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechRetornaNumeroECF = True
                    Exit Function
                Else
                    BematechRetornaNumeroECF = False
                    Exit Function
                End If
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)
            BematechRetornaNumeroECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

#End Region

    '==================================================================

End Class
