' Drives a Sweda fiscal printer (ECF) through the ECF_* functions: it prints TEF transaction
' receipts inside management (gerencial) reports, prints a change voucher in a linked non-fiscal
' receipt, runs fiscal-memory readings by date or reduction range, and runs the X reading. Each
' routine first closes any report or receipt left open, then checks that the printer answers, then
' issues its commands. A printer failure either shows a retry prompt or returns False. The
' memory-reading and X-reading routines share module state (iRET, SwedaRetornoErro, ErroLeve,
' SwedaRetornoTexto) and treat a result of 1 as success.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Security.Permissions
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.ClasseSegurancaInterna
Imports ClassesMisterChefNet.Configuracoes
Imports SegurancaMisterChef.ClasseSeguranca
Imports SegurancaMisterChef.SeguracaConstantes
Imports Microsoft.Win32
Imports System.Drawing.Printing

Partial Module ClassesSweda

    ''' <summary>
    ''' Reads the TEF reply file at arqTEF and builds the receipt text in TEF. It then prints that
    ''' text ViasTEF times inside one management report. Returns True only when the final
    ''' ECF_FechaRelatorioGerencial returns 1; every other exit path returns False.
    ''' </summary>
    Public Function SwedaImprimeTEFADMECF(ByVal arqTEF As String, ByVal ViasTEF As Integer) As Boolean

        SwedaImprimeTEFADMECF = False

        Dim ArquivoTEF As StreamReader = Nothing

        Try

            Dim i As Integer
            Dim TEFVinc As String
            Dim Proxlinha As String

            ArquivoTEF = New StreamReader(arqTEF)
            Dim TEF As String = Nullo
            Dim TEFCliente As String = ""
            Dim TEFEstabelec As String = ""

            ' ProgTEF and TP both read the "Aplicativo" key of the TEF Padrao section. ProgTEF is
            ' later compared whole against "tef_dial.exe". TP is only searched for substrings.
            Dim ProgTEF As String = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\misterchefnet\misterchefnet.ini")

            Dim Sep As Integer = 0
            ' LC counts the 029 text lines, starting at 2. It is compared with i to decide where
            ' the cut marker goes.
            Dim LC As Integer = 2
            Dim TP As String = ComCLS.ReadConfig("TEF Padrao", "Aplicativo", "tef_dial", "C:\ms\misterchefnet\misterchefnet.ini")

            Dim Vinc As Boolean = False

            'SITEF e INTEGRADOR TEF IP'
            If InStr(UCase(TP), "SITEF") > 0 Or InStr(UCase(TP), "INTEGRADORTEF-IP.EXE") > 0 Then

                ' Vinc is set only on this path. It later forces a single via and routes the text
                ' through SeparaVincTEF.
                Vinc = True

                While TEF IsNot Nothing

                    'TEF DIAL E SITEF EMV'
                    Proxlinha = ArquivoTEF.ReadLine
                    ' ReadLine returns Nothing at end of file, and that is what ends the loop.
                    If Proxlinha Is Nothing Then
                        Exit While
                    End If
                    ' File names without any of these markers are treated as plain text and copied
                    ' line by line, with § changed to C and ¥ to A. Other files are parsed as
                    ' lines keyed by a three-digit field code.
                    If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then

                        TEF &= Replace(Replace(Proxlinha, "§", "C"), "¥", "A") & ComCLS.PulaLinhaImpressao
                    Else

                        Dim strP As Integer = InStr(Proxlinha, """")

                        ' For a 028 line, the first 10 characters are removed and the rest is
                        ' trimmed, so a line like "028-000 = 3" yields "3". Each new value is put
                        ' in front of TEFVinc with a comma.
                        If Mid(Proxlinha, 1, 3) = "028" Then
                            If TEFVinc = Nullo Then
                                TEFVinc = Trim(Replace(Proxlinha, Mid(Proxlinha, 1, 10), ""))
                            Else
                                TEFVinc = Trim(Replace(Proxlinha, Mid(Proxlinha, 1, 10), "")) & "," & TEFVinc
                                ' i is updated only from the second 028 line onward. A non-numeric
                                ' value makes Convert.ToInt32 throw, and the outer Catch then
                                ' handles it.
                                i = Convert.ToInt32(Trim(Replace(Proxlinha, Mid(Proxlinha, 1, 10), "")))
                            End If
                        End If

                        ' For a 029 line, everything after the first double quote is kept with all
                        ' quotes removed. For example, 029-001 = "APROVADO" becomes APROVADO.
                        If Mid(Proxlinha, 1, 3) = "029" AndAlso strP > 0 Then
                            TEF &= Replace(Mid(Proxlinha, strP + 1, Proxlinha.Length - 1), """", "") & ComCLS.PulaLinhaImpressao
                            ' The marker line is added right after the (i−1)th 029 line. For
                            ' example, with i = 3 it follows the second line, because LC is 3
                            ' there. The marker is later used to split the print.
                            If i = LC Then
                                TEF &= "SITEF CUT=HABILITADO" & vbNewLine
                            End If
                            LC += 1
                        End If

                    End If

                End While

            Else

                While TEF IsNot Nothing

                    Dim strLinhaTEF2 As String
                    strLinhaTEF2 = ArquivoTEF.ReadLine

                    If strLinhaTEF2 Is Nothing Then
                        Exit While
                    End If

                    If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then

                        TEF &= Replace(Replace(strLinhaTEF2, "§", "C"), "¥", "A") & ComCLS.PulaLinhaImpressao
                    Else
                        ' In this branch, 029 lines feed the main text, 713 lines feed the
                        ' customer text and 715 lines feed the establishment text. Each line ends
                        ' with a space and a new line.
                        Dim PosI As Integer = InStr(strLinhaTEF2, """")
                        If Mid(strLinhaTEF2, 1, 3) = "029" AndAlso PosI > 0 Then
                            TEF &= Replace(Mid(strLinhaTEF2, PosI + 1, strLinhaTEF2.Length - 1), """", "") & Space(1) & vbNewLine

                        End If
                        If Mid(strLinhaTEF2, 1, 3) = "713" AndAlso PosI > 0 Then
                            TEFCliente &= Replace(Mid(strLinhaTEF2, PosI + 1, strLinhaTEF2.Length - 1), """", "") & Space(1) & vbNewLine

                        End If
                        If Mid(strLinhaTEF2, 1, 3) = "715" AndAlso PosI > 0 Then
                            TEFEstabelec &= Replace(Mid(strLinhaTEF2, PosI + 1, strLinhaTEF2.Length - 1), """", "") & Space(1) & vbNewLine

                        End If
                    End If
                End While
            End If

            ArquivoTEF.Close()

            If Vinc Then
                TEF = SeparaVincTEF(TEFVinc, TEF)
            End If

            ' Keyed files get two extra blank lines after the receipt text.
            If InStr(UCase(arqTEF), "DIAL") <> 0 Or InStr(UCase(arqTEF), "DISKTEF") <> 0 Or InStr(UCase(arqTEF), "HIPERTEF") <> 0 Or InStr(UCase(arqTEF), "TEF_DISC") <> 0 Or InStr(UCase(arqTEF), "CLIENT") Then
                TEF = TEF & Space(1) & ComCLS.PulaLinhaImpressao
                TEF = TEF & Space(1) & ComCLS.PulaLinhaImpressao

            End If
CompR:
            ' A retry that jumps to CompR runs this block again from the top. It closes any open
            ' report and re-checks the printer, so the whole receipt is printed again, every via
            ' included.
            While True
                ECF_FechaRelatorioGerencial()

                If ECF_VerificaImpressoraLigada() <> 1 Then
                    KeyBloqueado(False)
                    If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = 6 Then GoTo CompR

                    ECF_FechaRelatorioGerencial()
                    Exit Function

                End If

                ' Plain-text files are always printed once, whatever ViasTEF the caller passed.
                If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then
                    ViasTEF = 1

                End If

                Dim Gerencial As Boolean

                ' Long text (over 618 characters), or any separate customer or establishment text,
                ' goes through Gerencial.txt and is printed in pieces. Anything else is sent in a
                ' single call per via.
                If TEF.Length > 618 Or (Trim(TEFCliente) <> "" Or Trim(TEFEstabelec) <> "") Then
                    Dim NomeArqTEFComp As String = "C:\Ms\Misterchefnet\Gerencial.txt"

                    ' The old file is deleted first so that it holds only this receipt.
                    If File.Exists(NomeArqTEFComp) Then
                        Kill(NomeArqTEFComp)
                    End If

                    If ComCLS.WriteFileIO(NomeArqTEFComp, TEF, True) = False Then
                        SwedaImprimeTEFADMECF = False
                        Exit Function
                    Else

                        Dim strLinhaTEFHot As String
                        Dim Vias As Integer = 0
                        Dim vez As Integer = 0
                        Dim ArquivoTEFHot As StreamReader
                        Dim linhaHot As String

                        If Vinc Then
                            ViasTEF = 1
                        End If

                        ' Each via reopens Gerencial.txt, so every via reads the file from its
                        ' first line.
                        For Vias = 1 To ViasTEF
                            ArquivoTEFHot = New StreamReader(NomeArqTEFComp)
                            strLinhaTEFHot = Nullo

                            ' Only for tef_dial.exe: via 1 prints the customer text and via 2
                            ' prints the establishment text, when that text is not blank. Any
                            ' other via or program prints the file contents.
                            If UCase(ProgTEF) = UCase("tef_dial.exe") And ((Vias = 1 And Trim(TEFCliente) <> "") Or (Vias = 2 And Trim(TEFEstabelec) <> "")) Then
                                Dim LinhaImp As String
                                Dim TEFsplit(),
                                Linha As String
                                ' The vbCrLf separator is passed where a character is expected, so
                                ' the split happens on the carriage return. The replacements below
                                ' turn any leftover line-break characters into spaces, so each
                                ' piece ends with exactly one CR LF.
                                TEFsplit = IIf(Vias = 1, TEFCliente.Split(vbCrLf), TEFEstabelec.Split(vbCrLf))
                                Linha = ""
                                LinhaImp = ""
                                Sep = 0

                                For Each Linha In TEFsplit
                                    Linha = Replace(Linha, vbCrLf, " ")
                                    Linha = Replace(Linha, vbCr, " ")
                                    Linha = Replace(Linha, vbLf, " ")
                                    LinhaImp = LinhaImp & Linha & Chr(13) & Chr(10)
                                    Sep += 1
                                    ' Sep is raised before the check, so lines are sent in batches
                                    ' of 11. For example, 25 lines go out as 11, then 11, then 3
                                    ' in the leftover call below.
                                    If Sep > 10 Then
                                        If ECF_RelatorioGerencial(LinhaImp) = 1 Then
                                            LinhaImp = Nullo
                                        Else
                                            ArquivoTEFHot.Close()
                                            KeyBloqueado(False)
                                            If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = 6 Then GoTo CompR
                                            ECF_FechaRelatorioGerencial()
                                            Exit Function
                                        End If
                                        Sep = 0
                                    End If
                                Next

                                ' Sends the last partial batch, if there is one.
                                If Sep > 0 And Sep < 11 Then
                                    If ECF_RelatorioGerencial(LinhaImp) = 1 Then
                                        LinhaImp = Nullo
                                    Else
                                        ArquivoTEFHot.Close()
                                        KeyBloqueado(False)
                                        If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = 6 Then GoTo CompR
                                        ECF_FechaRelatorioGerencial()
                                        Exit Function
                                    End If
                                End If

                                ' After the customer via, four blank lines are printed, then
                                ' ECF_AtivaDesativaCorteProximoMFD(1) is called before the next
                                ' via.
                                If Vias = 1 Then
                                    Linha = " "
                                    For Sep = 1 To 4
                                        If ECF_RelatorioGerencial(Linha) = 1 Then
                                        End If
                                    Next
                                    ECF_AtivaDesativaCorteProximoMFD(1)
                                End If
                                ' This via is done, so the file reading below is skipped.
                                GoTo CompH1
                            Else
                                GoTo CompH
                            End If

hot:

                            ' Reads up to 12 lines per block. The first line of a block gets a
                            ' blank line before it.
                            For vez = 1 To 12
                                linhaHot = ArquivoTEFHot.ReadLine
                                If linhaHot Is Nothing Then
                                    Exit For
                                End If

                                ' A cut marker ends the block early and is not printed. A space is
                                ' kept so the block is never empty.
                                If InStr(linhaHot, "SITEF CUT=HABILITADO") <> 0 Then
                                    strLinhaTEFHot &= " "
                                    Gerencial = True
                                    Exit For
                                Else
                                    Select Case vez
                                        Case 1
                                            strLinhaTEFHot &= vbCrLf & linhaHot & vbCrLf
                                        Case Else
                                            strLinhaTEFHot &= linhaHot & vbCrLf
                                    End Select
                                End If

                            Next
                            ' An empty block means the file is exhausted, so the via ends.
                            If strLinhaTEFHot = "" Then GoTo CompH1

                            If ECF_RelatorioGerencial(strLinhaTEFHot) = 1 Then
                                strLinhaTEFHot = Nullo
                            Else
                                ArquivoTEFHot.Close()
                                KeyBloqueado(False)
                                If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = 6 Then GoTo CompR
                                ECF_FechaRelatorioGerencial()
                                Exit Function
                            End If

                            ' After printing a block that ended on a marker,
                            ' ECF_AtivaDesativaCorteProximoMFD(1) is called once.
                            If Gerencial Then
                                ECF_AtivaDesativaCorteProximoMFD(1)
                                Gerencial = False
                            End If
CompH:

                            ' After a block prints, the buffer is reset to Nullo and control jumps
                            ' back to hot for the next 12 lines.
                            If strLinhaTEFHot IsNot Nothing Then GoTo hot

                            If strLinhaTEFHot <> "" Then
                                If ECF_RelatorioGerencial(TEF) = 1 Then
                                    strLinhaTEFHot = Nullo
                                Else
                                    ArquivoTEFHot.Close()
                                    KeyBloqueado(False)
                                    If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = 6 Then GoTo CompR
                                    ECF_FechaRelatorioGerencial()
                                    Exit Function
                                End If
                            End If
CompH1:
                            ArquivoTEFHot.Close()
                        Next Vias

                        ' Only this close of the report turns the result True and leaves the retry
                        ' loop.
                        If ECF_FechaRelatorioGerencial() = 1 Then
                            SwedaImprimeTEFADMECF = True
                            Exit While
                        Else
                            KeyBloqueado(False)
                            If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = 6 Then GoTo CompR
                            ECF_FechaRelatorioGerencial()
                            Exit Function
                        End If
                    End If
                Else

                    If Vinc Then
                        ViasTEF = 1
                    End If

                    ' Vinc forces one via here as well. Each via sends the whole text in one call.
                    For x As Integer = 1 To ViasTEF

                        If ECF_RelatorioGerencial(TEF) = 1 Then

                        Else
                            KeyBloqueado(False)
                            If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = 6 Then GoTo CompR
                            ECF_FechaRelatorioGerencial()
                            Exit Function

                        End If
                    Next
                    If ECF_FechaRelatorioGerencial() = 1 Then
                        SwedaImprimeTEFADMECF = True
                        Exit While
                    Else
                        KeyBloqueado(False)
                        If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = 6 Then GoTo CompR
                        ECF_FechaRelatorioGerencial()
                        Exit Function

                    End If

                End If
            End While
        Catch ex As Exception
            ' Closes the reply file if the error happened while it was still open. The result
            ' stays False.
            If ArquivoTEF IsNot Nothing Then
                ArquivoTEF.Close()
            End If
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only calls frmClear(-1) and discards any exception. Nothing is assigned to the result, so
    ''' callers receive False.
    ''' </summary>
    Public Function SwedaImprimeTextoGerencialECF() As Boolean

        Try
            frmClear(-1)

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Prints ValorCV as a change voucher in a linked non-fiscal receipt opened with ModeloCV.
    ''' Returns True only if opening, printing and closing all succeed.
    ''' </summary>
    Public Function SwedaImprimeValeECF(ByVal ModeloCV As String, ByVal ValorCV As String) As Boolean

        SwedaImprimeValeECF = False

        Try

            ' Closes any linked receipt left open, so that the open call below can succeed.
            ECF_FechaComprovanteNaoFiscalVinculado()
            If ECF_VerificaImpressoraLigada() <> 1 Then
                SwedaImprimeValeECF = False
                Exit Function
            End If
            If ECF_AbreComprovanteNaoFiscalVinculado(ModeloCV, "", "") <> 1 Then
                SwedaImprimeValeECF = False
                Exit Function
            End If
            ' The text is a blank line, then Chr(14), then the value with two decimal places. A
            ' non-numeric ValorCV makes FormatNumber throw, and the Catch shows the message and
            ' returns False.
            Dim stringcp As String = Space(1) & vbNewLine
            stringcp = stringcp & Chr(14) & "Contra-Vale: " & FormatNumber(ValorCV, 2)

            If SwedaImprimeTextoVinculadoECF(stringcp) = False Then
                SwedaImprimeValeECF = False
                Exit Function
            End If
            If ECF_FechaComprovanteNaoFiscalVinculado() <> 1 Then
                SwedaImprimeValeECF = False
                Exit Function
            End If

            SwedaImprimeValeECF = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs a fiscal-memory reading between two dates. The "s" model is used when Simples is set,
    ''' and "c" otherwise. With SerialECF the output file is signed and kept under a timestamped
    ''' name.
    ''' </summary>
    Public Function SwedaLeituraMemoriaDataECF(ByVal Data1ECF As String, ByVal Data2ECF As String, ByVal SerialECF As Boolean, ByVal Simples As Boolean) As Boolean

        SwedaLeituraMemoriaDataECF = False
        frmClear(-1)

        Try

            Dim ModeloR As String
            Dim arqSaida As String
            Dim msgRetorno As String
            ModeloR = "c"

            arqSaida = "Retorno.txt"

            If Simples Then
                ModeloR = "s"
            Else
                ModeloR = "c"
            End If

            ' A stale Retorno.txt is removed, so any file found after the reading comes from this
            ' call.
            If File.Exists("C:\Sweda\" & arqSaida) Then
                File.Delete("C:\Sweda\" & arqSaida)
            End If

            If Not SerialECF Then
                iRET = 0
                iRET = ECF_LeituraMemoriaFiscalDataMFD(Data1ECF, Data2ECF, ModeloR)
            Else
                iRET = 0
                iRET = ECF_LeituraMemoriaFiscalSerialDataMFD(Data1ECF, Data2ECF, ModeloR)
            End If

            ' When the call fails, SwedaRetornoECF(True) sets the error state. If ErroLeve is then
            ' set, the failure is treated as success.
            If iRET <> 1 Then

                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    SwedaLeituraMemoriaDataECF = True
                    Exit Function
                End If

                SwedaLeituraMemoriaDataECF = False
                Exit Function

            End If

            ' The non-serial reading produces no file to handle, so success ends here.
            If Not SerialECF Then
                SwedaLeituraMemoriaDataECF = True
                Exit Function
            End If

            If Not File.Exists("C:\Sweda\" & arqSaida) Then
                SwedaLeituraMemoriaDataECF = True
                Exit Function
            End If

            ' PAFGeraEAD runs on the output file. Any non-empty message it returns is shown to the
            ' user.
            msgRetorno = ComSEG.PAFGeraEAD("C:\Sweda\" & arqSaida)

            If Not msgRetorno = "" Then
                MsgBox(msgRetorno)
            End If

            ' The result is set to True before the copy and rename, so an exception in them is
            ' shown but the function still returns True.
            SwedaLeituraMemoriaDataECF = True
            ComCLS.CopyPath("C:\Sweda\" & arqSaida, "C:\Ms\MisterChefNet\")

            ' File.Move expects the copy that CopyPath placed at C:\Ms\MisterChefNet\Retorno.txt.
            ' It renames it to EMFD, then the ECF serial, then _yyyyMMdd_HHmmss.txt.
            Dim ArqSaida1 As String = "C:\Ms\MisterChefNet\EMFD" + Config.ConfigSerieECF + "_" + Date.Now.ToString("yyyyMMdd") + "_" + Date.Now.ToString("HHmmss") + ".txt"

            File.Move("C:\Ms\MisterChefNet\" & arqSaida, ArqSaida1)
            MsgBox("O arquivo (" & ArqSaida1 & ") foi gerado !", vbSystemModal + MsgBoxStyle.Information, Config.paf_nome)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same flow as the date-range reading, but limited by first and last reduction number instead
    ''' of by dates.
    ''' </summary>
    Public Function SwedaLeituraMemoriaReducoesECF(ByVal Reducao1ECF As String, ByVal Reducao2ECF As String, ByVal SerialECF As Boolean, ByVal Simples As Boolean) As Boolean

        SwedaLeituraMemoriaReducoesECF = False
        frmClear(-1)

        Try

            Dim ModeloR As String
            Dim arqSaida As String
            Dim msgRetorno As String
            ModeloR = "c"

            arqSaida = "Retorno.txt"

            If Simples Then
                ModeloR = "s"
            Else
                ModeloR = "c"
            End If

            If File.Exists("C:\Sweda\" & arqSaida) Then
                File.Delete("C:\Sweda\" & arqSaida)
            End If
            ' Reduction-range variants of the fiscal-memory calls. Their result and output file
            ' are handled exactly as in the date-range version.
            If Not SerialECF Then
                iRET = 0
                iRET = ECF_LeituraMemoriaFiscalReducaoMFD(Reducao1ECF, Reducao2ECF, ModeloR)
            Else
                iRET = 0
                iRET = ECF_LeituraMemoriaFiscalSerialReducaoMFD(Reducao1ECF, Reducao2ECF, ModeloR)
            End If

            If iRET <> 1 Then

                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    SwedaLeituraMemoriaReducoesECF = True
                    Exit Function
                End If

                SwedaLeituraMemoriaReducoesECF = False
                Exit Function

            End If
            If Not SerialECF Then
                SwedaLeituraMemoriaReducoesECF = True
                Exit Function
            End If

            If Not File.Exists("C:\Sweda\" & arqSaida) Then
                SwedaLeituraMemoriaReducoesECF = True
                Exit Function
            End If

            msgRetorno = ComSEG.PAFGeraEAD("C:\Sweda\" & arqSaida)

            If Not msgRetorno = "" Then
                MsgBox(msgRetorno)
            End If

            SwedaLeituraMemoriaReducoesECF = True
            ComCLS.CopyPath("C:\Sweda\" & arqSaida, "C:\Ms\MisterChefNet\")

            Dim ArqSaida1 As String = "C:\Ms\MisterChefNet\EMFD" + Config.ConfigSerieECF + "_" + Date.Now.ToString("yyyyMMdd") + "_" + Date.Now.ToString("HHmmss") + ".txt"

            File.Move("C:\Ms\MisterChefNet\" & arqSaida, ArqSaida1)
            MsgBox("O arquivo (" & ArqSaida1 & ") foi gerado !", vbSystemModal + MsgBoxStyle.Information, Config.paf_nome)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Issues an X reading. A failure flagged by ErroLeve is reported as success, and any other
    ''' failure as False.
    ''' </summary>
    Public Function SwedaLeituraXECF() As Boolean

        SwedaLeituraXECF = False
        frmClear(-1)

        Try

            iRET = 0
            iRET = ECF_LeituraX()

            If iRET <> 1 Then

                SwedaRetornoErro = SwedaRetornoECF(True)
                If ErroLeve Then
                    SwedaLeituraXECF = True
                    Exit Function
                End If

                SwedaLeituraXECF = False
                Exit Function

            End If

            ' Trims the shared SwedaRetornoTexto after a successful reading.
            SwedaRetornoTexto = Trim(SwedaRetornoTexto)

            SwedaLeituraXECF = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Calls frmClear(-1) and ignores any exception. The result is never assigned, so it is always
    ''' False.
    ''' </summary>
    Public Function SwedaMapaResumoECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try
    End Function


End Module
