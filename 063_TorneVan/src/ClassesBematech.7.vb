Imports ECF.Bematech.BemaFI32
Imports Util.Conversoes.Converters
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports System.IO

Partial Public Class ClassesBematech

    Public Function BematechImprimeTEFADMECF(ByVal arqTEF As String, ByVal ViasTEF As Integer, ByVal comTempECF As Boolean, ByVal ConnL As String, ByVal SerieECF As String, _
                                             ByVal ConfigDayECF As String, ByVal itemCaixa As String, ByVal itemLoja As String, ByVal NumeroECF As String, ByVal ModeloECF As String) As Boolean

        BematechImprimeTEFADMECF = False

        Dim i2 As Integer

        Try
            ' The lock applies only when the path lacks MISTERCHEFNET, compared without case. The
            ' Finally always releases it.
            If InStr(UCase(arqTEF), "MISTERCHEFNET") = 0 Then KeyBloqueado(True)
            '@abro arquivo temporario para leitura
            Dim ArqRecebimento As New StreamReader(arqTEF, System.Text.Encoding.Default)

            Dim linha As String
            Dim textoImp As String
            Dim STRTemVinculado As String

            Dim arqIniECF As String

            textoImp = ""
            arqIniECF = ConfigName()

            Dim boolTemVinculado As Boolean


            boolTemVinculado = False

            Dim TEFCamposIgual As Object
            TEFCamposIgual = CampoComprovante(arqTEF)


            Dim TEFLinha As String
            Dim TEFLinha_028 As String
            Dim POSTEF As Integer

            Dim TEFLinha_029 As String
            Dim POSTEF_029 As Integer

            ' Field parsing depends on the configured INI name containing SITEF or
            ' INTEGRADORTEF-IP.EXE.
            If InStr(UCase(arqIniECF), "SITEF") > 0 Or _
            InStr(UCase(arqIniECF), "INTEGRADORTEF-IP.EXE") > 0 Then

                boolTemVinculado = True

                ' textoImp never becomes Nothing, so the loop ends only when ReadLine returns
                ' Nothing.
                Do Until textoImp Is Nothing
                    TEFLinha = ArqRecebimento.ReadLine
                    If TEFLinha Is Nothing Then
                        Exit Do
                    End If
                    POSTEF = InStr(TEFLinha, Chr(34))
                    '@se o campo for area do estabelecimento então separe a proxima linha em C msg Central etc...
                    If Mid(TEFLinha, 1, 3) = "028" Then
                        ' 028 texts are prepended, so lines A then B give "B,A". The first 10
                        ' characters of each line are removed.
                        If Trim(TEFLinha_028) = "" Then
                            TEFLinha_028 = Trim(Replace(TEFLinha, Mid(TEFLinha, 1, 10), "", 1))
                        Else
                            TEFLinha_028 = Trim(Replace(TEFLinha, Mid(TEFLinha, 1, 10), "", 1)) & "," & TEFLinha_028
                        End If
                    End If

                    ' Only lines whose 3-character code matches CampoComprovante and that contain
                    ' a quote are kept. The text after the first quote is taken with its quotes
                    ' stripped.
                    If Mid(TEFLinha, 1, 3) = TEFCamposIgual AndAlso POSTEF > 0 Then
                        textoImp = textoImp & Replace(Mid(TEFLinha, POSTEF + 1, TEFLinha.Length() - 1), Chr(34), "") & vbNewLine
                    End If
                Loop
            Else

                '@se o campo for de area do estabelecimento entao separe em linhas para impressa do rodape
                Do Until textoImp Is Nothing
                    TEFLinha_029 = ArqRecebimento.ReadLine
                    If TEFLinha_029 Is Nothing Then
                        Exit Do
                    End If
                    ' Dial-up keeps only quoted 029 fields. Otherwise every line is kept, with §
                    ' turned into C and ¥ into A.
                    If ConfigDiscado(arqTEF) Then
                        POSTEF_029 = InStr(TEFLinha_029, Chr(34))
                        If Mid(TEFLinha_029, 1, 3) = "029" Then
                            If POSTEF_029 > 0 Then
                                textoImp = textoImp & Replace(Mid(TEFLinha_029, POSTEF_029 + 1, TEFLinha_029.Length() - 1), Chr(34), "") & Space(1) & vbNewLine
                            End If
                        End If
                    Else
                        textoImp = textoImp & Replace(Replace(TEFLinha_029, "§", "C"), "¥", "A") & Space(1) & vbNewLine
                    End If
                Loop
            End If

            '@Fecho arquivo de recebimento do Sitef
            ArqRecebimento.Close()

            '@se for vinculado então verifico a existencia de campos a serem impressos na tela
            If boolTemVinculado Then
                '@Separa vinculo de informacoes do Estabelecimento se tiver, pois lares por exemplo não tem
                STRTemVinculado = TEFLinha_028

                textoImp = SeparaVinculado(STRTemVinculado, textoImp)

            End If

            '@se nao for vinculado (ex. lares), e for discado imprime os dois vinculados

            If ConfigDiscado(arqTEF) Then
                ' This adds SaltoCorte(4) + 1 blank lines; a result of 4 gives five.
                For i2 = 0 To SaltoCorte(4)
                    textoImp = textoImp & Space(1) & vbNewLine
                Next
            End If


            ' Success leaves through Exit Function. Every GoTo erro unlocks and asks whether to
            ' retry, and Yes starts again from the top, so all copies are printed and the counters
            ' are logged again.
            Do
                '@se o java matar o sistema isso garante que a pessoa reinicie o ECF para continuar!!!
                If InStr(UCase(arqTEF), "MISTERCHEFNET") = 0 Then KeyBloqueado(True)

                If Not BematechChecaLigadoECF(False, ModeloECF) Then GoTo erro

                '@espero um segundo antes de qualquer coisa se nao pode dar timeout ECF e travar
                Sleep(1000)

                '@fecho relatorio gerencial para começar caso esteja aberto.
                If Config.ValidaVersaoV7_CV0909() Then
                    ' Any report left open is closed first, and the result is ignored because
                    ' there may be none.
                    Bematech_FI_FechaRelatorioGerencialCV0909(1)
                Else
                    Bematech_FI_FechaRelatorioGerencial()
                End If

                '@se nao validar tef, então não bloquear a impressora apenas acumula cancelamentos
                If comTempECF Then
                    '@verifica o numero do CCF e GNF do cupom aberto

                    If Not BematechChecaCOOECF(False, True) Then GoTo erro

                    ' BematechRetornoTexto is overwritten by every query, so each result must be
                    ' copied before the next call.
                    Dim cooD As String = BematechRetornoTexto
                    '@verifica o numero do GNF do cupom aberto
                    If Not BematechNumeroOperacoesNaoFiscalECF(True) Then GoTo erro

                    Dim gnfD As String = BematechRetornoTexto
                    '@verifica o numero do GRG do cupom aberto

                    If Not BematechNumeroRelatorioGerencialECF() Then GoTo erro

                    ' COO, GNF and GRG are logged as the value just read plus one, which are the
                    ' numbers this report will take. A COO read as 000120 is logged as 121.
                    Dim GrgD As String = BematechRetornoTexto
                    '@se tiver COMPARTILHADOS E NESTE FOR CLIENTE ABRE UM GRG SEM COO, PARA NAO DAR CONFLITO COM OS GRGs qUE TAMBEM ESTARAO GRAVANDO OS NUMEROS

                    If ComTHC() Then

                        If Not BematechAbreRelatorioGerencialECF("ADM. TEF", ModeloECF, True) Then GoTo erro


                    End If
                    '@NumON=0,COO=NumRel,CDC=0,GNF=0,COOAP=DataHoraLMSAP,CCDC=Valor_Total,DenRG=RG,CNFV=0,ALIQ=CNFC=0
                    If Not ComCLS.logECF(ConnL, False, SerieECF, CStr(0), CStr(C_dblCampo(cooD) + 1), CStr(Now), CStr(0), CStr(0), "", CStr(0), "", CStr(0), "", CStr(0), "", "", "", False, ConfigDayECF, itemCaixa, itemLoja, _
                                NumeroECF, CStr(C_dblCampo(gnfD) + 1), CStr(C_dblCampo(GrgD) + 1), CStr(0), "RG", False, False, CStr(0), CStr(0), CStr(0), CStr(0), CStr(0), CStr(0), CStr(0), False, False, False, _
                                False, "", "", "", "", "", "", "", "", "", "", 0D, "", Nothing, 0, Nothing, False, Nothing, Nothing, Nothing, 0D) Then GoTo erro

                End If


                '@essa modificacao foi feita para a impressora passar
                '@conforme conversa com a BEMATECH em 22/08/2006
                If Not ConfigDiscado(arqTEF) Then ViasTEF = 1

                Dim iCont As Integer
                Dim iCont2 As Integer
                Dim textoCorte As String

                '@se o texto tiver ate 618 caracteres, então envio de uma vez tudo no relatorio gerencial
                '@isso obviamente não funciona para ECF MP-40 que tem um limite de 16 linhas

                If textoImp.Length <= 618 And boolTemVinculado = False And ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then

                    ' A single call per copy is used only for text up to 618 characters, when not
                    ' vinculado and when Homologando is "0". Anything else goes line by line
                    ' through the mirror file.
                    For iCont = 1 To ViasTEF

                        '@imprimo em relatorio gerencial as linhas acumuladas

                        If Bematech_FI_RelatorioGerencial(textoImp) <> 1 Then GoTo erro

                        ' Paper feed and cut go only between copies, never after the last one.
                        If iCont <> ViasTEF Then

                            '@linha entre as vias para poder acionar a guilhotina
                            textoCorte = ""
                            For iCont2 = 0 To SaltoCorte(4)
                                textoCorte = textoCorte & Space(1) & vbNewLine
                            Next

                            If Bematech_FI_RelatorioGerencial(textoCorte) <> 1 Then GoTo erro

                            '@pula duas linhas e aciono a guilhotina
                            If ComTHC() Then If ComCUT() Then Bematech_FI_AcionaGuilhotinaMFD(0)

                        End If

                    Next

                    If Config.ValidaVersaoV7_CV0909() Then
                        If Bematech_FI_FechaRelatorioGerencialCV0909(1) <> 1 Then GoTo erro
                    Else
                        If Bematech_FI_FechaRelatorioGerencial() <> 1 Then GoTo erro
                    End If

                    BematechImprimeTEFADMECF = True

                Else
                    '@imprimo valores do arquivo espelho qdo imprime estoura pilha

                    Dim IniPath1 As String
                    Dim RetImpres1 As String

                    Dim EstouraPilha As Integer

                    ' Rows per chunk are 10 minus EstouraPilha, and EstouraPilha is the
                    ' Homologando setting times 9. A setting of 0 sends 10 lines per call and 1
                    ' sends one. At 2 or more the range is empty, so nothing is sent. A setting
                    ' that is not numeric throws and ends in the Catch.
                    IniPath1 = "C:\Ms\Misterchefnet\Gerencial.txt"

                    '@pega 5 ou 10% do total das linhas para calculo da perda de memoria do relatorio gerencial
                    EstouraPilha = Int(ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\misterchefnet\misterchefnet.ini")) * 9
                    ' The marker goes in only for dial-up, and the chunk loop turns it into feed
                    ' plus cut.
                    If ConfigDiscado(arqTEF) Then textoImp = textoImp & "SITEF CUT=HABILITADO"

                    '@gera arquivo texto para enviar relatorio gerencial, linha por linha pois estoura a pilha da impressora MP-20//25/30
                    If Not ComCLS.WriteFileIO(IniPath1, textoImp, True) Then
                        BematechImprimeTEFADMECF = False
                        Exit Function
                    End If

                    Dim arqReadIni1 As StreamReader

                    Dim impCorte As Integer
                    Dim iCont3 As Integer

                    impCorte = 0


                    For iCont = 1 To ViasTEF

                        ' On the second copy, when the establishment field is 715, the quoted text
                        ' of each 715 line is printed straight from the TEF file instead of the
                        ' mirror file. Splitting on Chr(13) leaves the Chr(10) at the start of
                        ' each line, hence the Trim.
                        If iCont = 2 And CampoComprovanteEstabelicimento(arqTEF) = "715" Then
                            arqReadIni1 = New StreamReader(arqTEF, System.Text.Encoding.Default)
                            Dim RetImpres As String
                            RetImpres = arqReadIni1.ReadToEnd
                            For Each linha715 As String In RetImpres.Split(Chr(13))
                                If linha715.Trim.StartsWith("715") Then
                                    If Bematech_FI_RelatorioGerencial(linha715.Substring(linha715.IndexOf("""") + 1, linha715.LastIndexOf("""") - linha715.IndexOf("""") - 1)) <> 1 Then
                                        '@fecho arquivo para impressao voltando ao programa
                                        arqReadIni1.Close()
                                        GoTo erro
                                    End If
                                End If
                            Next
                            arqReadIni1.Close()
                        Else

                            arqReadIni1 = New StreamReader(IniPath1, System.Text.Encoding.Default)
                            RetImpres1 = ""

                            Do While Not RetImpres1 Is Nothing
                                For iCont2 = 1 To 10 - EstouraPilha
                                    linha = arqReadIni1.ReadLine
                                    If linha Is Nothing Then Exit For
                                    '@pula duas linhas e aciono a guilhotina
                                    If Not InStr(linha, "SITEF CUT=HABILITADO") = 0 And (iCont <> ViasTEF Or boolTemVinculado = True) Then
                                        '@se tiver vnculado então sobe uma linha para o proximo imprimir apos o vinculado, se nao apos a linha
                                        For i2 = 0 To SaltoCorte(4)
                                            RetImpres1 = RetImpres1 & Space(1) & vbNewLine
                                        Next
                                        ' The marker is replaced by blank feed lines only on
                                        ' copies before the last, or when vinculado. Otherwise it
                                        ' is dropped. impCorte = 1 arms one cut after this chunk
                                        ' is sent.
                                        impCorte = 1
                                        Exit For
                                    End If
                                    If InStr(linha, "SITEF CUT=HABILITADO") = 0 Then
                                        If Not linha = "" Then
                                            ' The last line of a full chunk goes without a
                                            ' newline.
                                            If iCont2 <> 10 - EstouraPilha Then
                                                RetImpres1 = RetImpres1 & linha & vbNewLine
                                            Else
                                                RetImpres1 = RetImpres1 & linha
                                            End If
                                        End If
                                    End If
                                    '@se aqui fecha o cupom deixando espaco para guilhotina e pegando todas as linhas para nao truncar campos
                                    If Not InStr(linha, "NSU D-TEF") = 0 And impCorte = 0 Then
                                        '@se tiver vnculado então sobe uma linha para o proximo imprimir apos o vinculado, se nao apos a linha

                                        For iCont3 = 1 To SaltoCorte(6)
                                            ' This reads SaltoCorte(6) more lines so the fields
                                            ' after the NSU line stay in the same chunk. A read
                                            ' past the end returns Nothing, which concatenates as
                                            ' empty.
                                            RetImpres1 = RetImpres1 & arqReadIni1.ReadLine & vbNewLine
                                        Next

                                        impCorte = impCorte + 1
                                        Exit For

                                    End If

                                Next

                                ' Blank lines are never added, so a chunk of only blank lines also
                                ' comes out empty; it ends this copy only at the end of the file.
                                If RetImpres1 = "" And Not arqReadIni1.EndOfStream And EstouraPilha < 10 Then Continue Do
                                If RetImpres1 = "" Then Exit Do

                                If Bematech_FI_RelatorioGerencial(RetImpres1) <> 1 Then
                                    '@fecho arquivo para impressao voltando ao programa
                                    arqReadIni1.Close()
                                    GoTo erro
                                End If

                                Dim ACK As Integer
                                Dim Status As Integer = 0
                                Dim ST2 As Integer
                                Dim ST3 As Integer

                                Bematech_FI_RetornoImpressoraMFD(ACK, Status, ST2, ST3)

                                ' A status of 128 or more (high bit set) counts as a failure.
                                If Status >= 128 Then
                                    arqReadIni1.Close()
                                    GoTo erro
                                Else
                                    RetImpres1 = ""
                                End If

                                '@aciona a guilhotina e seta o numero de guilhotinadas
                                If impCorte = 1 AndAlso (ComTHC() And ComCUT()) Then
                                    ' Setting impCorte to 2 stops further cuts. It also stops the
                                    ' NSU rule for the rest of the call, because impCorte is not
                                    ' reset between copies.
                                    Bematech_FI_AcionaGuilhotinaMFD(0)
                                    impCorte = impCorte + 1
                                End If

                            Loop

                            '@imprime a ultima linha com o estoque das linhas anteriores pela quantidade usada

                            If Not RetImpres1 = "" Then
                                If Bematech_FI_RelatorioGerencial(textoImp) <> 1 Then
                                    '@fecho arquivo para impressao voltando ao programa
                                    arqReadIni1.Close()
                                    GoTo erro
                                Else
                                    RetImpres1 = ""
                                End If
                            End If

                            '@fecho arquivo para impressao voltando ao programa
                            arqReadIni1.Close()

                        End If
                    Next

                    If Config.ValidaVersaoV7_CV0909() Then
                        If Bematech_FI_FechaRelatorioGerencialCV0909(1) <> 1 Then GoTo erro
                    Else
                        If Bematech_FI_FechaRelatorioGerencial() <> 1 Then GoTo erro
                    End If

                    BematechImprimeTEFADMECF = True
                End If


                Exit Function

' The lock is released before the prompt, and the loop top locks it again on retry.
erro:
                '@se o java matar o sistema isso garante que a pessoa reinicie o ECF para continuar!!!
                KeyBloqueado(False)

            Loop While MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TEF") = MsgBoxResult.Yes

            ' Reached only after the user declines a retry, so the function returns False.
            If Config.ValidaVersaoV7_CV0909() Then
                Bematech_FI_FechaRelatorioGerencialCV0909(1)
            Else
                Bematech_FI_FechaRelatorioGerencial()
            End If

        Catch ex As Exception
            KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            KeyBloqueado(False)
        End Try

    End Function

#Region "LeituraMemoriaECF"

    ''' <summary>
    ''' This only clears the stored text and always returns False.
    ''' </summary>
    Function BematechImprimeTextoGerencialECF() As Boolean

        '@limpa o texto que será impresso em relatorio gerencial antes de começar
        Try

            '@neste caso não precisa imprimir nada so limpar o texto antigo
            frmClear(-1)

        Catch ex As Exception

        End Try

    End Function


    Function BematechImprimeValeECF(ByVal ModeloCV As String, ByVal ValorCV As String) As Boolean

        BematechImprimeValeECF = False

        Try

            ' Closes any linked voucher left open, and the result is ignored.
            Bematech_FI_FechaComprovanteNaoFiscalVinculado()
            '@Verifca se a impressora está ligada
            If Bematech_FI_VerificaImpressoraLigada() <> 1 Then
                BematechImprimeValeECF = False
                Exit Function
            End If


            If Bematech_FI_AbreComprovanteNaoFiscalVinculado(ModeloCV, "", "") <> 1 Then
                BematechImprimeValeECF = False
                Exit Function
            End If

            '@monta string com vinculados impressos acima, e campos alternados montado pela configuracao
            Dim aviso As String

            ' FormatNumber gives two decimals in the current culture's format.
            aviso = Space(1) & vbNewLine & Chr(14) & "Contra-Vale: " & FormatNumber(ValorCV, 2)

            If Not BematechImprimeTextoVinculadoECF(aviso) Then
                BematechImprimeValeECF = False
                Exit Function
            End If

            If Bematech_FI_FechaComprovanteNaoFiscalVinculado <> 1 Then
                BematechImprimeValeECF = False
                Exit Function
            End If

            '@deu tudo certo teoricamente 
            BematechImprimeValeECF = True

        Catch ex As Exception
            '@gravo log de erro
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    Function BematechLeituraMemoriaDataECF(ByVal Data1ECF As String, ByVal Data2ECF As String, ByVal SerialECF As Boolean, ByVal Simples As Boolean) As Boolean

        BematechLeituraMemoriaDataECF = False
        frmClear(-1)

        Try

            Dim indTipo As String

            indTipo = "c"

            If Simples = True Then
                indTipo = "s"
            Else
                indTipo = "c"
            End If

            '@apaga arquivo de retorno
            Try
                ' The old file is removed so the checks below see only this reading. A failed
                ' delete is ignored.
                If File.Exists("C:\Bematech\Retorno.txt") Then
                    File.Delete("C:\Bematech\Retorno.txt")
                End If
            Catch ex As Exception
            End Try

            ' Simple readings are not supported without ComTHC, yet the function still returns
            ' True.
            If Not ComTHC() Then
                If Simples Then
                    MsgBox("Função não suportada pelo modelo de ECF utilizado !", MsgBoxStyle.Exclamation, "PAF-ECF")
                    BematechLeituraMemoriaDataECF = True
                    Exit Function
                Else
                    If Not SerialECF Then
                        iRet = 0
                        ' Only the CV0909 and MFD calls take indTipo, so the older calls ignore
                        ' Simples.
                        If Config.ValidaVersaoV7_CV0909() Then
                            iRet = Bematech_FI_LeituraMemoriaFiscalDataCV0909(Data1ECF, Data2ECF, indTipo)
                        Else
                            iRet = Bematech_FI_LeituraMemoriaFiscalData(Data1ECF, Data2ECF)
                        End If
                    Else
                        iRet = 0
                        If Config.ValidaVersaoV7_CV0909() Then
                            iRet = Bematech_FI_LeituraMemoriaFiscalSerialDataCV0909(Data1ECF, Data2ECF, indTipo)
                        Else
                            iRet = Bematech_FI_LeituraMemoriaFiscalSerialData(Data1ECF, Data2ECF)
                        End If
                    End If
                End If

            Else
                If Not SerialECF Then
                    iRet = 0

                    iRet = Bematech_FI_LeituraMemoriaFiscalDataMFD(Data1ECF, Data2ECF, indTipo)

                Else
                    iRet = 0
                    iRet = Bematech_FI_LeituraMemoriaFiscalSerialDataMFD(Data1ECF, Data2ECF, indTipo)
                End If

            End If


            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)

                ' An error flagged as ErroLeve still returns True.
                If ErroLeve = True Then
                    BematechLeituraMemoriaDataECF = True
                Else
                    BematechLeituraMemoriaDataECF = False
                End If

                Exit Function

            End If

            ' Only serial readings produce the return file.
            If SerialECF = False Then
                BematechLeituraMemoriaDataECF = True
                Exit Function
            End If

            ' A serial reading that wrote no file still returns True.
            If Not File.Exists("C:\Bematech\Retorno.txt") Then
                BematechLeituraMemoriaDataECF = True
                Exit Function
            End If

            '@gera arquivo ead
            Dim retGera As String

            retGera = ComSEG.PAFGeraEAD("C:\Bematech\Retorno.txt")

            ' A message from PAFGeraEAD is shown but does not stop the copy.
            If Not retGera = "" Then MsgBox(retGera)

            ' True is set before the copy and the move, so a failure in either is only logged.
            BematechLeituraMemoriaDataECF = True

            ComCLS.CopyPath("C:\Bematech\Retorno.txt", "C:\Ms\MisterChefNet\")

            Dim ArqEMFP As String

            ' The name follows EMF + series + _yyyyMMdd_HHmmss.txt. Now is read twice, so the two
            ' parts can fall in different seconds.
            ArqEMFP = "C:\Ms\MisterChefNet\" & "EMF" & Config.ConfigSerieECF & "_" & Now.ToString("yyyyMMdd") & "_" & Now.ToString("HHmmss") & ".txt"

            ' File.Move throws if a file with the same name exists, for example from two readings
            ' in the same second.
            File.Move("C:\Ms\MisterChefNet\Retorno.txt", ArqEMFP)

            MsgBox("O arquivo (" & ArqEMFP & ") foi gerado !", MsgBoxStyle.Information + MsgBoxStyle.SystemModal, Config.paf_nome)

        Catch ex As Exception
            '@gravo log de erro
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

#End Region

End Class
