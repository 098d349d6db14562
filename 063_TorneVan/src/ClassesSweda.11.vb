' Wraps calls to the Sweda fiscal printer driver (DeclaracoesSweda) in Boolean functions that
' report success and leave results in module-level state or ByRef parameters. Most functions
' follow the same path: call frmClear, zero iRET, call the driver, and when the driver returns
' anything other than 1, store SwedaRetornoECF(True) in SwedaRetornoErro and use ErroLeve to
' choose the return value. Results reach callers through SwedaRetornoTexto or ByRef strings, so
' callers should read them before the next call overwrites them. The download functions move
' driver output between fixed folders under C:\Sweda and C:\Ms\MisterChefNet and pass it to
' signing routines. An exception is shown in a message box and the function returns its default
' value.
Imports Util.Conversoes.Converters
Imports System.Text
Imports System.IO
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Module ClassesSweda

#Region "Variaveis do Driver Sweda"
    

#End Region

#Region "Variaveis usadas pelos Demos e pelos objetos"
#End Region

#Region "Funções Sweda 1MFD"

    ''' <summary>
    ''' Returns True when the driver reports a drawer state other than 1, and False when it reports
    ''' 1. The raw state is also placed in SwedaRetornoTexto, so a value of 1 yields "1" and False,
    ''' and 0 yields "0" and True.
    ''' </summary>
    Public Function SwedaGavetaEstado() As Boolean
        Dim Retorno As Boolean = False

        frmClear(-1)

        Try
            Dim EstadoGaveta As Integer = 0

            iRET = 0
            iRET = DeclaracoesSweda.ECF_VerificaEstadoGaveta(EstadoGaveta)

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                ' When ErroLeve is set, execution continues and EstadoGaveta is read anyway; it
                ' starts at 0, so if the driver leaves it unchanged the function returns True.
                If Not (ErroLeve) Then
                    Return False
                End If
            End If

            ' The integer goes through text and DARUMA32.CDbl2 before the comparison with 1.
            If DARUMA32.CDbl2(CStr(EstadoGaveta)) = 1 Then
                SwedaRetornoTexto = CStr(EstadoGaveta)
                Retorno = False
            Else
                SwedaRetornoTexto = CStr(EstadoGaveta)
                Retorno = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function


    ''' <summary>
    ''' Both ErroLeve branches return False, so any driver result other than 1 gives False, but the
    ''' error text is still recorded in SwedaRetornoErro first.
    ''' </summary>
    Public Function SwedaValidaZAutomatica() As Boolean
        Dim Retorno As Boolean = False

        frmClear(-1)

        Try
            iRET = 0
            iRET = DeclaracoesSweda.ECF_ZAUTO("0")

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    Return False
                Else
                    Return False
                End If
            End If

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Decodes the fiscal flags by peeling values from the highest down, appending one line per
    ''' flag to SwedaRetornoTexto, which is not reset here. For example, 97 passes 64 (leaving 33),
    ''' then 32 (leaving 1), skips 16 and 2, and then passes 1, giving "ECF OFF LINE", "Redução Z
    ''' automática" and "Impressora com pouco papel".
    ''' </summary>
    Public Function SwedaValidaFlagFiscal3MFD() As Boolean
        Dim Retorno As Boolean = False

        frmClear(-1)

        Try

            ' Assigning Nothing to an Integer gives 0.
            Dim iValor As Integer = Nothing

            iRET = 0
            iRET = DeclaracoesSweda.ECF_FlagsFiscais3MFD(iValor)

            ' The flags are decoded before iRET is checked, so text is appended even when the
            ' driver call failed.
            If iValor >= 64 Then
                iValor = iValor - 64
                SwedaRetornoTexto = SwedaRetornoTexto + "ECF OFF LINE" & Chr(13)
            End If

            If iValor >= 32 Then
                iValor = iValor - 32
                SwedaRetornoTexto = SwedaRetornoTexto + "Redução Z automática (igual a 1)" & Chr(13)
            End If

            If iValor >= 16 Then
                iValor = iValor - 16
                SwedaRetornoTexto = SwedaRetornoTexto + "Desconto em ISS habilitado (igual a 1)" & Chr(13)
            End If

            If iValor >= 2 Then
                iValor = iValor - 2
                SwedaRetornoTexto = SwedaRetornoTexto + "Sensor de pouco papel habilitado" & Chr(13)
            End If

            If iValor >= 1 Then
                iValor = iValor - 1
                SwedaRetornoTexto = SwedaRetornoTexto + "Impressora com pouco papel" & Chr(13)
            End If

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                ' On failure the result is ErroLeve itself: True for a light error and False
                ' otherwise.
                Return ErroLeve
            Else
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Asks the driver to reproduce the fiscal memory into C:\Sweda\Download.txt, signs it through
    ''' ComSEG.PAFGeraEAD, and copies it to C:\Ms\MisterChefNet. eTipo selects how the two range
    ''' arguments are formatted.
    ''' </summary>
    Public Function SwedaArquivoTipoE(ByVal Data1ECF As String, ByVal Data2ECF As String, ByVal Razao As String, ByVal Endereco As String, ByVal eTipo As String) As Boolean
        Dim Retorno As Boolean = False

        frmClear(-1)

        Try

            Dim ArquivoMFD As String = "C:\Sweda\Download.txt"
            Dim Texto As String

            ' Removes any earlier output so the File.Exists test below only succeeds for a file
            ' written by this call.
            If File.Exists(ArquivoMFD) Then
                File.Delete(ArquivoMFD)
            End If

            ' Type "1" is a date range with its slashes removed ("12/34/56" becomes "123456"). Any
            ' other type is numeric and is padded to seven digits, so "152" becomes "0000152".
            If eTipo = "1" Then
                Data1ECF = Replace(Data1ECF, "/", "")
                Data2ECF = Replace(Data2ECF, "/", "")
            Else
                Data1ECF = DARUMA32.CDbl2(Data1ECF).ToString("0000000")
                Data2ECF = DARUMA32.CDbl2(Data2ECF).ToString("0000000")
            End If

            iRET = 0
            iRET = DeclaracoesSweda.ECF_ReproduzirMemoriaFiscalMFD(eTipo, Data1ECF, Data2ECF, ArquivoMFD, "")

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                ' A light error returns True without checking for or processing any file.
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            If File.Exists(ArquivoMFD) Then
                ' Any non-empty text returned by PAFGeraEAD is shown to the user; Retorno becomes
                ' True either way.
                Texto = ComSEG.PAFGeraEAD(ArquivoMFD)

                If Not (Texto = "") Then
                    MsgBox(Texto)
                End If

                Retorno = True

            Else
                ' If the driver wrote no file, the function exits with False.
                Retorno = False
                Exit Function

            End If

            ComCLS.CopyPath(ArquivoMFD, "C:\Ms\MisterChefNet\")

            MsgBox("O arquivo (C:\Ms\MisterChefNet\Download.txt) foi gerado !", MsgBoxStyle.Information, Config.paf_nome)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Downloads either the full fiscal memory (arqE True) or a date or number range of the MFD
    ''' into C:\Sweda. For the MFD path, the file is renamed to Download.txt, signed, copied to
    ''' C:\Ms\MisterChefNet, and renamed there with a timestamp. If nomeArquivo is given, an extra
    ''' copy is also written to that path.
    ''' </summary>
    Public Function SwedaDownloadMFD(ByVal eTipo As String, ByVal Data1ECF As String, ByVal Data2ECF As String, ByVal arqE As Boolean, ByVal nomeArquivo As String, ByVal mostrarMensagemConclusao As Boolean) As Boolean
        Dim Retorno As Boolean = False

        frmClear(-1)

        ' Four-space buffer for the substitution count. It stays blank for eTipo "1", so
        ' Trim(Subs) sends an empty string in that case.
        Dim Subs As String = Space(4)

        Try

            Dim ArquivoMFD As String = "Download.txt"
            Dim Texto As String

            ' Both the raw and the renamed outputs are deleted first so that a leftover file is
            ' never renamed or signed.
            If File.Exists("C:\Sweda\Download.mfd") Then
                File.Delete("C:\Sweda\Download.mfd")
            End If

            If File.Exists("C:\Sweda\" & ArquivoMFD) Then
                File.Delete("C:\Sweda\" & ArquivoMFD)
            End If

            If eTipo = "1" Then
                Data1ECF = Replace(Data1ECF, "/", "")
                Data2ECF = Replace(Data2ECF, "/", "")
            Else
                iRET = 0
                iRET = DeclaracoesSweda.ECF_NumeroSubstituicoesProprietario(Subs)
            End If

            ' The full-memory download takes only the output path; the dates, type and
            ' substitution count apply only to ECF_DownloadMFD.
            If arqE = True Then
                iRET = 0
                iRET = DeclaracoesSweda.ECF_DownloadMF("C:\Sweda\Download.mfd")
            Else
                iRET = 0
                iRET = DeclaracoesSweda.ECF_DownloadMFD("C:\Sweda\Download.mfd", eTipo, Data1ECF, Data2ECF, Trim(Subs))
            End If

            ' The rename happens before iRET is checked, so a file the driver wrote is renamed
            ' even when the call then reports an error.
            If File.Exists("C:\Sweda\Download.mfd") And arqE = False Then
                'Renomeia arquivo de EAD para que possa-se dar seguineda
                'na aplicação do validador.
                FileSystem.Rename("C:\Sweda\Download.mfd", "C:\Sweda\" & ArquivoMFD)
            End If

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            ' Full-memory downloads, and MFD calls that produced no file, stop here with True and
            ' skip signing and copying.
            If Not File.Exists("C:\Sweda\" & ArquivoMFD) Or arqE Then
                Return True
            End If

            Texto = ComSEG.PAFGeraEAD("C:\Sweda\" & ArquivoMFD)

            ' Retorno is set after the copy, move and File.Copy below, so an exception from any
            ' of them shows its message and the method returns False.

            ComCLS.CopyPath("C:\Sweda\" & ArquivoMFD, "C:\Ms\MisterChefNet\")

            ' The backup name is EMFD, then the ECF serial from Config, then the date as yyyyMMdd
            ' and the time as HHmmss joined by underscores, with a .txt extension.
            Dim nomeArquivoBackup As String = "C:\Ms\MisterChefNet\EMFD" & Config.ConfigSerieECF & "_" & Date.Now.ToString("yyyyMMdd") & "_" & Date.Now.ToString("HHmmss") & ".txt"
            File.Move("C:\Ms\MisterChefNet\" & ArquivoMFD, nomeArquivoBackup)
            If Not String.IsNullOrEmpty(nomeArquivo) Then
                ' File.Copy without overwrite throws if nomeArquivo already exists; the catch then
                ' shows the message and False is returned.
                File.Copy(nomeArquivoBackup, nomeArquivo)
            End If

            Retorno = True

            If mostrarMensagemConclusao Then
                MsgBox("O arquivo (" & nomeArquivoBackup & ") foi gerado !", MsgBoxStyle.Information, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function


    ''' <summary>
    ''' Passes iFlag to the driver unchanged. A light error falls through the empty branch and still
    ''' returns True.
    ''' </summary>
    Public Function SwedaRetornoEstendidoHabilitaECF(ByVal iFlag As String) As Boolean
        Dim Retorno As Boolean = False

        frmClear(-1)

        Try
            iRET = 0
            iRET = DeclaracoesSweda.ECF_HabilitaDesabilitaRetornoEstendidoMFD(iFlag)

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                Else
                    Return False
                End If
            End If

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Returns True only when the status word passes both character tests below. A driver failure
    ''' returns False without recording an error text.
    ''' </summary>
    Public Function SwedaValidaZEmitidaECF() As Boolean
        Dim Retorno As Boolean = False

        Try
            frmClear(-1)

            Dim iValor As String = Space(12)

            iRET = 0
            iRET = DeclaracoesSweda.ECF_PalavraStatus(iValor)

            If iRET <> 1 Then
                Return False
            End If

            ' Takes the second character of the 12-character status word, converts it with
            ' C_hexaBin, and returns False when the first character of that result is "0".
            If ClassesEpson.Meio((C_hexaBin(ClassesEpson.Meio(iValor, 2, 1))), 1, 1) = "0" Then
                Return False
            End If

            ' Uses the sixth character the same way, and returns True only when the third
            ' character of its converted form is "0".
            If ClassesEpson.Meio((C_hexaBin(ClassesEpson.Meio(iValor, 6, 1))), 3, 1) = "0" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Uses the credit index from the ECF section, key IndiceCredito, of the MisterChefNet ini
    ''' file, falling back to "01". The amount passes through ComCLS.C_moneyCampo, and the payment
    ''' description through Meio with start 1 and length 16.
    ''' </summary>
    Public Function SwedaRecebimentoNaoFiscal(ByVal Valor As String, ByVal formaPagamento As String) As Boolean
        Dim retorno As Boolean = False

        frmClear(-1)

        Try
            iRET = 0
            iRET = DeclaracoesSweda.ECF_RecebimentoNaoFiscal(ComCLS.ReadConfig("ECF", "IndiceCredito", "01", "C:\ms\misterchefnet\misterchefnet.ini"), ComCLS.C_moneyCampo(Valor), ClassesEpson.Meio(formaPagamento, 1, 16))

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            retorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Same driver call with the index given by the caller. On failure it returns ErroLeve, and
    ''' after an exception it returns the Boolean default, False.
    ''' </summary>
    Public Function SwedaRecebimentoNaoFiscal(ByVal indice As String, ByVal Valor As String, ByVal formaPagamento As String) As Boolean
        frmClear(-1)

        Try
            iRET = 0
            iRET = DeclaracoesSweda.ECF_RecebimentoNaoFiscal(indice, ComCLS.C_moneyCampo(Valor), ClassesEpson.Meio(formaPagamento, 1, 16))

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                Return ErroLeve
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Requests a cut of the next document with argument 1. An exception returns False.
    ''' </summary>
    Public Function SwedaAcionaGuilhotina() As Boolean
        Try

            ' Success is reported when the driver returns 1.
            Return DeclaracoesSweda.ECF_AtivaDesativaCorteProximoMFD(1) = 1

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' ECF_CGC_IE fills both buffers (18 characters for CNPJ, 15 for IE). Only the trimmed CNPJ is
    ''' kept in SwedaRetornoTexto; SwedaRetornaIEMDF makes the same call and keeps the IE instead.
    ''' </summary>
    Public Function SwedaRetornaCNPJMDF() As Boolean
        Dim Retorno As Boolean = False

        frmClear(4)

        Try
            Dim Cgc As String = Space(18)
            Dim Ie As String = Space(15)

            iRET = 0

            iRET = DeclaracoesSweda.ECF_CGC_IE(Cgc, Ie)

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            SwedaRetornoTexto = Trim(Cgc)

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Reads the movement date as six characters and formats them as pairs separated by slashes
    ''' (AABBCC becomes AA/BB/CC).
    ''' </summary>
    Public Function SwedaBuscaDataMovimentoECF(ByRef data As String) As Boolean
        Dim retorno As Boolean = False

        frmClear(-1)

        Try
            Dim DataECF As String = Space(6)
            Dim HoraECF As String = Space(6)

            iRET = 0
            iRET = DeclaracoesSweda.ECF_DataMovimento(DataECF)

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            ' If the formatted text is not a valid date, the raw six-character buffer is returned
            ' in data and the function still returns True.
            If Not IsDate(Mid(DataECF, 1, 2) + "/" + Mid(DataECF, 3, 2) + "/" + Mid(DataECF, 5, 2)) Then 'verifica se a data não existe
                data = DataECF
                Return True
            End If

            data = Mid(DataECF, 1, 2) + "/" + Mid(DataECF, 3, 2) + "/" + Mid(DataECF, 5, 2)
            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Both six-character buffers are split into pairs, with slashes for the date and colons for
    ''' the time. An invalid date shows a warning and returns False, but DataECF and HoraECF have
    ''' already been overwritten by then.
    ''' </summary>
    Public Function SwedaBuscaaDataHoraECF(ByRef DataECF As String, ByRef HoraECF As String) As Boolean
        Dim retorno As Boolean = False

        frmClear(-1)

        Try
            Dim DataECF1 As String = Space(6)
            Dim HoraECF1 As String = Space(6)

            iRET = 0
            iRET = DeclaracoesSweda.ECF_DataHoraImpressora(DataECF1, HoraECF1)

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            DataECF = Mid(DataECF1, 1, 2) + "/" + Mid(DataECF1, 3, 2) + "/" + Mid(DataECF1, 5, 2)
            HoraECF = Mid(HoraECF1, 1, 2) + ":" + Mid(HoraECF1, 3, 2) + ":" + Mid(HoraECF1, 5, 2)

            If Not IsDate(DataECF) Then
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Exclamation, "ECF")
                Return False
            End If

            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Same formatting and validation as SwedaBuscaaDataHoraECF, applied to the date and time of
    ''' the last reduction.
    ''' </summary>
    Public Function SwedaBuscaDataHoraReducao(ByRef DataECF As String, ByRef HoraECF As String) As Boolean
        Dim retorno As Boolean = False

        frmClear(-1)

        Try
            Dim DataECF1 As String = Space(6)
            Dim HoraECF1 As String = Space(6)

            iRET = 0
            iRET = DeclaracoesSweda.ECF_DataHoraReducao(DataECF1, HoraECF1)

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            DataECF = Mid(DataECF1, 1, 2) + "/" + Mid(DataECF1, 3, 2) + "/" + Mid(DataECF1, 5, 2)
            HoraECF = Mid(HoraECF1, 1, 2) + ":" + Mid(HoraECF1, 3, 2) + ":" + Mid(HoraECF1, 5, 2)

            If Not IsDate(DataECF) Then
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Exclamation, "ECF")
                Return False
            End If

            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno
    End Function

#End Region

#Region "Download da MF"

    ''' <summary>
    ''' Downloads the binary fiscal memory to C:\Sweda\DownloadMF.MF, copies it to the configured
    ''' download folder, and produces a signed text file beside it. It then offers to open the
    ''' folder and to copy a formatted text file.
    ''' </summary>
    Public Function SwedaDownloadMF() As Boolean


        Dim Retorno As Boolean = False

        frmClear(-1)

        Dim Subs As String = Space(4)

        Try

            Dim nomeArquivoBinario As String = "C:\Sweda\DownloadMF.MF"
            Dim nomeArquivoSemFormatacao As String = "C:\Sweda\DownloadMF.txt"
            Dim arquivoRecebido As String = "DownloadMF"
            Dim arquivoFinal As String

            ' All final names are built from Config.CaminhoDownloadAplicativo plus the configured
            ' MF names, with .mf for the binary and .txt for the text files.
            arquivoFinal = (Config.CaminhoDownloadAplicativo & "\" & Config.NomeArquivoMF & ".mf")

            Dim arquivoFinalSemFormatacao As String = (Config.CaminhoDownloadAplicativo & "\" & Config.NomeArquivoMF & ".txt")
            Dim arquivoFinalFormatado As String = (Config.CaminhoDownloadAplicativo & "\" & Config.NomeArquivoMFFormatado & ".txt")

            'objetivo: baixar a MF e copiar o arquivo baixado para a variável arquivoFinal

            iRET = 0
            iRET = DeclaracoesSweda.ECF_DownloadMF(nomeArquivoBinario)

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            ' The copy overwrites any previous file. Retorno is set only after the copy and the
            ' signing succeed; a later failure still returns True after the message.
            System.IO.File.Copy(nomeArquivoBinario, arquivoFinal, True)

            Dim segurancaInterna As New ClasseSegurancaInterna
            segurancaInterna.PAFGeraArquivoTextoAssinado(arquivoFinal, arquivoFinalSemFormatacao)

            Retorno = True

            Dim mensagem As String = String.Format("O arquivo binário foi gerado com sucesso em {0}.", arquivoFinal) & vbNewLine & "Deseja abrir o local do arquivo?"

            ' Answering Yes opens the download folder through Process.Start.
            If MsgBox(mensagem, MsgBoxStyle.SystemModal Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                Process.Start(Config.CaminhoDownloadAplicativo)
            End If

            If MsgBox("Deseja gerar o arquivo formatado?", MsgBoxStyle.SystemModal Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then

                ' Copies the text file at nomeArquivoSemFormatacao, which this method does not
                ' write itself. An exception here is shown by the catch, and True is still
                ' returned.
                System.IO.File.Copy(nomeArquivoSemFormatacao, arquivoFinalFormatado, True)

                mensagem = String.Format("O arquivo formatado foi gerado com sucesso em {0}.", arquivoFinalFormatado) & vbNewLine & "Deseja abrir o local do arquivo?"

                If MsgBox(mensagem, MsgBoxStyle.SystemModal Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    Process.Start(Config.CaminhoDownloadAplicativo)
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function
#End Region

    ''' <summary>
    ''' Same call as SwedaRetornaCNPJMDF, but the trimmed IE buffer becomes SwedaRetornoTexto.
    ''' </summary>
    Public Function SwedaRetornaIEMDF() As Boolean
        Dim Retorno As Boolean = False

        frmClear(4)

        Try
            Dim Cgc As String = Space(18)
            Dim Ie As String = Space(15)

            iRET = 0

            iRET = DeclaracoesSweda.ECF_CGC_IE(Cgc, Ie)

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            SwedaRetornoTexto = Trim(Ie)

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' The driver writes into a two-space StringBuilder. True is returned only when its trimmed,
    ''' upper-cased text is exactly "1", or when a light error occurs; an exception returns False.
    ''' </summary>
    Public Function SwedaVerificaHorarioVerao() As Boolean
        Try
            Dim verao As StringBuilder = New StringBuilder(Space(2))

            iRET = 0
            iRET = DeclaracoesSweda.ECF_VerificaHorarioVerao(verao)

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            Return verao.ToString.ToUpper.Trim = "1"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function SwedaMarcaModeloTipoImpressora(ByRef arzMarca As String, ByRef arzModelo As String, ByRef arztipo As String) As Boolean
        Dim Retorno As Boolean = False

        ' The ByRef strings are replaced by fixed-size blank buffers (15, 20 and 7 characters)
        ' before the call, and callers receive them untrimmed.
        arzMarca = Space(15)
        arzModelo = Space(20)
        arztipo = Space(7)

        Try
            iRET = 0
            iRET = DeclaracoesSweda.ECF_MarcaModeloTipoImpressoraMFD(arzMarca, arzModelo, arztipo)

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Reads the firmware version into a six-character buffer and stores its trimmed text in
    ''' SwedaRetornoTexto.
    ''' </summary>
    Public Function SwedaVersaoFirmwareMFD() As Boolean
        Dim Retorno As Boolean = False

        frmClear(7)

        Try
            iRET = 0

            Dim VersaoFirmware As String = Space(6)

            iRET = DeclaracoesSweda.ECF_VersaoFirmwareMFD(VersaoFirmware)

            If iRET <> 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    Return True
                Else
                    Return False
                End If
            End If

            SwedaRetornoTexto = Trim(VersaoFirmware)

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

End Module
