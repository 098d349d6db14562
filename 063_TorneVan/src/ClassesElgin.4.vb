' Prints a TEF transaction receipt on an Elgin fiscal printer as a non-fiscal linked voucher. The
' TEF response file is read once into text buffers. Which lines are kept, and where the cuts fall,
' depends on whether a SiTef integration is configured and on what ConfigDiscado reports. The
' printer is then checked, any open voucher is closed and a new one is opened, optionally after
' logging the next COO and counters through ComCLS.logECF. Short plain receipts go out in one call
' per copy; otherwise the text is staged in Gerencial.txt and re-read in chunks, with a status
' check after each chunk and the guillotine fired at cut points. A printer failure leads to a
' Yes/No retry prompt that falls back to ElginImprimeTEFADMECF, and the keyboard lock is released
' in Finally on every exit.
Imports Microsoft.Win32
Imports System.IO

Partial Public Class ClassesElgin

    ''' <summary>
    ''' Returns True only when a voucher is closed with status 1, here or through the ADM fallback.
    ''' ViasTEF is a ByVal copy that is overwritten for SiTef and single-copy cases, and the
    ''' fallback receives that changed value.
    ''' </summary>
    Public Function ElginImprimeTEFECF(ByVal arqTEF As String, ByVal ViasTEF As Integer, ByVal ValorTEF As String, ByVal TpPagamento As String, ByVal ModeloECF As String, ByVal itemCaixa As String, ByVal comTempECF As Boolean, ByVal ConnL As String, ByVal SerieECF As String, ByVal ConfigDayECF As String, ByVal itemLoja As String, ByVal NumeroECF As String) As Boolean
        Dim retorno As Boolean = False
        Dim ultimo As String
        Dim result As String

        Dim primeiro As String = ""
        Dim segundo As String = ""
        Dim terceiro As String = ""

        Dim TpTef As String
        Dim homologando As Int16
        Dim ultimoSalta As Integer

        ' The application name decides later whether the 711/713/715 blocks are printed. That
        ' happens only when it matches tef_dial.exe, case-insensitively, which is also the default
        ' when the key is missing.
        TpTef = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\sellerionet\sellerionet.ini")
        ' Homologando sets the chunk size further down: 0 sends ten lines per call and 1 sends one
        ' line per call. The same key is read again as text, with the same default.
        homologando = ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\sellerionet\sellerionet.ini")

        ' k counts pieces buffered before each print of the 711/713/715 text, and is later reused
        ' to count the padding lines before a cut.
        Dim k As Integer = 0
        Dim arqleitura As StreamReader = Nothing

        Try

            ' The keyboard is locked only when the file path does not contain SELLERIONET.
            If InStr(UCase(arqTEF), "SELLERIONET") = 0 Then
                ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(True)
            End If
            ' The reader stays open until the chosen parsing branch finishes; if parsing throws,
            ' the Catch closes it.
            arqleitura = New StreamReader(arqTEF, System.Text.Encoding.Default)
            Dim leitura As String = ""
            Dim auxleitura As String = ConfigName()
            Dim SiTefLoja As Boolean = False
            Dim SiTefReportagem As Integer = 0
            ' scut starts at 2 and grows with each quoted 029 line, so the cut marker goes after
            ' the 029 line numbered ultimoSalta minus 1. For example, with ultimoSalta 5 the
            ' marker follows the fourth such line.
            Dim scut As Integer = 2
            If InStr(UCase(auxleitura), "SITEF") > 0 Or InStr(UCase(auxleitura), "INTEGRADORTEF-IP.EXE") > 0 Then
                SiTefLoja = True
                ' SiTef receipts start at two copies; the count may drop to one further down.
                ViasTEF = 2
                ' leitura starts as an empty string and never becomes Nothing, so the loop ends
                ' only when ReadLine returns Nothing.
                Do While Not leitura Is Nothing
                    Dim LinhaTEF As String
                    LinhaTEF = arqleitura.ReadLine
                    If LinhaTEF Is Nothing Then Exit Do
                    Dim linhaTEF029 As Integer
                    ' This is the position of the first double quote; a zero means the line
                    ' carries no quoted value and is not kept as an 029 line.
                    linhaTEF029 = InStr(LinhaTEF, Chr(34))


                    ' For an 028 line, the first ten characters are removed and the rest is
                    ' trimmed. The first value only starts ultimo; each later value is prepended
                    ' and also becomes ultimoSalta. A non-numeric later value throws into the
                    ' Catch.
                    If Mid(LinhaTEF, 1, 3) = "028" Then
                        If Trim(ultimo) = "" Then
                            ultimo = Trim(Replace(LinhaTEF, Mid(LinhaTEF, 1, 10), ""))
                        Else
                            ultimo = Trim(Replace(LinhaTEF, Mid(LinhaTEF, 1, 10), "")) & "," & ultimo
                            ultimoSalta = Convert.ToInt32(Trim(Replace(LinhaTEF, Mid(LinhaTEF, 1, 10), "")))
                        End If
                    End If
                    If Mid(LinhaTEF, 1, 3) = "029" AndAlso linhaTEF029 > 0 Then
                        ' The kept value is everything after the first quote, with all quotes
                        ' removed; for example, 029-001 = "VIA CLIENTE" gives VIA CLIENTE.
                        leitura &= Replace(Mid(LinhaTEF, linhaTEF029 + 1, LinhaTEF.Length - 1), Chr(34), "") & vbNewLine
                        ' The marker test runs only while each 029 line is processed, so an 028
                        ' line read after the 029 lines cannot place a marker among them.
                        If ultimoSalta = scut Then leitura &= "SITEF CUT=HABILITADO" & vbNewLine
                        scut = scut + 1
                        ' Testa Linha Relatório
                        If InStr(UCase(LinhaTEF), "(SITEF)") <> 0 Or InStr(UCase(LinhaTEF), "AUTTAR") Then
                            SiTefReportagem = SiTefReportagem + 1
                        End If
                    End If
                Loop
            Else
                Do While Not leitura Is Nothing
                    Dim linhaTEF As String
                    linhaTEF = arqleitura.ReadLine
                    If linhaTEF Is Nothing Then Exit Do
                    ' Outside dial mode, every line is kept with § and ¥ replaced by C and A plus
                    ' a trailing space. In dial mode, only the quoted values of 029, 711, 713 and
                    ' 715 lines are kept, the last three in their own buffers.
                    If ConfigDiscado(arqTEF) = False Then
                        leitura = leitura & Replace(Replace(linhaTEF, "§", "C"), "¥", "A") & Space(1) & vbNewLine
                    Else
                        Dim linhaTEF029 As Integer
                        linhaTEF029 = InStr(linhaTEF, Chr(34))
                        If Mid(linhaTEF, 1, 3) = "029" AndAlso linhaTEF029 > 0 Then
                            leitura = leitura & Replace(Mid(linhaTEF, linhaTEF029 + 1, linhaTEF.Length - 1), Chr(34), "") & Space(1) & vbNewLine
                        End If

                        ' The 711, 713 and 715 buffers feed the first and second copies in the
                        ' tef_dial.exe path. Any text in them also rules out the single-call fast
                        ' path.
                        If Mid(linhaTEF, 1, 3) = "711" AndAlso linhaTEF029 > 0 Then
                            primeiro = primeiro & Replace(Mid(linhaTEF, linhaTEF029 + 1, linhaTEF.Length - 1), Chr(34), "") & Space(1) & vbNewLine
                        End If
                        If Mid(linhaTEF, 1, 3) = "713" AndAlso linhaTEF029 > 0 Then
                            segundo = segundo & Replace(Mid(linhaTEF, linhaTEF029 + 1, linhaTEF.Length - 1), Chr(34), "") & Space(1) & vbNewLine
                        End If
                        If Mid(linhaTEF, 1, 3) = "715" AndAlso linhaTEF029 > 0 Then
                            terceiro = terceiro & Replace(Mid(linhaTEF, linhaTEF029 + 1, linhaTEF.Length - 1), Chr(34), "") & Space(1) & vbNewLine
                        End If
                    End If
                Loop
            End If
            arqleitura.Close()
            ' For 0 To SaltoCorte(4) is inclusive, so SaltoCorte(4)+1 blank lines are added; a
            ' value of 3 gives four lines.
            If ConfigDiscado(arqTEF) Then
                For saltos As Integer = 0 To SaltoCorte(4)
                    leitura &= Space(1) & vbNewLine
                Next
            End If
            ' When the printer is not responding, control goes straight to the retry prompt before
            ' any voucher is opened.
            If ElginChecaLigadoECF(False) = False Then GoTo continuaImpressao
            ' Any voucher still open is closed first, with its result ignored, so the open below
            ' starts with none pending.
            DeclaracoesElgin.Elgin_FechaComprovanteNaoFiscalVinculado()

            If comTempECF = False Then
                If DeclaracoesElgin.Elgin_AbreComprovanteNaoFiscalVinculado(TpPagamento, ComCLS.FormataPreco(ValorTEF), "") <> 1 Then GoTo continuaImpressao
            Else
                ' Each query leaves its answer in ElginRetornoTexto, and the answer is copied
                ' right away before the next query runs.
                If ElginChecaCOOECF(True) = False Then GoTo continuaImpressao
                Dim ECFCoo As String = ElginRetornoTexto
                If ElginNumeroOperacoesNaoFiscalECF() = False Then GoTo continuaImpressao
                Dim ECFNumOperNaoFiscal As String = ElginRetornoTexto

                If ElginNumeroCreditoDebitoECF() = False Then GoTo continuaImpressao
                Dim ECFNumCreDebNaoFiscal As String = ElginRetornoTexto

                ' The log stores each counter read above plus one; for example, a COO of 1234 is
                ' logged as 1235. A failed log goes to the retry prompt with the voucher already
                ' open.
                If DeclaracoesElgin.Elgin_AbreComprovanteNaoFiscalVinculado(TpPagamento, ComCLS.C_moneyCampo(ValorTEF), "") <> 1 Then GoTo continuaImpressao
                If ComCLS.logECF(ConnL, False, SerieECF, 0, _
                               Util.Conversoes.Converters.C_dblCampo(ECFCoo) + 1, Now, 0, 0, "", 0, "", 0, "", 0, "", "", "", False, ConfigDayECF, itemCaixa, itemLoja, NumeroECF, _
                               Util.Conversoes.Converters.C_dblCampo(ECFNumOperNaoFiscal) + 1, 0, Util.Conversoes.Converters.C_dblCampo(ECFNumCreDebNaoFiscal) + 1, "CC", _
                               False, False, 0, 0, 0, 0, 0, 0, 0, False, False, False, False, _
                               "", "", "", "", "", "", "", "", "", "", 0, "", Nothing, 0, Nothing, False, Nothing, Nothing, Nothing, 0) = False Then GoTo continuaImpressao
            End If

            ' And binds tighter than Or, so one copy is printed outside dial mode, or when SiTef
            ' saw more than one report line. A SiTef receipt in dial mode with at most one such
            ' line keeps two copies.
            If ConfigDiscado(arqTEF) = False Or SiTefLoja = True And SiTefReportagem > 1 Then
                ViasTEF = 1
            End If
            Dim linhaNaoFiscal As Integer = 0
            Dim linhaNaoFiscal1 As Integer = 0

            ' On the fast path, text of at most 618 characters is sent whole in one call per copy,
            ' but only when it is not SiTef, Homologando is 0 and there is no 711/713/715 text.
            ' Between copies it feeds blank lines and cuts when ComCUT allows; nothing is fed
            ' after the last copy.
            If leitura.Length <= 618 And SiTefLoja = False And ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\sellerionet\sellerionet.ini") = "0" And (Trim(primeiro) = "" And Trim(segundo) = "" And Trim(terceiro) = "") Then
                For linhaNaoFiscal = 1 To ViasTEF
                    If DeclaracoesElgin.Elgin_UsaComprovanteNaoFiscalVinculado(leitura) <> 1 Then GoTo continuaImpressao
                    If linhaNaoFiscal <> ViasTEF Then
                        result = ""
                        For saltos As Integer = 0 To SaltoCorte(4)
                            result &= Space(1) & vbNewLine
                        Next
                        If DeclaracoesElgin.Elgin_UsaComprovanteNaoFiscalVinculado(result) <> 1 Then GoTo continuaImpressao
                        If ComCUT() Then DeclaracoesElgin.Elgin_AcionaGuilhotinaMFD(0)
                    End If
                Next
                If DeclaracoesElgin.Elgin_FechaComprovanteNaoFiscalVinculado() <> 1 Then GoTo continuaImpressao
                retorno = True
                GoTo FimFunc
            End If
            ' Longer or special receipts are staged in a file, which is re-read from the start for
            ' each copy.
            Dim arquivoGerencial As String
            arquivoGerencial = "C:\Ms\Sellerionet\Gerencial.txt"
            Dim ultimaLinha As Integer
            ' The chunk length is 10 minus ultimaLinha: Homologando 0 gives 10 lines per call, and
            ' Homologando 1 gives 9 and therefore one line per call.
            ultimaLinha = Int(ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\sellerionet\sellerionet.ini")) * 9

            ' In dial mode a final marker is appended without a newline, so the chunk reader sees
            ' a cut point after the last line.
            If ConfigDiscado(arqTEF) Then leitura = leitura & "SITEF CUT=HABILITADO"
            ' A write failure returns False without showing the retry prompt.
            If ComCLS.WriteFileIO(arquivoGerencial, leitura, True) = False Then
                retorno = False
                GoTo FimFunc
            Else
                ' contadorRow is shared across copies. A value of 0 means no cut or NSU block yet,
                ' 1 means a cut is due after the current chunk, and it moves to 2 once the
                ' guillotine fires.
                Dim contadorRow As Integer = 0
                Dim contadorRow2 As Integer = 0
                For linhaNaoFiscal = 1 To ViasTEF
                    Dim reader As StreamReader = New StreamReader(arquivoGerencial, System.Text.Encoding.Default)
                    Dim linhagr As String = ""

                    ' By precedence, this reads as tef_dial.exe And ((copy 1 with 711 or 713 text)
                    ' Or (copy 2 with 715 text)). Any other copy is printed from the staged file.
                    If UCase(TpTef) = UCase("tef_dial.exe") And ((linhaNaoFiscal = 1 And (Trim(primeiro) <> "" Or Trim(segundo) <> "")) Or linhaNaoFiscal = 2 And Trim(terceiro) <> "") Then
                        Dim use_primeiro As Boolean = linhaNaoFiscal = 1
                        ' IIf evaluates all its arguments, so every split runs. Copy 1 uses the
                        ' 711 text, or the 713 text when 711 is empty; copy 2 uses the 715 text.
                        Dim slinhaTEF As String() = IIf(use_primeiro, IIf(Trim(primeiro) <> "", primeiro.Split(vbCrLf), segundo.Split(vbCrLf)), terceiro.Split(vbCrLf))
                        k = 0
                        Dim p As String
                        For Each p In slinhaTEF
                            ' Any line-break characters left in a piece after the split are turned
                            ' into spaces.
                            p = Replace(p, vbCrLf, " ")
                            p = Replace(p, vbCr, " ")
                            p = Replace(p, vbLf, " ")
                            If homologando = 1 Then
                                linhagr = p
                            Else
                                linhagr += p & vbNewLine
                            End If
                            k = k + 1
                            ' And binds tighter than Or. Homologando 1 prints each piece, 0 prints
                            ' once eleven pieces are buffered, and any other value prints nothing
                            ' here, leaving the text for the pending check after the copy.
                            If homologando = 1 Or homologando = 0 And k > 10 Then
                                If DeclaracoesElgin.Elgin_UsaComprovanteNaoFiscalVinculado(linhagr) <> 1 Then
                                    reader.Close()
                                    GoTo continuaImpressao
                                End If
                                Dim EstadoAck As Integer
                                Dim LinhasImpressas As Integer = 0
                                Dim EstadoSt2 As Integer
                                Dim EstadoSt3 As Integer
                                ' LinhasImpressas is read back from the status call; a value of
                                ' 128 or more stops printing and goes to the retry prompt.
                                DeclaracoesElgin.Elgin_VerificaEstadoImpressoraMFD(EstadoAck, LinhasImpressas, EstadoSt2, EstadoSt3)
                                If LinhasImpressas < 128 Then
                                    linhagr = ""
                                Else
                                    reader.Close()
                                    GoTo continuaImpressao
                                End If
                                k = 0
                            End If
                        Next
                        ' With Homologando 0, this flushes the last 1 to 10 pieces that did not
                        ' fill a full batch.
                        If homologando = 0 And k > 0 And k < 11 Then
                            If DeclaracoesElgin.Elgin_UsaComprovanteNaoFiscalVinculado(linhagr) <> 1 Then
                                reader.Close()
                                GoTo continuaImpressao
                            End If
                            Dim EstadoAck As Integer
                            Dim LinhasImpressas As Integer = 0
                            Dim EstadoSt2 As Integer
                            Dim EstadoSt3 As Integer
                            DeclaracoesElgin.Elgin_VerificaEstadoImpressoraMFD(EstadoAck, LinhasImpressas, EstadoSt2, EstadoSt3)
                            If LinhasImpressas < 128 Then
                                linhagr = ""
                            Else
                                reader.Close()
                                GoTo continuaImpressao
                            End If
                            k = 0
                        End If
                        ' Only the first copy gets six single-space lines followed by a cut.
                        If ComCUT() = True And linhaNaoFiscal = 1 Then
                            p = " "
                            k = 1
                            While k <= 6
                                If DeclaracoesElgin.Elgin_UsaComprovanteNaoFiscalVinculado(p) <> 1 Then
                                    reader.Close()
                                    GoTo continuaImpressao
                                End If
                                k = k + 1
                            End While
                            DeclaracoesElgin.Elgin_AcionaGuilhotinaMFD(0)
                        End If
                    Else
                        Do While Not linhagr Is Nothing
                            For contadorRow2 = 1 To 10 - ultimaLinha
                                Dim linhaTEF As String = reader.ReadLine
                                If linhaTEF Is Nothing Then Exit For
                                ' The marker feeds blank lines and schedules a cut between copies,
                                ' or on every copy for SiTef. On the last non-SiTef copy it is
                                ' simply skipped.
                                If InStr(linhaTEF, "SITEF CUT=HABILITADO") <> 0 And (linhaNaoFiscal <> ViasTEF Or SiTefLoja = True) Then
                                    For saltos As Integer = 0 To SaltoCorte(4)
                                        linhagr = linhagr & Space(1) & vbNewLine
                                    Next
                                    contadorRow = 1
                                    Exit For
                                Else
                                    If InStr(linhaTEF, "SITEF CUT=HABILITADO") = 0 AndAlso linhaTEF <> "" Then
                                        ' The last line of a full chunk gets no newline; for
                                        ' example, the tenth line when Homologando is 0.
                                        If contadorRow2 = 10 - ultimaLinha Then
                                            linhagr = linhagr & linhaTEF
                                        Else
                                            linhagr = linhagr & linhaTEF & vbNewLine
                                        End If
                                    End If
                                    ' The first NSU D-TEF line, when no cut came before it, pulls
                                    ' in the next SaltoCorte(6) lines as they are and ends the
                                    ' chunk. It also sets contadorRow to 1, so a cut follows this
                                    ' chunk too.
                                    If InStr(linhaTEF, "NSU D-TEF") <> 0 And contadorRow = 0 Then
                                        For linhaNaoFiscal1 = 1 To SaltoCorte(6)
                                            linhagr = linhagr + reader.ReadLine & vbNewLine
                                        Next
                                        contadorRow = contadorRow + 1
                                        Exit For
                                    End If
                                End If
                            Next
                            ' The Do condition never turns false; the loop ends only when a chunk
                            ' yields no text and the file is exhausted (or a Homologando of 2 or more
                            ' leaves no line per chunk).
                            If linhagr = "" Then
                                If reader.EndOfStream Or ultimaLinha >= 10 Then Exit Do
                                Continue Do
                            End If
                            If DeclaracoesElgin.Elgin_UsaComprovanteNaoFiscalVinculado(linhagr) <> 1 Then
                                reader.Close()
                                GoTo continuaImpressao
                            End If
                            Dim EstadoAck As Integer
                            Dim LinhasImpressas As Integer = 0
                            Dim EstadoSt2 As Integer
                            Dim EstadoSt3 As Integer
                            DeclaracoesElgin.Elgin_VerificaEstadoImpressoraMFD(EstadoAck, LinhasImpressas, EstadoSt2, EstadoSt3)
                            If LinhasImpressas < 128 Then
                                linhagr = ""
                            Else
                                reader.Close()
                                GoTo continuaImpressao
                            End If
                            ' The cut comes after the chunk has printed, so any fed blank lines
                            ' come out first. Without ComCUT, contadorRow stays at 1 and no later
                            ' NSU block is taken.
                            If contadorRow = 1 Then
                                If ComCUT() = True Then
                                    Call DeclaracoesElgin.Elgin_AcionaGuilhotinaMFD(0)
                                    contadorRow = contadorRow + 1
                                End If
                            End If
                        Loop
                    End If
                    ' Pending text is left only by the tef_dial.exe path when Homologando is
                    ' neither 0 nor 1. In that case the whole of leitura is printed in one call
                    ' and the pending text is dropped.
                    If linhagr <> "" Then
                        If DeclaracoesElgin.Elgin_UsaComprovanteNaoFiscalVinculado(leitura) = 1 Then
                            linhagr = ""
                        Else
                            reader.Close()
                            GoTo continuaImpressao
                        End If
                    End If
                    reader.Close()
                Next
                ' A close that does not return 1 falls through to the retry prompt.
                If DeclaracoesElgin.Elgin_FechaComprovanteNaoFiscalVinculado() = 1 Then
                    retorno = True
                    GoTo FimFunc
                End If

            End If

' The retry prompt unlocks the keyboard while asking. No closes the voucher and returns False; Yes
' relocks, closes the voucher and reprints through ElginImprimeTEFADMECF, returning its result.
continuaImpressao:
            ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(False)
            If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TEF") = MsgBoxResult.No Then
                DeclaracoesElgin.Elgin_FechaComprovanteNaoFiscalVinculado()
                GoTo FimFunc
            Else
                ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(True)
                DeclaracoesElgin.Elgin_FechaComprovanteNaoFiscalVinculado()
                If ElginImprimeTEFADMECF(arqTEF, ViasTEF, comTempECF, ConnL, SerieECF, ConfigDayECF, itemCaixa, itemLoja, NumeroECF, ModeloECF) = True Then
                    retorno = True
                    GoTo FimFunc
                Else
                    retorno = False
                    GoTo FimFunc
                End If
            End If

        Catch ex As Exception
            ' Any exception is shown in a message box and the function returns False. The Finally
            ' below unlocks again on every path, success included.
            ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(False)
            If arqleitura IsNot Nothing Then arqleitura.Close()
            MsgBox(ex.Message)
        Finally
            ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(False)
        End Try

FimFunc:
        Return retorno

    End Function
End Class
