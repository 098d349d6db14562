' Prints card-payment (TEF) administrative receipts and counter-value vouchers on the fiscal
' printer through the DeclaracoesElgin calls, with settings read from the "TEF Padrao" section of
' an INI file. ElginImprimeTEFADMECF reads the transaction file and may regroup its lines with
' SeparaVinculado. It then sends them inside a management report, repeating the whole attempt
' while the user agrees. ConfigName, ConfigDiscado, ComCUT and SaltoCorte supply the file-type
' test, the cutter switch and the feed-line count it depends on. A cut-marker line, put in by
' SeparaVinculado or appended before the spool file is written, later triggers the feed lines and
' the guillotine during printing.
Partial Public Class ClassesElgin

    ''' <summary>
    ''' Returns True only when a management report has been printed and then closed with result 1.
    ''' Every printer failure jumps to ProximaTentativa, where the user chooses whether to run the
    ''' whole attempt again. ViasTEF is the number of copies, but it is forced to 1 for files that
    ''' ConfigDiscado rejects. comTempECF adds the counter reads, the report opening and the logECF
    ''' row before printing.
    ''' </summary>
    Function ElginImprimeTEFADMECF(ByVal arqTEF As String, ByVal ViasTEF As Integer, ByVal comTempECF As Boolean, ByVal ConnL As String, ByVal SerieECF As String, ByVal ConfigDayECF As String, ByVal itemCaixa As String, ByVal itemLoja As String, ByVal NumeroECF As String, ByVal ModeloECF As String) As Boolean
        ElginImprimeTEFADMECF = False
        Dim Homologando As Int16
        Dim Aplicativo As String
        Dim ListaCorte1 As String
        Dim ListaCorte2 As String
        Dim ListaVinculado As String
        ListaCorte1 = ""
        ListaCorte2 = ""
        ' Aplicativo is compared later with the default name to decide whether the per-copy cut
        ' lists drive printing. Homologando (0 or 1) sets how many lines each print call carries.
        Aplicativo = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\misterchefnet\misterchefnet.ini")
        Homologando = CShort(ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\misterchefnet\misterchefnet.ini"))
        Try
            ' KeyBloqueado(True) is skipped when the upper-cased file path contains the folder
            ' name tested here. KeyBloqueado(False) runs in Finally on every exit from the Try.
            If InStr(UCase(arqTEF), "MISTERCHEFNET") = 0 Then
                Call ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(True)
            End If
            Dim objReader As New System.IO.StreamReader(arqTEF, System.Text.Encoding.Default)
            Dim sLine As String = ""
            Dim Config As String
            Config = ConfigName()
            Dim TemVinculado As Boolean = False
            ' Only for the two application names tested here are 028 lines read as line counts and
            ' 029 lines as text. TemVinculado then routes the text through SeparaVinculado and
            ' forces the spooled printing path.
            If (InStr(UCase(Config), "SITEF") > 0) Or InStr(UCase(Config), "INTEGRADORTEF-IP.EXE") Then
                TemVinculado = True
                Do Until sLine Is Nothing
                    Dim arqlinhatef As String = objReader.ReadLine()
                    If arqlinhatef Is Nothing Then Exit Do
                    Dim SomenteLinha As Integer = InStr(arqlinhatef, """")
                    ' The first ten characters of a 028 line are removed and the rest is kept.
                    ' Each new value goes in front, so records 5 then 8 give "8,5".
                    If Mid(arqlinhatef, 1, 3) = "028" Then
                        If Trim(ListaVinculado) = "" Then
                            ListaVinculado = Trim(Replace(arqlinhatef, Mid(arqlinhatef, 1, 10), ""))
                        Else
                            ListaVinculado = Trim(Replace(arqlinhatef, Mid(arqlinhatef, 1, 10), "")) + "," + ListaVinculado
                        End If
                    End If
                    ' Everything after the first double quote is kept and any remaining quotes are
                    ' dropped. A 029 line with no quote adds nothing.
                    If Mid(arqlinhatef, 1, 3) = "029" AndAlso SomenteLinha > 0 Then
                        sLine = sLine & Replace(Mid(arqlinhatef, SomenteLinha + 1, arqlinhatef.Length - 1), """", "") + vbCrLf
                    End If
                Loop
            Else
                Do Until sLine Is Nothing
                    Dim SomenteTEF As String = objReader.ReadLine()
                    If SomenteTEF Is Nothing Then Exit Do
                    ' Files that ConfigDiscado rejects are printed whole, with § and ¥ replaced by
                    ' C and A. Dial-type files keep only quoted 029 text, while 713 and 715 lines
                    ' fill the first-copy and second-copy cut lists.
                    If Not ConfigDiscado(arqTEF) Then
                        sLine = sLine & Replace(Replace(SomenteTEF, "§", "C"), "¥", "A") & Space(1) & vbCrLf
                    Else
                        Dim Meio As Integer = InStr(SomenteTEF, """")
                        If Mid(SomenteTEF, 1, 3) = "029" AndAlso Meio > 0 Then
                            sLine = sLine & Replace(Mid(SomenteTEF, Meio + 1, SomenteTEF.Length - 1), """", "") & Space(1) & vbCrLf
                        End If
                        If Mid(SomenteTEF, 1, 3) = "713" AndAlso Meio > 0 Then
                            ListaCorte1 = ListaCorte1 & Replace(Mid(SomenteTEF, Meio + 1, SomenteTEF.Length - 1), """", "") & Space(1) & vbCrLf
                        End If
                        If Mid(SomenteTEF, 1, 3) = "715" AndAlso Meio > 0 Then
                            ListaCorte2 = ListaCorte2 & Replace(Mid(SomenteTEF, Meio + 1, SomenteTEF.Length - 1), """", "") & Space(1) & vbCrLf
                        End If
                    End If
                Loop
            End If
            objReader.Close()
            Dim total, temp, Inicio, qtd, Retorno, CampoInv As Integer
            Dim SalvArqGer, SalvArqGer1, SalvArqGer2, Campoalterna As String
            ' SeparaVinculado rebuilds sLine into copies separated by cut-marker lines, using the
            ' counts gathered in ListaVinculado.
            If TemVinculado Then
                sLine = SeparaVinculado(ListaVinculado, sLine)
            End If
            ' The loop runs from 0 to SaltoCorte, so a SaltoCorte of 4 appends 5 blank lines to
            ' dial-type text.
            If ConfigDiscado(arqTEF) Then
                For k As Integer = 0 To SaltoCorte(4)
                    sLine = sLine & Space(1) & vbCrLf
                Next k
            End If
            ' Each pass repeats the whole sequence from the printer check onward. A retry
            ' therefore opens a new report and sends the full text again.
            Do
                If InStr(UCase(arqTEF), "MISTERCHEFNET") = 0 Then
                    Call ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(True)
                End If
                If Not ElginChecaLigadoECF(False) Then
                    GoTo ProximaTentativa
                End If
                ' The one-second wait and the close call come before any new report is opened; the
                ' result of the close is not checked.
                Call Sleep(1000)
                Call DeclaracoesElgin.Elgin_FechaRelatorioGerencial()
                ' COO, non-fiscal operation count and report count are each read from
                ' ElginRetornoTexto, which the next check overwrites. That is why each value is
                ' copied right after its call.
                If comTempECF Then
                    Dim COOIni As String
                    If Not ElginChecaCOOECF(True) Then
                        GoTo ProximaTentativa
                    End If
                    COOIni = ElginRetornoTexto
                    If Not ElginNumeroOperacoesNaoFiscalECF() Then
                        GoTo ProximaTentativa
                    End If
                    ' Operações
                    Dim OperNao, RelGer As String
                    OperNao = ElginRetornoTexto
                    If Not ElginNumeroRelatorioGerencialECF() Then
                        GoTo ProximaTentativa
                    End If
                    ' Rel. Gerencial
                    RelGer = ElginRetornoTexto
                    If Not ElginAbreRelatorioGerencialECF("ADM. TEF", True) Then
                        GoTo ProximaTentativa
                    End If
                    ' Each counter is logged plus one, so COO text 1234 is stored as 1235, and the
                    ' row is marked "RG". A False from logECF abandons the attempt before the TEF
                    ' text is sent.
                    If ComCLS.logECF(ConnL, False, SerieECF, 0, Util.Conversoes.Converters.C_dblCampo(COOIni) + 1, Now(), 0, 0, "", 0, "", 0, "", 0, "", "", "", False, ConfigDayECF, itemCaixa, itemLoja, NumeroECF, Util.Conversoes.Converters.C_dblCampo(OperNao) + 1, Util.Conversoes.Converters.C_dblCampo(RelGer) + 1, 0, "RG", False, False, 0, 0, 0, 0, 0, 0, 0, False, False, False, False, "", "", "", "", "", "", "", "", "", "", 0D, "", Nothing, 0, Nothing, False, Nothing, Nothing, Nothing, 0D) = False Then
                        GoTo ProximaTentativa
                    End If
                End If
                ' Only dial-type files honour ViasTEF; any other file prints a single copy.
                If Not ConfigDiscado(arqTEF) Then
                    ViasTEF = 1
                End If
                ' The direct path needs all four conditions: text of 618 characters or fewer, no
                ' linked-copy split, homologation setting "0" read again from the INI, and both
                ' cut lists empty. The whole text is then sent in one call per copy.
                If sLine.Length <= 618 And Not TemVinculado And ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "0" And (Trim(ListaCorte1) = "" And Trim(ListaCorte2) = "") Then
                    For temp = 1 To ViasTEF
                        If Not DeclaracoesElgin.Elgin_RelatorioGerencial(sLine) = 1 Then
                            GoTo ProximaTentativa
                        End If
                        ' Between copies, but not after the last one, SaltoCorte+1 blank lines are
                        ' sent and the cutter fires if ComCUT is on. For example, ViasTEF 2 gives
                        ' text, feed, cut, text.
                        If temp <> ViasTEF Then
                            SalvArqGer2 = ""
                            For Inicio = 0 To SaltoCorte(4)
                                SalvArqGer2 = SalvArqGer2 & Space(1) & vbCrLf
                            Next Inicio
                            If Not DeclaracoesElgin.Elgin_RelatorioGerencial(SalvArqGer2) = 1 Then
                                GoTo ProximaTentativa
                            Else
                                If ComCUT() Then
                                    Call DeclaracoesElgin.Elgin_AcionaGuilhotinaMFD(0)
                                End If
                            End If
                        End If
                    Next
                    If Not DeclaracoesElgin.Elgin_FechaRelatorioGerencial() = 1 Then
                        GoTo ProximaTentativa
                    End If
                    ElginImprimeTEFADMECF = True
                    Exit Try
                Else
                    ' On the spooled path the text is written to a fixed file and reread for each
                    ' copy, so each copy is sent in small batches with state checks between them.
                    SalvArqGer = "C:\Ms\Misterchefnet\Gerencial.txt"
                    ' qtd is the homologation value times 9. The batch size 10 - qtd is therefore
                    ' 10 lines for value 0 and 1 line for value 1.
                    qtd = Int(ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\misterchefnet\misterchefnet.ini")) * 9
                    ' The marker appended here is recognised in the batch loop below, where it
                    ' adds feed lines and requests a cut.
                    If ConfigDiscado(arqTEF) Then
                        sLine = sLine & "SITEF CUT=HABILITADO"
                    End If
                    If Not ComCLS.WriteFileIO(SalvArqGer, sLine, True) Then
                        ElginImprimeTEFADMECF = False
                        Exit Try
                    Else
                        Retorno = 0
                        temp = 0
                        ' A new reader is opened for each copy, so every copy starts at the top of
                        ' the spool file.
                        For total = 1 To ViasTEF
                            Dim reader As New System.IO.StreamReader(SalvArqGer, System.Text.Encoding.Default)
                            SalvArqGer1 = ""
                            ' With the default application, a non-empty cut list for this copy is
                            ' printed instead of the spool file: list 1 for copy 1, list 2 for
                            ' copy 2. Because And binds tighter than Or, the test groups as (copy
                            ' 1 with list 1) or (copy 2 with list 2).
                            If UCase(Aplicativo) = UCase("tef_dial.exe") And (total = 1 And Not Trim(ListaCorte1) = "" Or total = 2 And Not Trim(ListaCorte2) = "") Then
                                Dim Arquivos() As String = IIf(total = 1, ListaCorte1.Split(vbCrLf), ListaCorte2.Split(vbCrLf))
                                CampoInv = 0
                                For Each linhacupom As String In Arquivos
                                    ' Any CR or LF left in a piece after the split is turned into
                                    ' a space.
                                    linhacupom = Replace(linhacupom, vbCrLf, Chr(32))
                                    linhacupom = Replace(linhacupom, vbCr, Chr(32))
                                    linhacupom = Replace(linhacupom, vbLf, Chr(32))
                                    ' When homologating, each line is sent on its own. Otherwise
                                    ' lines build up and are flushed once CampoInv passes 10, so
                                    ' they go in groups of 11, with the remainder sent after the
                                    ' loop.
                                    If Homologando = 1 Then
                                        SalvArqGer1 = linhacupom
                                    Else
                                        SalvArqGer1 = SalvArqGer1 + linhacupom + vbCrLf
                                    End If
                                    CampoInv = CampoInv + 1
                                    If Homologando = 1 Or (Homologando = 0 And CampoInv > 10) Then
                                        If Not DeclaracoesElgin.Elgin_RelatorioGerencial(SalvArqGer1) = 1 Then
                                            reader.Close()
                                            GoTo ProximaTentativa
                                        End If
                                        Dim Ack As Int32
                                        Dim Estado As Int32 = 0
                                        Dim St2 As Int32
                                        Dim St3 As Int32
                                        ' After each send the printer state is read. An Estado of
                                        ' 128 or above abandons the copy and goes to the retry
                                        ' prompt; below 128 the buffer is cleared.
                                        DeclaracoesElgin.Elgin_VerificaEstadoImpressoraMFD(Ack, Estado, St2, St3)
                                        If Estado < 128 Then
                                            SalvArqGer1 = ""
                                        Else
                                            reader.Close()
                                            GoTo ProximaTentativa
                                        End If
                                        CampoInv = 0
                                    End If
                                Next
                                ' Sends the last 1 to 10 unsent lines of the non-homologating
                                ' case.
                                If Homologando = 0 And CampoInv > 0 And CampoInv < 11 Then
                                    If Not DeclaracoesElgin.Elgin_RelatorioGerencial(SalvArqGer1) = 1 Then
                                        reader.Close()
                                        GoTo ProximaTentativa
                                    End If
                                    Dim Ack As Int32
                                    Dim Estado As Int32 = 0
                                    Dim St2 As Int32
                                    Dim St3 As Int32
                                    DeclaracoesElgin.Elgin_VerificaEstadoImpressoraMFD(Ack, Estado, St2, St3)
                                    If Estado < 128 Then
                                        SalvArqGer1 = ""
                                    Else
                                        reader.Close()
                                        GoTo ProximaTentativa
                                    End If
                                    CampoInv = 0
                                End If
                                ' After the first copy's list, when cutting is on, six
                                ' single-space lines are sent and the cutter fires before the
                                ' second copy.
                                If ComCUT() And total = 1 Then
                                    Campoalterna = Chr(32)
                                    For CampoInv = 1 To 6
                                        If Not DeclaracoesElgin.Elgin_RelatorioGerencial(Campoalterna) = 1 Then
                                            reader.Close()
                                            GoTo ProximaTentativa
                                        End If
                                    Next
                                    Call DeclaracoesElgin.Elgin_AcionaGuilhotinaMFD(0)
                                End If
                            Else
                                ' Reads the spool file in batches of up to 10 - qtd lines and
                                ' sends each non-empty batch in one call. The loop ends on an
                                ' empty batch at end of file.
                                Do Until SalvArqGer1 Is Nothing
                                    For temp = 1 To 10 - qtd
                                        Dim arqlinha As String = reader.ReadLine()
                                        If arqlinha Is Nothing Then Exit For
                                        ' A cut-marker line becomes SaltoCorte+1 blank lines and
                                        ' ends the batch, and Retorno = 1 then fires the cutter
                                        ' after that batch is printed. On the last copy of a file
                                        ' without linked copies, the marker is dropped.
                                        If InStr(arqlinha, "SITEF CUT=HABILITADO") <> 0 And (total <> ViasTEF Or TemVinculado) Then
                                            For Inicio = 0 To SaltoCorte(4)
                                                SalvArqGer1 = SalvArqGer1 & Space(1) & vbCrLf
                                            Next Inicio
                                            Retorno = 1
                                            Exit For
                                        End If
                                        If InStr(arqlinha, "SITEF CUT=HABILITADO") = 0 AndAlso Not arqlinha = "" Then
                                            ' The last line of a full batch is appended without a
                                            ' trailing CRLF.
                                            If temp = 10 - qtd Then
                                                SalvArqGer1 = SalvArqGer1 + arqlinha
                                            Else
                                                SalvArqGer1 = SalvArqGer1 + arqlinha + vbCrLf
                                            End If
                                        End If
                                        ' The first line containing the NSU text, while Retorno is
                                        ' still 0, pulls SaltoCorte(6) more lines into the same
                                        ' batch. The 6 is only the default, so an INI SaltoCorte
                                        ' value wins. Retorno becomes 1, which also fires the
                                        ' cutter after this batch if ComCUT is on.
                                        If InStr(arqlinha, "NSU D-TEF") <> 0 And Retorno = 0 Then
                                            For CampoInv = 1 To SaltoCorte(6)
                                                SalvArqGer1 = SalvArqGer1 + reader.ReadLine() + vbCrLf
                                            Next CampoInv
                                            Retorno = Retorno + 1
                                            Exit For
                                        End If
                                    Next temp
                                    ' An empty batch is not sent. Reading continues only while
                                    ' data remains and qtd is below 10; otherwise this copy ends.
                                    If SalvArqGer1 = "" Then
                                        If Not reader.EndOfStream And qtd < 10 Then Continue Do
                                        Exit Do
                                    End If
                                    If Not DeclaracoesElgin.Elgin_RelatorioGerencial(SalvArqGer1) = 1 Then
                                        reader.Close()
                                        GoTo ProximaTentativa
                                    Else
                                        Dim Ack As Int32
                                        Dim Estado As Int32 = 0
                                        Dim St2 As Int32
                                        Dim St3 As Int32
                                        DeclaracoesElgin.Elgin_VerificaEstadoImpressoraMFD(Ack, Estado, St2, St3)
                                        If Estado < 128 Then
                                            SalvArqGer1 = ""
                                        Else
                                            reader.Close()
                                            GoTo ProximaTentativa
                                        End If
                                        ' Retorno moves from 1 to 2 after the cut, so one marker
                                        ' or NSU line gives at most one cut. A later marker sets
                                        ' it back to 1, and the NSU test no longer matches once
                                        ' Retorno is nonzero.
                                        If Retorno = 1 AndAlso ComCUT() Then
                                            Call DeclaracoesElgin.Elgin_AcionaGuilhotinaMFD(0)
                                            Retorno = Retorno + 1
                                        End If
                                    End If
                                Loop
                            End If
                            If SalvArqGer1 <> "" Then
                                If DeclaracoesElgin.Elgin_RelatorioGerencial(sLine) = 1 Then
                                    SalvArqGer1 = ""
                                Else
                                    reader.Close()
                                    GoTo ProximaTentativa
                                End If
                            End If
                            reader.Close()
                        Next
                        ' Success needs the report close to return 1. Otherwise control falls
                        ' through to the retry prompt.
                        If DeclaracoesElgin.Elgin_FechaRelatorioGerencial() = 1 Then
                            ElginImprimeTEFADMECF = True
                            Exit Try
                        End If
                    End If
                End If
ProximaTentativa:
                ' Reached after any failure and after a failed final close. KeyBloqueado(False)
                ' runs before the modal prompt; answering No leaves the loop, and the report is
                ' closed once more.
                Call ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            Loop While MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TEF") = MsgBoxResult.Yes
            Call DeclaracoesElgin.Elgin_FechaRelatorioGerencial()
        Catch ex As Exception
            ' Any exception, including a file that cannot be read or written, is shown to the user
            ' and the function returns False.
            Call ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        Finally
            Call ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
        End Try
    End Function

    ''' <summary>
    ''' Returns the INI Aplicativo value, or the default name when the key is missing or reading
    ''' fails.
    ''' </summary>
    Function ConfigName() As String
        ConfigName = "tef_dial.exe"
        Try
            ConfigName = ComCLS.ReadConfig("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\misterchefnet\misterchefnet.ini")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Judges the file type by its path only, not its contents. It is true when the upper-cased
    ''' path contains any of the four markers tested; errors show a message and give False.
    ''' </summary>
    Function ConfigDiscado(ByVal arqTEF As String) As Boolean
        ConfigDiscado = False
        Try
            If InStr(UCase(arqTEF), "DIAL") <> 0 Or InStr(UCase(arqTEF), "DISKTEF") <> 0 Or -InStr(UCase(arqTEF), "HIPERTEF") <> 0 Or InStr(UCase(arqTEF), "TEF_DISC") <> 0 Then
                ConfigDiscado = True
            Else
                ConfigDiscado = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Cutting is on only when the Corte key reads exactly "1". The default is "1", so a missing
    ''' key enables the cutter.
    ''' </summary>
    Function ComCUT() As Boolean
        ComCUT = False
        Try
            If ComCLS.ReadConfig("TEF Padrao", "Corte", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                ComCUT = True
            Else
                ComCUT = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Calls RetornoLimpo(-1) and discards any exception. Its result is never assigned, so it
    ''' returns False.
    ''' </summary>
    Function ElginImprimeTextoGerencialECF() As Boolean
        Try
            Call RetornoLimpo(-1)
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Returns the SaltoCorte INI value, using the argument only when the key is absent. Callers
    ''' loop from 0 to this value, so 4 yields 5 feed lines. A value that does not convert shows a
    ''' message and returns 4.
    ''' </summary>
    Function SaltoCorte(Optional ByVal Salto As Integer = 4) As Integer
        SaltoCorte = 4
        Try
            SaltoCorte = CInt(ComCLS.ReadConfig("TEF Padrao", "SaltoCorte", Salto, "C:\ms\misterchefnet\misterchefnet.ini"))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds up to QtdVias copies (INI Vias) from Texto, guided by the comma list of counts in
    ''' LinhaCorte, with a cut-marker line between copies. On any error it shows the message and
    ''' returns whatever has been built so far.
    ''' </summary>
    Function SeparaVinculado(ByVal LinhaCorte As String, ByVal Texto As String) As String
        SeparaVinculado = ""
        Try
            Dim PosicaoDado As Integer = 1
            Dim CampoInv2 As Integer = 1
            Dim PosicaoCorte As Integer = 1
            Dim Pula As Integer = 1
            ' Fixed at 1, so the Homologando tests below always pass. A marker is therefore added
            ' whenever more than one copy is configured and the copy is not the last.
            Dim Homologando As String = 1
            Dim RecCampo, QtdVias, CampoInv As Integer
            Dim VinculadoImp As String
            QtdVias = CInt(ComCLS.ReadConfig("TEF Padrao", "Vias", "1", "C:\ms\misterchefnet\misterchefnet.ini"))
            CampoInv = 0
            ' RecCampo is the first number in the list. The appended comma lets the same
            ' expression work on a one-entry list: "8,5" and "8" both give 8.
            RecCampo = CInt(Mid(LinhaCorte, PosicaoCorte, InStr(Mid(LinhaCorte, PosicaoCorte) & ",", ",") - 1))
            Do Until CampoInv >= QtdVias
                ' Lines are copied while CampoInv2, a running line count, does not exceed
                ' RecCampo.
                If CampoInv2 <= RecCampo Then
                    ' Takes Texto from PosicaoDado up to the next CR and then skips the CR and its
                    ' LF. Pula advances the same way but is not reset when a copy restarts from
                    ' the top, so it tracks how far through the text reading has gone overall.
                    VinculadoImp = Mid(Texto, PosicaoDado, InStr(Mid(Texto, PosicaoDado), vbCr) - 1)
                    PosicaoDado = PosicaoDado + (InStr(Mid(Texto, PosicaoDado), vbCr) + 1)
                    Pula = Pula + (InStr(Mid(Texto, Pula), vbCr) + 1)
                    CampoInv2 = CampoInv2 + 1
                    SeparaVinculado = SeparaVinculado & VinculadoImp & vbCrLf
                Else
                    Select Case Len(Texto)
                        ' Once Pula reaches the end of the text and QtdVias is exactly 2, the loop
                        ' stops. Otherwise the next copy restarts at the first line and first list
                        ' number, with a marker before it if it is not the last copy.
                        Case Is <= Pula
                            If QtdVias = 2 Then
                                Exit Do
                            Else
                                CampoInv = CampoInv + 1
                                CampoInv2 = 1
                                PosicaoDado = 1
                                PosicaoCorte = 1
                                RecCampo = CInt(Mid(LinhaCorte, PosicaoCorte, InStr(Mid(LinhaCorte, PosicaoCorte) & ",", ",") - 1))
                                If Not CampoInv = QtdVias And QtdVias > 1 Then
                                    If Homologando = 1 Then
                                        SeparaVinculado = SeparaVinculado & "SITEF CUT=HABILITADO" & vbCrLf
                                    End If
                                End If
                            End If
                        ' While text remains, another copy is counted and the next number in the
                        ' list is read. CampoInv2 is not reset, so that number is compared with
                        ' the running line count.
                        Case Is > Pula - 1
                            CampoInv = CampoInv + 1
                            PosicaoCorte = PosicaoCorte + (InStr(Mid(LinhaCorte, PosicaoCorte), ",") - 1)
                            ' The last entry has no comma after it, so it is read to the end of
                            ' the string.
                            If InStr(Mid(LinhaCorte, PosicaoCorte + 1), ",") = 0 Then
                                RecCampo = CInt(Mid(LinhaCorte, PosicaoCorte + 1))
                            Else
                                RecCampo = CInt(Mid(LinhaCorte, PosicaoCorte + 1, InStr(Mid(LinhaCorte, PosicaoCorte + 1), ",") - 1))
                            End If
                            If Not CampoInv = QtdVias And QtdVias > 1 Then
                                If Homologando = 1 Then
                                    SeparaVinculado = SeparaVinculado & "SITEF CUT=HABILITADO" & vbCrLf
                                End If
                            End If
                    End Select
                End If
            Loop
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints a counter-value voucher as a linked receipt. The linked-receipt state is checked
    ''' first, and when the returned text converts to 1, that receipt is closed before the printer
    ''' check. Returns True only when the final close succeeds; any failed step returns False
    ''' without retrying.
    ''' </summary>
    Function ElginImprimeValeECF(ByVal ModeloCV As String, ByVal ValorCV As String, ByVal ValorTicket As String) As Boolean

        ElginImprimeValeECF = False

        Try

            If Not ElginChecaCupomVinculadoFiscalECF(True) Then
                ElginImprimeValeECF = False
                Exit Function
            Else

                If DARUMA32.CDbl2(ElginRetornoTexto) = 1 Then
                    If Not ElginFechaCupomVinculadoECF(False) Then
                        ElginImprimeValeECF = False
                        Exit Function
                    End If
                End If

            End If

            If Not ElginChecaLigadoECF(False) Then
                ElginImprimeValeECF = False
                Exit Function
            End If

            ' The ticket value, formatted by FormataPreco, is passed with ModeloCV to open the
            ' receipt.
            If Not ElginAbreCupomVinculadoECF(ModeloCV, ComCLS.FormataPreco(ValorTicket), "") Then
                ElginImprimeValeECF = False
                Exit Function
            End If

            ' The body is a blank line, the formatted counter value between the literal sequences
            ' shown, and another blank line. VB strings do not process backslash escapes, so those
            ' characters are passed on exactly as written.
            If Not ElginImprimeTextoVinculadoECF(Space(1) & vbCrLf & "\x1B! Contra-Vale: " & ComCLS.FormataPreco(ValorCV) & _
            "\x1B!\x1" & vbCrLf & Space(1) & vbCrLf) Then
                ElginImprimeValeECF = False
                Exit Function
            End If

            If Not ElginFechaCupomVinculadoECF(False) Then
                ElginImprimeValeECF = False
            Else
                ElginImprimeValeECF = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

End Class
