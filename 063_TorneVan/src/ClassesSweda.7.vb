' Prints a card-payment (TEF) receipt on a Sweda fiscal printer from a TEF response file, and
' returns whether printing succeeded. The file is first read as lines and handed to
' SwedaImprimeTefCompleto. If that fails, the user is asked whether to retry, and a Yes repeats
' the whole method. The code after that step parses the file by record prefix (028, 029, 711, 713,
' 715) and builds the receipt text in x. It then prints that text inside a vinculado voucher
' opened for the payment type. Whenever the printer fails and the user picks retry, it hands over
' to SwedaImprimeTEFADMECF, whose result becomes this method's result.
Partial Friend Module ClassesSweda


    ''' <summary>
    ''' sRetorno starts False and is set only on a success path, so any exit that does not set it
    ''' returns False. Every branch leaves through Exit Try to the single Return at the end.
    ''' </summary>
    Public Function SwedaImprimeTEFECF(ByVal arqTEF As String, ByVal ViasTEF As Integer, ByVal ValorTEF As String, tpPagamento As String, valor As String, coo As String) As Boolean
        Dim sRetorno As Boolean = False
        Try
            Dim Aplicativo As String
            ' Aplicativo comes from the "TEF Padrao" section of a fixed INI path and defaults to
            ' "tef_dial". The case-insensitive checks below pick the printing flow from it.
            Aplicativo = ComCLS.ReadConfig("TEF Padrao", "Aplicativo", "tef_dial", "C:\ms\misterchefnet\misterchefnet.ini")
            Dim IntegradorTEF As Boolean = False
            Dim linhas As String()
            ' A missing or unreadable response file throws here. The Catch shows the message and
            ' the method returns False.
            linhas = System.IO.File.ReadAllLines(arqTEF)
            ' The check is case-insensitive because both sides are upper-cased before InStr. For
            ' example, Aplicativo "IntegradorSiTef" sends "SITEF", while "tef_dial" sends
            ' "tef_dial.exe". The file lines, the path, the copy count, the value, COO and payment
            ' type are all passed along.
            Dim SITEFComplet As Boolean = SwedaImprimeTefCompleto(IIf(InStr(UCase(Aplicativo), "SITEF") > 0, "SITEF", "tef_dial.exe"), linhas, arqTEF, ViasTEF, valor, coo, tpPagamento)
            If Not SITEFComplet Then
                ' Only a No answer stops. Any other answer counts as a retry.
                Dim Resp As Double = ComCLS.MontaMsgBox("Problemas com a impressão do TEF, tentar novamente ?", 4, "TEF")
                If Resp <> vbNo Then
                    ' The retry is a recursive call that re-reads the file from disk, and the
                    ' nested call's result becomes this call's result. Each retry the user accepts
                    ' adds one stack frame.
                    sRetorno = SwedaImprimeTEFECF(arqTEF, ViasTEF, ValorTEF, tpPagamento, valor, coo)
                    Exit Try
                Else
                    sRetorno = False
                    Exit Try
                End If
            Else
                sRetorno = True
                Exit Try
            End If

            ' CountDup holds the value of the most recent 028 record once a second 028 record has
            ' been seen. The first 028 record only seeds Vias.
            Dim CountDup As Integer
            Dim Vias As String
            Dim Arqgeren As New System.IO.StreamReader(arqTEF)
            Dim x As String = Nullo
            Dim CountVia As Integer = 0
            Dim linha As String

            Dim msgComprovanteTEFCompletoParcial As String = ""
            Dim msgComprovanteTEFReduzido As String = ""
            Dim msgComprovanteTEFClienteReduzido As String = ""
            ' nomeAplicativo defaults to "tef_dial.exe". It is compared case-insensitively with
            ' that name to choose the 711/713/715 printing mode.
            Dim nomeAplicativo = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\misterchefnet\misterchefnet.ini")
            ' cabressel counts quoted 029 lines that mention "(SITEF)" or "AUTTAR". A count above
            ' 1 later forces a single printed copy.
            Dim cabressel As Integer = 0
            ' Contadupress starts at 2 and goes up by one for each quoted 029 line. The cut marker
            ' goes after the line where it equals CountDup. For example, with CountDup = 5 the
            ' checks run 2, 3, 4, 5, so the marker follows the fourth quoted 029 line.
            Dim Contadupress As Integer = 2
            ' The SITEF and IntegradorTEF-IP.exe path always starts with two copies. A high
            ' cabressel count can reduce this later.
            If InStr(UCase(Aplicativo), "SITEF") > 0 Or InStr(UCase(Aplicativo), "INTEGRADORTEF-IP.EXE") Then
                IntegradorTEF = True
                ViasTEF = 2
                Do Until x Is Nothing
                    linha = Arqgeren.ReadLine()
                    If linha Is Nothing Then Exit Do
                    ' When the file path contains none of DIAL, DISKTEF, HIPERTEF, TEF_DISC or
                    ' CLIENT, the file is treated as plain text. Each line is copied as-is, with §
                    ' turned into C and ¥ into A. Record parsing is skipped for that line.
                    If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And
                           InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then
                        x = x & Replace(Replace(linha, "§", "C"), "¥", "A") & ComCLS.PulaLinhaImpressao
                        GoTo PROX
                    End If
                    ' iAspas is the 1-based position of the first double quote, or 0 when the line
                    ' has none. Only quoted lines contribute text.
                    Dim iAspas As Integer = InStr(linha, """")
                    ' An 028 record's value is the text after its first 10 characters. Vias
                    ' collects the values newest first, so "1" followed by "2" gives "2,1".
                    If Mid(linha, 1, 3) = "028" Then
                        If Vias = Nullo Then
                            Vias = Trim(Replace(linha, Mid(linha, 1, 10), ""))
                        Else
                            Vias = Trim(Replace(linha, Mid(linha, 1, 10), "")) & "," & Vias
                            ' A non-numeric value makes Convert.ToInt32 throw, and the exception
                            ' ends up in the Catch.
                            CountDup = Convert.ToInt32(Trim(Replace(linha, Mid(linha, 1, 10), "")))
                        End If
                    End If
                    If Mid(linha, 1, 3) = "029" Then
                        If iAspas > 0 Then
                            ' The text after the first quote is kept and any remaining quotes are
                            ' removed. For example, a line ending in ="APROVADO" contributes
                            ' APROVADO. Mid copes with a length that runs past the end of the
                            ' string.
                            x = x & Replace(Mid(linha, iAspas + 1, linha.Length - 1), """", "") & Space(1) & vbCrLf
                            If CountDup = Contadupress Then
                                ' This marker line is what the block printer looks for to split
                                ' the receipt and enable the cutter.
                                x += "SITEF CUT=HABILITADO" & vbCrLf
                            End If
                            Contadupress += 1
                            If Not (InStr(UCase(linha), "(SITEF)") = 0) Or Not (InStr(UCase(linha), "AUTTAR") = 0) Then
                                cabressel = cabressel + 1
                            End If
                        End If
                    End If
PROX:
                Loop
            Else
                ' For other applications, 029 lines go into x. The 711, 713 and 715 records fill
                ' three separate buffers, which the tef_dial mode prints in place of the file
                ' blocks.
                Do Until x Is Nothing
                    linha = Arqgeren.ReadLine()
                    If linha Is Nothing Then Exit Do
                    If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then
                        x = x & Replace(Replace(linha, "§", "C"), "¥", "A") & ComCLS.PulaLinhaImpressao
                        GoTo PROX1
                    End If
                    Dim iAspas As Integer = InStr(linha, """")
                    If Mid(linha, 1, 3) = "029" Then
                        If iAspas > 0 Then
                            x = x & Replace(Mid(linha, iAspas + 1, linha.Length - 1), """", "") & ComCLS.PulaLinhaImpressao
                        End If
                    End If
                    If Mid(linha, 1, 3) = "711" Then
                        If iAspas > 0 Then
                            msgComprovanteTEFCompletoParcial = msgComprovanteTEFCompletoParcial & Replace(Mid(linha, iAspas + 1, linha.Length - 1), """", "") & Space(1) & vbCrLf
                        End If
                    End If
                    If Mid(linha, 1, 3) = "713" Then
                        If iAspas > 0 Then
                            msgComprovanteTEFReduzido = msgComprovanteTEFReduzido & Replace(Mid(linha, iAspas + 1, linha.Length - 1), """", "") & Space(1) & vbCrLf
                        End If
                    End If
                    If Mid(linha, 1, 3) = "715" Then
                        If iAspas > 0 Then
                            msgComprovanteTEFClienteReduzido = msgComprovanteTEFClienteReduzido & Replace(Mid(linha, iAspas + 1, linha.Length - 1), """", "") & Space(1) & vbCrLf
                        End If
                    End If
PROX1:
                Loop
            End If
            Arqgeren.Close()

            ' Record-format files (path matching one of the TEF names) get two blank lines
            ' appended after the receipt text.
            If (Not InStr(UCase(arqTEF), "DIAL") = 0 Or Not InStr(UCase(arqTEF), "DISKTEF") = 0 Or Not InStr(UCase(arqTEF), "HIPERTEF") = 0 Or Not InStr(UCase(arqTEF), "TEF_DISC") = 0) Or InStr(UCase(arqTEF), "CLIENT") <> 0 Then
                x += Space(1) & ComCLS.PulaLinhaImpressao
                x += Space(1) & ComCLS.PulaLinhaImpressao
            End If

            ' Any voucher still open is closed first, so the open below starts with none pending.
            DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
            ' In these ECF calls only a return of 1 counts as success. Any other value leads to
            ' the retry prompt.
            If DeclaracoesSweda.ECF_VerificaImpressoraLigada() <> 1 Then
                Dim Resp As Double = ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF")
                If Resp = vbNo Then
                    DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                    Exit Try
                Else
                    DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                    ' On retry, SwedaImprimeTEFADMECF prints from the same file with the current
                    ' copy count. Its result is returned unchanged.
                    If Not SwedaImprimeTEFADMECF(arqTEF, ViasTEF) Then
                        sRetorno = False
                        Exit Try
                    Else
                        sRetorno = True
                        Exit Try
                    End If
                End If
            End If

            ' The voucher is opened for the given payment type, with the other two arguments left
            ' empty.
            If DeclaracoesSweda.ECF_AbreComprovanteNaoFiscalVinculado(tpPagamento, "", "") <> 1 Then
                Dim Resp As Double = ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF")
                If Resp = vbNo Then
                    DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                    Exit Try
                Else
                    DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                    If Not SwedaImprimeTEFADMECF(arqTEF, ViasTEF) Then
                        sRetorno = False
                        Exit Try
                    Else
                        sRetorno = True
                        Exit Try
                    End If
                End If
            End If

            ' Plain-text files print only one copy, whatever the caller asked for.
            If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And
            InStr(UCase(arqTEF), "CLIENT") = 0 Then
                ViasTEF = 1
            End If

            ' The paged path is used when x is longer than 618 characters or any 711/713/715
            ' buffer has non-blank text. For example, 30 lines of about 40 characters is roughly
            ' 1,200 characters, so it is paged. Shorter plain text is printed in one call per copy
            ' further down.
            If x.Length > 618 Or (Not Trim(msgComprovanteTEFCompletoParcial) = "" Or Not Trim(msgComprovanteTEFReduzido) = "" Or Not Trim(msgComprovanteTEFClienteReduzido) = "") Then
                ' Gerencial.txt is deleted and rewritten with x each time. Every copy then reads
                ' it again from the top.
                Dim arqGerencial As String = "C:\Ms\Misterchefnet\Gerencial.txt"
                If System.IO.File.Exists(arqGerencial) Then
                    Kill(arqGerencial)
                End If
                If Not ComCLS.WriteFileIO(arqGerencial, x, True) Then
                    sRetorno = False
                    Exit Try
                End If
                Dim vx As Integer = 0
                Dim hasSitef As Boolean = False
                ' With more than one SITEF or AUTTAR header counted, only one copy is printed.
                If IntegradorTEF And cabressel > 1 Then
                    ViasTEF = 1
                End If
                ' A new StreamReader is opened for each copy so reading restarts at the first
                ' line. It is closed at the proximo label.
                For m As Integer = 1 To ViasTEF
                    Arqgeren = New System.IO.StreamReader(arqGerencial)
                    Dim textoVia As String = Nullo
                    ' In tef_dial mode, copy 1 prints the 711 buffer, or the 713 buffer when 711
                    ' is blank. Copy 2 prints the 715 buffer. A copy whose buffer is blank, and
                    ' any copy after the second, falls through to the file-block printing.
                    If UCase(nomeAplicativo) = UCase("tef_dial.exe") And ((m = 1 And (Not Trim(msgComprovanteTEFCompletoParcial) = "" Or Not Trim(msgComprovanteTEFReduzido) = "")) Or (m = 2 And Not Trim(msgComprovanteTEFClienteReduzido) = "")) Then
                        ' IIf evaluates both splits before choosing one, so both buffers are split
                        ' every time.
                        Dim arrayMsg As String() = IIf(Not (Trim(msgComprovanteTEFCompletoParcial) = ""), msgComprovanteTEFCompletoParcial.Split(vbCrLf), msgComprovanteTEFReduzido.Split(vbCrLf))
                        Dim arrayMsg1 As String() = IIf(m = 1, arrayMsg, msgComprovanteTEFClienteReduzido.Split(vbCrLf))
                        Dim texto As String = ""
                        Dim linha1 As String = ""
                        Dim xx As Integer = 0
                        For Each texto In arrayMsg1
                            ' CR and LF characters left inside a piece are turned into spaces, so
                            ' each piece ends with exactly the one line break added next.
                            texto = Replace(texto, vbCrLf, " ")
                            texto = Replace(texto, vbCr, " ")
                            texto = Replace(texto, vbLf, " ")
                            linha1 = linha1 + texto & vbCrLf
                            xx += 1
                            ' Pieces are sent in groups of 11, since the send happens when xx
                            ' reaches 11. For example, 25 pieces print as 11, 11 and then 3 in the
                            ' flush below.
                            If xx > 10 Then
                                If SwedaImprimeTextoVinculadoECF(linha1) Then
                                    linha1 = Nullo
                                Else
                                    Arqgeren.Close()
                                    ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
                                    Dim Resp As Double = ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF")
                                    If Resp = vbNo Then
                                        DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                                        Exit Try
                                    Else
                                        ' In this retry path a close result of 0 returns False
                                        ' without trying the fallback print.
                                        If DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado() = 0 Then
                                            sRetorno = False
                                            Exit Try
                                        End If
                                        If Not SwedaImprimeTEFADMECF(arqTEF, ViasTEF) Then
                                            sRetorno = False
                                            Exit Try
                                        Else
                                            sRetorno = True
                                            Exit Try
                                        End If
                                    End If
                                End If
                                xx = 0
                            End If
                        Next
                        ' The flush sends any remaining pieces. It prints nothing when the piece
                        ' count was an exact multiple of 11, because xx is then 0.
                        If xx > 0 And xx < 11 Then
                            If SwedaImprimeTextoVinculadoECF(linha1) Then
                                linha1 = Nullo
                            Else
                                Arqgeren.Close()
                                ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
                                Dim Resp As Double = ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF")
                                If Resp = vbNo Then
                                    DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                                    Exit Try
                                Else
                                    If DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado() = 0 Then
                                        sRetorno = False
                                        Exit Try
                                    End If
                                    If Not SwedaImprimeTEFADMECF(arqTEF, ViasTEF) Then
                                        sRetorno = False
                                        Exit Try
                                    Else
                                        sRetorno = True
                                        Exit Try
                                    End If
                                End If
                            End If
                        End If
                        ' After the first copy only, four single-space lines are printed and then
                        ' the cut for the next copy is enabled.
                        If m = 1 Then
                            texto = " "
                            For vs As Integer = 1 To 4
                                SwedaImprimeTextoVinculadoECF(texto)
                            Next
                            DeclaracoesSweda.ECF_AtivaDesativaCorteProximoMFD(1)
                        End If
                        ' Jumping to proximo skips the file-block loop for this copy.
                        GoTo proximo
                    End If
                    ' The file is read in blocks of up to 12 lines. A leading line break precedes
                    ' the first line. A cut marker ends
                    ' the block early and arms the cutter once that block has printed.
                    Do Until textoVia Is Nothing
                        vx = 1
                        Do
                            Dim msgx As String = Arqgeren.ReadLine()
                            If msgx Is Nothing Then Exit Do
                            ' The marker line itself is never printed. A single space stands in
                            ' for it in the block.
                            If InStr(msgx, "SITEF CUT=HABILITADO") Then
                                textoVia &= " "
                                hasSitef = True
                                Exit Do
                            End If
                            Select Case (vx)
                                Case 1
                                    textoVia = textoVia & vbCrLf & msgx & vbCrLf
                                Case Else
                                    textoVia = textoVia & msgx & vbCrLf
                            End Select
                            vx += 1
                            If vx > 12 Then Exit Do
                        Loop
                        ' A block that read no lines ends this copy.
                        If textoVia = "" Then GoTo proximo
                        If SwedaImprimeTextoVinculadoECF(textoVia) Then
                            textoVia = Nullo
                        Else
                            Arqgeren.Close()
                            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
                            Dim Resp As Double = ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF")
                            If Resp = vbNo Then
                                DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                                Exit Try
                            Else
                                DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                                If Not SwedaImprimeTEFADMECF(arqTEF, ViasTEF) Then
                                    sRetorno = False
                                    Exit Try
                                Else
                                    sRetorno = True
                                    Exit Try
                                End If
                            End If
                        End If
                        ' The cutter is enabled only after the block that ended at the marker has
                        ' printed, and the flag is then cleared for the next marker.
                        If hasSitef Then
                            DeclaracoesSweda.ECF_AtivaDesativaCorteProximoMFD(1)
                            hasSitef = False
                        End If
                    Loop
                    ' The fallback here sends the whole x in one call, not the current block.
                    If textoVia <> "" Then
                        If SwedaImprimeTextoVinculadoECF(x) Then
                            textoVia = Nullo
                        Else
                            Arqgeren.Close()
                            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
                            Dim Resp As Double = ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF")
                            If Resp = vbNo Then
                                DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                                Exit Try
                            Else
                                DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                                If Not SwedaImprimeTEFADMECF(arqTEF, ViasTEF) Then
                                    sRetorno = False
                                    Exit Try
                                Else
                                    sRetorno = True
                                    Exit Try
                                End If
                            End If
                        End If
                    End If


proximo:
                    ' Each copy ends by closing its reader and printing two blank lines before the
                    ' next copy.
                    Arqgeren.Close()
                    SwedaImprimeTextoVinculadoECF(Space(1) & ComCLS.PulaLinhaImpressao & Space(1) & ComCLS.PulaLinhaImpressao)
                Next
                ' After all copies, closing the voucher with a result of 1 is what makes the paged
                ' path return True.
                If DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado() = 1 Then
                    sRetorno = True
                    Exit Try
                Else
                    ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
                    Dim Resp As Double = ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF")
                    If Resp = vbNo Then
                        DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                        Exit Try
                    Else
                        DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                        If Not SwedaImprimeTEFADMECF(arqTEF, ViasTEF) Then
                            sRetorno = False
                            Exit Try
                        Else
                            sRetorno = True
                            Exit Try
                        End If
                    End If
                End If
            End If
            ' The non-paged path applies the same single-copy rule for repeated SITEF or AUTTAR
            ' headers.
            If IntegradorTEF And cabressel > 1 Then
                ViasTEF = 1
            End If
            ' Each copy sends all of x in one call inside the same open voucher.
            For k As Integer = 1 To ViasTEF
                If (Not SwedaImprimeTextoVinculadoECF(x)) Then
                    ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
                    Dim Resp As Double = ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF")
                    If Resp = vbNo Then
                        DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                        Exit Try
                    Else
                        DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                        If Not SwedaImprimeTEFADMECF(arqTEF, ViasTEF) Then
                            sRetorno = False
                            Exit Try
                        Else
                            sRetorno = True
                            Exit Try
                        End If
                    End If
                End If
            Next
            ' The result depends on closing the voucher: 1 gives True, anything else leads to the
            ' retry prompt.
            If DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado() = 1 Then
                sRetorno = True
            Else
                ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
                Dim Resp As Double = ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF")
                If Resp = vbNo Then
                    DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                    Exit Try
                Else
                    DeclaracoesSweda.ECF_FechaComprovanteNaoFiscalVinculado()
                    If Not SwedaImprimeTEFADMECF(arqTEF, ViasTEF) Then
                        sRetorno = False
                        Exit Try
                    Else
                        sRetorno = True
                        Exit Try
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception is only shown to the user. The method then returns sRetorno as it
            ' stood, which is False unless a success path had already set it.
            MsgBox(ex.Message)
        End Try
        Return sRetorno

    End Function


End Module
