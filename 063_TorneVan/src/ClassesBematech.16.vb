' Wraps calls to the Bematech fiscal printer library (BemaFI32) for this partial class:
' downloading the fiscal memory to files and optionally formatting them, reading the state
' registration, checking Z reductions, reading the COO of the last reduction, reading tax rates
' and listing payment forms. Most methods start with frmClear(-1), fill a preallocated Space(n)
' buffer through a library call, then hand results back through the shared fields
' BematechRetornoTexto, BematechRetornoErro and iRet rather than through the return value. A
' failed call is turned into error text by BematechRetornoECF(True), and ErroLeve then decides
' whether the method still reports success. Config.ValidaVersaoV7_CV0909 picks between the CV0909
' library entry points and the older ones, which return different layouts.
Imports ClassesSelleRioNet.Configuracoes
Imports System.IO
Imports TorneVan.DeclaracoesBematech
Imports ClassesSelleRioNet
Imports ECF.Bematech


Partial Public Class ClassesBematech


    ''' <summary>
    ''' Downloads the fiscal memory to a .mf file and builds a signed .txt copy from it. It can
    ''' then, if the user agrees, ask the library for a formatted file and move that file into the
    ''' download folder. It returns True on success or on a light error, and False on a hard library
    ''' error; an exception is logged and the function ends with its default value False.
    ''' </summary>
    Public Function BematechDownloadMF(ByVal formatoDados As Integer, _
                                       ByVal tipoLeitura As String, _
                                       ByVal tipoDownload As String, _
                                       ByVal dadoInicial As String, _
                                       ByVal dadoFinal As String, _
                                       ByVal ChavePublica As String, _
                                       ByVal ChavePrivada As String) As Boolean

        frmClear(-1)
        Dim ArquivoMFTXT As String
        Dim ArquivoMFD As String
        Dim ArquivoMFDFormatado As String
        Dim NomeCampo As String = "DownloadMF"
        Dim dat As String = System.DateTime.Now.ToString("ddMMyyyy_HHmmss")

        ' The binary and signed files share one base name in the application's download folder,
        ' differing only by extension.
        ArquivoMFD = Config.CaminhoDownloadAplicativo + "\" + Config.NomeArquivoMF + ".mf"
        ArquivoMFTXT = Config.CaminhoDownloadAplicativo + "\" + Config.NomeArquivoMF + ".txt"
        ArquivoMFDFormatado = Config.CaminhoDownloadAplicativo + "\" + Config.NomeArquivoMFFormatado + ".txt"

        Try

            Dim indiceICMS As Integer = 0
            Dim sAliquotas As String = Space(4)

            ' Normalises the range: a date range loses its slashes (dd/MM/yyyy becomes ddMMyyyy),
            ' and a COO range is zero-padded to six digits ("123" becomes "000123"). A non-numeric
            ' COO makes Convert.ToInt32 throw, and the Catch below logs it.
            Select Case tipoDownload
                Case "1", "D" 'Download por data
                    dadoInicial = dadoInicial.Replace("/", "")
                    dadoFinal = dadoFinal.Replace("/", "")
                Case "2", "C" 'Download por COO
                    dadoInicial = (Convert.ToInt32(dadoInicial)).ToString("000000")
                    dadoFinal = (Convert.ToInt32(dadoFinal)).ToString("000000")
                    iRet = 0
                    iRet = Bematech_FI_NumeroSubstituicoesProprietario(sAliquotas) 'Verifica o número de substituições, para saber o índice da primeira alíquota cadastrada
            End Select

            iRet = 0

            If ClassesSelleRioNet.Configuracoes.Config.ValidaVersaoV7_CV0909 = True Then
                If tipoDownload = "D" Then tipoDownload = "1" Else If tipoDownload = "C" Then tipoDownload = "2"
                iRet = BemaFI32.Bematech_FI_DownloadMFCV0909(ArquivoMFD, tipoDownload, dadoInicial, dadoFinal)
            Else
                iRet = BemaFI32.Bematech_FI_DownloadMF(ArquivoMFD)   'baixa dados do ECF
            End If

            ' ErroLeve, as it stands after BematechRetornoECF, separates a light error (still
            ' True) from a hard one (False).
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            End If

            Dim AssinaturaCLS As New ClasseSegurancaInterna

            AssinaturaCLS.PAFGeraArquivoTextoAssinado(ArquivoMFD, ArquivoMFTXT) 'Cria um arquivo txt 

            If File.Exists(ArquivoMFD) AndAlso File.Exists(ArquivoMFTXT) Then 'Se o arquivo for gerado com sucesso

                    Dim ConteudoMsg As String = String.Format("O arquivo binário foi gerado com sucesso em {0}.{1}Deseja abrir o local do arquivo?", ArquivoMFD, vbNewLine)

                    If MsgBox(ConteudoMsg, MsgBoxStyle.Question + MsgBoxStyle.SystemModal + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                        Process.Start(Config.CaminhoDownloadAplicativo)
                    End If

                    If MsgBox("Deseja gerar o arquivo formatado?", MsgBoxStyle.Question + MsgBoxStyle.SystemModal + MsgBoxStyle.YesNo, Config.paf_aplicativo) = MsgBoxResult.Yes Then
                        iRet = 0


                        iRet = BemaFI32.Bematech_FI_NumeroSubstituicoesProprietario(sAliquotas) 'Verifica o número de substituições, para saber o índice da primeira alíquota cadastrada

                        ' Strips null characters and keeps the rightmost two; for example, a
                        ' buffer reading "0005" becomes "05", which is passed as the rate argument
                        ' below.
                        sAliquotas = Strings.Right(sAliquotas.Replace(vbNullChar, ""), 2)

                        ' tipoDownload is already "1" or "2" here if the CV0909 branch mapped it,
                        ' otherwise it is still the caller's value. The return code is overwritten
                        ' later and not tested.
                        iRet = BemaFI32.Bematech_FI_ArquivoMFD("", dadoInicial, dadoFinal, tipoDownload, sAliquotas, _
                                                            0, ChavePublica, _
                                                            ChavePrivada, 1) 'Cria arquivo .txt formatado 


                        ' Config.ConfigSerieECF must be current before the file mask below is
                        ' built from it.
                        ClasseFuncoesGerais.CapturaSerieECF(True) 'Carrega o número série do Equipamento  para a variável Config.ConfigSerieECF

                        Dim DirMFDFormatado As New DirectoryInfo(Config.PastaBemaFI32)
                        ' The formatted output is found by searching Config.PastaBemaFI32 for any
                        ' .txt whose name contains the device serial number.
                        Dim ArqMFDFormatado() As FileInfo = DirMFDFormatado.GetFiles("*" & Config.ConfigSerieECF & "*.txt") 'Lista todos os arquivos com a numeração do ECF a ser tratado

                        ArqMFDFormatado = DirMFDFormatado.GetFiles("*" & Config.ConfigSerieECF & "*.txt")

                        ' Every match goes to the same destination name, and FileInfo.MoveTo fails
                        ' if that file exists, so the old file is deleted first; with several
                        ' matches only the last one moved remains.
                        For Each arq As FileInfo In ArqMFDFormatado 'Percorre cada um dos arquivos
                            If File.Exists(Path.Combine(Config.CaminhoDownloadAplicativo, (Config.NomeArquivoMFDFormatado & ".txt"))) Then
                                File.Delete(Path.Combine(Config.CaminhoDownloadAplicativo, (Config.NomeArquivoMFDFormatado & ".txt")))
                            End If
                            arq.MoveTo(Path.Combine((Config.CaminhoDownloadAplicativo & "\"), (Config.NomeArquivoMFDFormatado & ".txt"))) 'Move o arquivo para a pasta do PAF - ECF
                            ' After MoveTo, arq points at the new location, so arq.Name is the
                            ' destination file name.
                            MsgBox(String.Format("O arquivo foi gerado com sucesso em {0} " & arq.Name & "", Config.CaminhoDownloadAplicativo & "\"), MsgBoxStyle.Information Or MsgBoxStyle.SystemModal, Config.paf_nome)
                            BematechDownloadMF = True
                        Next

                    End If

            End If

            ' Reached whether or not the formatted file was requested or produced.
            Return True

        Catch Ex As Exception
            ComCLS.cErro.GravaLogErro(Ex, Me, "", True) 'Grava nota de erro na base de dados
        End Try

    End Function

    ''' <summary>
    ''' After validating the protocol settings for the model, and only on the non-CV0909 path for
    ''' MP4200 models, it reloads the ICMS and ISS rates into ComCLS and checks the rate table kept
    ''' with the BemaFI settings.
    ''' </summary>
    Public Sub AlteraParametrizacaoBemaFI32(ModeloECF As String)
        ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(ModeloECF)
        If ClassesSelleRioNet.Configuracoes.Config.ValidaVersaoV7_CV0909 = True Then
            'nada a fazer
        Else
            If ModeloECF.Contains("MP4200") Then
                LerAliquotas()
                ComCLS.ChecaTabelaAliquotaBemafIni()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the MFD state registration into a 21-character buffer and publishes it trimmed in
    ''' BematechRetornoTexto. On failure it returns True only for a light error; an exception is
    ''' logged and yields the default False.
    ''' </summary>
    Public Function BematechRetornaIEMDF() As Boolean

        frmClear(-1)

        Dim sValue As String

        Try
            sValue = Space(21)
            iRet = Bematech_FI_InscricaoEstadualMFD(sValue) '0 - O comando não foi executado, 1 - O comando foi executado com sucesso
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)

                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            End If

            BematechRetornoTexto = Trim(sValue)
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True) 'Grava nota de erro na base de dados
        End Try
    End Function


    ''' <summary>
    ''' Leaves "1" in BematechRetornoTexto when a Z reduction is pending and "0" otherwise,
    ''' including on a library failure, which returns False. A non-numeric flag (for example the
    ''' unfilled space) makes CDbl throw, and that is logged with a False result.
    ''' </summary>
    Public Function BematechVerificaReducaoZPendente() As Boolean
        Dim strFlag As String

        frmClear(-1)

        Try

            strFlag = Space(1)

            iRet = 0
            iRet = Bematech_FI_VerificaZPendente(strFlag)
            If iRet = 1 Then
                If CDbl(strFlag) = 1 Then 'Redução Z pendente
                    BematechRetornoTexto = "1"
                Else
                    BematechRetornoTexto = "0"
                End If
                Return True
            Else
                BematechRetornoErro = BematechRetornoECF(True)
                BematechVerificaReducaoZPendente = False
                BematechRetornoTexto = "0"
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True) 'Grava nota de erro na base de dados
        End Try

    End Function

    ''' <summary>
    ''' Reads the last-reduction record into an 879-character comma-separated buffer and publishes
    ''' its COO field in BematechRetornoTexto. CV0909 output holds it in field 5 and the older call
    ''' in field 10, the eleventh field. A shorter record makes the index throw; the exception is
    ''' logged and the function returns False.
    ''' </summary>
    Public Function BematechVerificaCOOUltimaReducaoZ(ByVal ModeloECF As String) As Boolean
        Dim strTemp As String
        'Pega o COO da última Redução Z

        frmClear(-1)

        Try
            strTemp = Space(879)
            iRet = 0
            ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(ModeloECF)
            If ClassesSelleRioNet.Configuracoes.Config.ValidaVersaoV7_CV0909 = True Then
                iRet = BemaFI32.Bematech_FI_DadosUltimaReducaoCV0909(strTemp)
            Else
                iRet = BemaFI32.Bematech_FI_DadosUltimaReducao(strTemp)
            End If

            ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(ModeloECF)
            '2) Valores corresponde a:
            '-> Número do Contador do RZ
            '-> CRZ (Contador de Redução Z)
            '-> COO da Redução Z
            If iRet = 1 Then
                Dim sMsg() As String = strTemp.Split(","c)
                ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(ModeloECF)
                If ClassesSelleRioNet.Configuracoes.Config.ValidaVersaoV7_CV0909 = True Then
                    BematechRetornoTexto = sMsg(5)
                Else
                    BematechRetornoTexto = sMsg(10)
                End If
                ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(ModeloECF)
                Return True
            Else
                BematechRetornoErro = BematechRetornoECF(True)
                Return False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True) 'Grava nota de erro na base de dados
        End Try

    End Function

    ''' <summary>
    ''' Each reader logs its own errors and still returns a string, so ComCLS always receives a
    ''' value, possibly blank.
    ''' </summary>
    Private Sub LerAliquotas()
        ComCLS.AliquotaICMSEcf = LerAliquotasIcms()
        ComCLS.AliquotaISSEcf = LerAliquotasIss()
    End Sub

    ''' <summary>
    ''' Returns the ISS rates read into an 80-character buffer, with nulls removed and trimmed. If
    ''' the call fails, the untrimmed 80-space buffer is returned; if the result is empty, "" is
    ''' returned. Both cases are logged without the last GravaLogErro flag set.
    ''' </summary>
    Private Function LerAliquotasIss() As String

        Dim AliquotasECF As String
        Dim iRet As Object
        Dim Cont1 As Integer = 1
        Dim Cont2 As Integer = 1

        AliquotasECF = Space((80))                                              'O tamanho máximo do(s) parâmetros será de: 80

        Try

            iRet = BemaFI32.Bematech_FI_VerificaAliquotasIss(AliquotasECF)
            If iRet <> 1 Then
                Throw New System.Exception("7368 LerAliquotasIss()_Erro ao ler alíquotas do ECF !")
            End If

            AliquotasECF = Trim(Replace(AliquotasECF, vbNullChar, ""))

            If AliquotasECF = "" Then
                Throw New System.Exception("7368 LerAliquotasIss()_Erro ao ler Indices alíquotas do ECF !")
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False) 'Grava nota de erro na base de dados
        End Try

        Return AliquotasECF

    End Function

    ''' <summary>
    ''' Reads the fiscal flags as a Short and tests the JaHouveReducaoZNoDia bit of
    ''' BematechFlagsFiscais. A hard error throws to the caller, because nothing here catches it. A
    ''' light error carries on with valor as the call left it.
    ''' </summary>
    Public Function BematechVerificaJaHouveReducaoZNoDia() As Boolean

        Dim flag As BematechFlagsFiscais
        Dim valor As Short

        Dim ret = BemaFI32.Bematech_FI_FlagsFiscais(valor)
        If ret <> 1 Then
            BematechRetornoErro = BematechRetornoECF(True)
            If Not ErroLeve Then Throw New System.Exception("BematechVerificaJaHouveReducaoZNoDia()_Erro ao ler flags fiscais do ECF !")
        End If

        flag = valor

        Return flag.HasFlag(BematechFlagsFiscais.JaHouveReducaoZNoDia)
    End Function

    ''' <summary>
    ''' Same pattern as LerAliquotasIss, but uses a 299-character buffer and the library's
    ''' rate-return call.
    ''' </summary>
    Private Function LerAliquotasIcms() As String

        Dim AliquotasECF As String
        Dim iRet As Object
        Dim Cont1 As Integer = 1
        Dim Cont2 As Integer = 1

        AliquotasECF = Space(299)

        Try

            iRet = BemaFI32.Bematech_FI_RetornoAliquotas(AliquotasECF)
            If iRet <> 1 Then
                Throw New System.Exception("7383 LerAliquotasIcms()_Erro ao ler alíquotas do ECF !")
            End If

            AliquotasECF = Trim(Replace(AliquotasECF, vbNullChar, ""))

            If AliquotasECF = "" Then
                Throw New System.Exception("7383 LerAliquotasIcms()_Erro ao ler Indices alíquotas do ECF !")
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False) 'Grava nota de erro na base de dados
        End Try

        Return AliquotasECF

    End Function

    ''' <summary>
    ''' Drops "0000" entries and rejoins the rest with commas; for example, "1800,0000,1200" becomes
    ''' "1800,1200".
    ''' </summary>
    Private Function aliquotaICMSECF(ByVal aliqECF As String) As String

        Dim Aliq As String = ""
        For Each nro As String In aliqECF.Split(","c)
            If (nro) <> "0000" Then
                If Aliq = "" Then
                    Aliq = Aliq & (nro)
                Else
                    Aliq = Aliq & "," & (nro)
                End If
            End If
        Next

        aliquotaICMSECF = Aliq

    End Function

    ''' <summary>
    ''' Same filter as aliquotaICMSECF, but both branches append with no separator, so
    ''' "1800,0000,1200" becomes "18001200".
    ''' </summary>
    Private Function BaseCalculoICMSECF(ByVal aliqECF As String) As String

        Dim BaseCalc As String = ""
        For Each nro As String In aliqECF.Split(","c)

            If (nro) <> "0000" Then
                If BaseCalc = "" Then
                    BaseCalc = BaseCalc & (nro)
                Else
                    BaseCalc = BaseCalc & (nro)
                End If
            End If

        Next
        BaseCalculoICMSECF = BaseCalc

    End Function

    ''' <summary>
    ''' Each index in aliqISS selects field 3 + index of aliqECF, and the fields are concatenated
    ''' without separators; for example, aliqISS "1,2" takes fields 4 and 5. An index past the end
    ''' throws to the caller.
    ''' </summary>
    Private Function aliquotaISSECF(ByVal aliqECF As String, ByVal aliqISS As String) As String

        Dim retornoAliquota As String = ""
        For Each nro As String In aliqISS.Split(","c)
            retornoAliquota &= aliqECF.Split(","c)(3 + Convert.ToInt32(nro))
        Next

        Return retornoAliquota

    End Function

    ''' <summary>
    ''' Same selection as aliquotaISSECF, applied to the base-of-calculation string.
    ''' </summary>
    Private Function BaseCalculoISSECF(ByVal aliqECF As String, ByVal aliqISS As String) As String

        Dim retornoBaseCalculo As String = ""
        For Each nro As String In aliqISS.Split(","c)
            retornoBaseCalculo &= aliqECF.Split(","c)(3 + Convert.ToInt32(nro))
        Next

        Return retornoBaseCalculo

    End Function

    ''' <summary>
    ''' Lists the programmed payment forms from a 3016-character comma-separated buffer. In each
    ''' entry, the first 16 characters are the name and the last non-blank character flags a linked
    ''' receipt, where "0" means not linked. The index counts every entry, including blank ones that
    ''' are skipped, so the third entry is "03". An entry shorter than 16 characters throws, which
    ''' is logged, and the function returns Nothing.
    ''' </summary>
    Public Function BematechCarregaFormasPagamento() As List(Of FormasPagamentoEcf)
        Try
            Dim formas = New String(" "c, 3016)

            Dim ret As Integer = BemaFI32.Bematech_FI_VerificaFormasPagamentoMFD(formas)


            Dim formasPagamento() As String = formas.Replace(vbNullChar, "").Split(","c)

            Dim result As New List(Of FormasPagamentoEcf)

            Dim indice As Integer = 1

            For Each forma In formasPagamento
                Dim forma_pagamento As String = forma.Substring(0, 16).Trim

                If forma_pagamento.Length > 0 Then
                    Dim vinculado As Boolean = IIf(forma.Trim.Substring(forma.Trim.Length - 1, 1) = 0, False, True)

                    Dim formaEcf As New FormasPagamentoEcf With {
                            .FormaPagamento = forma_pagamento,
                            .IndiceFormaPagamento = indice.ToString("00"),
                            .Vinculado = vinculado}

                    result.Add(formaEcf)
                End If
                indice += 1
            Next

            Return result
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Estrutura utilizada apenas para leitura do retorno das redução Z diária, principais aliquotas
    ''' </summary>
    Public Structure Aliquotas_Z1
        ''' <summary>
        ''' id do totais
        ''' </summary>
        Public Valor As String

    End Structure

    ''' <summary>
    ''' Estrutura utilizada apenas para leitura do retorno das redução Z diária, principais aliquotas
    ''' </summary>
    Public Structure BASE_ICMS_Z1
        ''' <summary>
        ''' id do totais
        ''' </summary>
        Public Valor As String

    End Structure

End Class
