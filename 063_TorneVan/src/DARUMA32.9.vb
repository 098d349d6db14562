' Routines that drive a Daruma fiscal printer (ECF) through its `_ECF_Daruma` and
' `regAlterarValor_Daruma` calls: printing a TEF administrative receipt from a file into a
' management report, writing the driver's registry settings, cancelling an item, reading tax rates
' and reading the movement date. Most routines call frmClear(-1) first, then one driver call, and
' treat a return of 1 as success. On any other return they store DarumaRetornoECF(True) in
' DarumaRetornoErro. Results are passed back through the Boolean return plus the shared iRet,
' DarumaRetornoErro and DarumaRetornoTexto, so callers read DarumaRetornoTexto only after a True
' return.
Imports System.IO
Imports Util.Conversoes
Imports Util
Imports System.Data.SqlClient
Imports ClassesMisterChefNet

Partial Module DARUMA32

    ''' <summary>
    ''' Reads the TEF file into CupomADM, and for some formats into separate credit and debit linked
    ''' texts. It then prints them in the ECF management report ViasTEF times, offering a retry
    ''' whenever the printer fails. Returns True only after the report closes successfully; a
    ''' declined retry or an exception returns False.
    ''' </summary>
    Function DarumaImprimeTEFADMECF(arqTEF As String, ViasTEF As Integer, Exibe As Boolean) As Boolean
        Dim sRetorno As Boolean = False
        Try
            'abre o arquivo TEF
            Dim sr As StreamReader = New StreamReader(arqTEF)
            Dim CupomADM As String = Nullo, CupomADMVinCred As String = "", CupomADMVinDeb As String = ""
            Dim TEFADM As String
            Dim sComprovante As String, Operador As Boolean, StrGravaLog As String
            Dim f As Integer, Operadora As String, NumLinhas As Integer
            ' Operadora is compared later with "tef_dial.exe" to decide whether the credit and
            ' debit linked texts are printed; StrGravaLog picks the parsing branch below.
            Operadora = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\misterchefnet\misterchefnet.ini") 'CLIENTE ESCOLHE O GP
            NumLinhas = 0
            StrGravaLog = ComCLS.ReadConfig("TEF Padrao", "Aplicativo", "tef_dial", "C:\ms\misterchefnet\misterchefnet.ini")
            Operador = False
            ' Only when the configured application contains SITEF or INTEGRADORTEF-IP.EXE is
            ' Operador set, which later forces a single copy and splits the text with
            ' SeparaVincTEF.
            If InStr(UCase(StrGravaLog), "SITEF") > 0 Or InStr(UCase(StrGravaLog), "INTEGRADORTEF-IP.EXE") > 0 Then
                Operador = True
                ' The loop ends only when ReadLine returns Nothing at end of file.
                While CupomADM IsNot Nothing
                    sComprovante = sr.ReadLine
                    If sComprovante Is Nothing Then
                        Exit While
                    End If
                    ' Files whose path contains none of DIAL, DISKTEF, HIPERTEF, TEF_DISC or
                    ' CLIENT are copied line by line, with § turned into C and ¥ into A. Other
                    ' files are keyed lines whose first three characters give the field code.
                    If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then
                        CupomADM += Replace(Replace(sComprovante, "§", "C"), "¥", "A") & vbCrLf
                    Else
                        f = InStr(sComprovante, Chr(34))
                        If Mid(sComprovante, 1, 3) = "028" Then
                            If TEFADM = Nullo Then
                                ' Replace removes every occurrence of the line's first 10
                                ' characters and keeps the trimmed rest. Each later 028 line is
                                ' prepended with a comma, so the lines "028-000-00A" then
                                ' "028-000-00B" give "B,A".
                                TEFADM = Trim(Replace(sComprovante, Mid(sComprovante, 1, 10), ""))
                            Else
                                TEFADM = Trim(Replace(sComprovante, Mid(sComprovante, 1, 10), "")) + "," + TEFADM
                            End If
                        End If
                        If Mid(sComprovante, 1, 3) = "029" Then
                            If f > 0 Then
                                ' Keeps the text after the first double quote with all quotes
                                ' removed; the length argument only has to reach the end of the
                                ' line.
                                CupomADM += Replace(Mid(sComprovante, f + 1, sComprovante.Length - 1), Chr(34), "") & vbCrLf
                            End If
                        End If
                    End If
                End While
            Else 'MULTIPAG
                While CupomADM IsNot Nothing
                    sComprovante = sr.ReadLine
                    If sComprovante Is Nothing Then
                        Exit While
                    End If
                    If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then
                        CupomADM += Replace(Replace(sComprovante, "§", "C"), "¥", "A") & vbCrLf
                    Else
                        f = InStr(sComprovante, Chr(34))
                        If f > 0 Then
                            If Mid(sComprovante, 1, 3) = "029" Then
                                ' In this branch, 029 lines go to the main receipt, 713 lines to
                                ' the credit linked text and 715 lines to the debit linked text,
                                ' each ending in a space before the line break.
                                CupomADM += Replace(Mid(sComprovante, f + 1, sComprovante.Length - 1), Chr(34), "") & Space(1) & vbCrLf
                            End If
                            If Mid(sComprovante, 1, 3) = "713" Then
                                CupomADMVinCred += Replace(Mid(sComprovante, f + 1, sComprovante.Length - 1), Chr(34), "") & Space(1) & vbCrLf
                            End If
                            If Mid(sComprovante, 1, 3) = "715" Then
                                CupomADMVinDeb += Replace(Mid(sComprovante, f + 1, sComprovante.Length - 1), Chr(34), "") & Space(1) & vbCrLf
                            End If
                        End If
                    End If
                End While
            End If
            sr.Close()
            'Separa os cupons de vinculado debitado
            If Operador = True Then
                CupomADM = SeparaVincTEF(TEFADM, CupomADM)
            End If
            ' Keyed formats get two blank lines after the receipt.
            If InStr(UCase(arqTEF), "DIAL") <> 0 Or InStr(UCase(arqTEF), "DISKTEF") <> 0 Or InStr(UCase(arqTEF), "HIPERTEF") <> 0 Or InStr(UCase(arqTEF), "TEF_DISC") <> 0 Or InStr(UCase(arqTEF), "CLIENT") <> 0 Then
                CupomADM += Space(1) & vbCrLf
                CupomADM += Space(1) & vbCrLf
            End If

' Every "try again" answer after a print failure jumps back here, so the report is closed and the
' whole print restarts from the first copy.
aqui:

            While True
                ' Closes any management report still open before printing again.
                DarumaFechaRelatorioGerencialECF(True)
                If Not DarumaChecaLigadoECF(Exibe, True) Then
                    ClasseFuncoesGerais.KeyBloqueado(False)
                    If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF") = vbYes Then
                        Continue While
                    Else
                        DarumaFechaRelatorioGerencialECF(True)
                        GoTo cancela
                    End If
                End If
                ' Plain-text files always print a single copy, whatever ViasTEF the caller passed.
                If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then
                    ViasTEF = 1
                End If
                ' Receipts longer than 618 characters, or any linked text, go through
                ' Gerencial.txt and are printed in blocks. Shorter receipts go to the single-call
                ' loop after this block.
                If CupomADM.Length > 618 Or Trim(CupomADMVinCred) <> "" Or Trim(CupomADMVinDeb) <> "" Then
                    Dim NomeArquivo As String = "C:\Ms\Misterchefnet\Gerencial.txt"

                    If IO.File.Exists(NomeArquivo) Then 'apaga o arquivo
                        Kill(NomeArquivo)
                    End If

                    If Not (ComCLS.WriteFileIO(NomeArquivo, CupomADM, True)) Then
                        sRetorno = False
                        GoTo cancela
                    End If
                    Dim I As Integer = 0, n As Integer = 0
                    If Operador = True Then
                        ViasTEF = 1
                    End If
                    For I = 1 To ViasTEF
                        Dim Comprovante As String, Comp2 As String, Arry() As String, Item As String
                        Comprovante = Nullo
                        Dim sr2 As StreamReader = New StreamReader(NomeArquivo)
                        ' With tef_dial.exe, copy 1 prints the credit linked text and copy 2 the
                        ' debit linked text instead of the main receipt. When ViasTEF is 1, only
                        ' the credit text can print.
                        If UCase(Operadora) = UCase("tef_dial.exe") And (((I = 1) And (Trim(CupomADMVinCred) <> "")) Or ((I = 2 And (Trim(CupomADMVinDeb) <> "")))) Then
                            Arry = IIf(I = 1, CupomADMVinCred.Split(vbCrLf), CupomADMVinDeb.Split(vbCrLf))
                            Item = ""
                            Comp2 = ""
                            NumLinhas = 0
                            For Each Item In Arry
                                ' Turns any CR or LF left inside a split piece into a space, so
                                ' each piece stays one printed line.
                                Item = Replace(Item, vbCrLf, " ")
                                Item = Replace(Item, vbCr, " ")
                                Item = Replace(Item, vbLf, " ")
                                Comp2 += Item & vbCrLf
                                NumLinhas = NumLinhas + 1
                                ' NumLinhas is counted after appending, so each block sent holds
                                ' 11 lines; the rest is sent by the check after the loop.
                                If NumLinhas > 10 Then
                                    If iRGImprimirTexto_ECF_Daruma(Comp2) = 1 Then
                                        Comp2 = Nullo
                                    Else
                                        sr2.Close()
                                        ClasseFuncoesGerais.KeyBloqueado(False)
                                        If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF") = vbYes Then
                                            GoTo aqui
                                        Else
                                            DarumaFechaRelatorioGerencialECF(True)
                                            GoTo cancela
                                        End If
                                    End If
                                    NumLinhas = 0
                                End If
                            Next
                            If NumLinhas > 0 And NumLinhas < 11 Then
                                If iRGImprimirTexto_ECF_Daruma(Comp2) <> 1 Then
                                    sr2.Close()
                                    ClasseFuncoesGerais.KeyBloqueado(False)
                                    If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF") = vbYes Then
                                        GoTo aqui
                                    Else
                                        DarumaFechaRelatorioGerencialECF(True)
                                        GoTo cancela
                                    End If
                                Else
                                    Comp2 = Nullo
                                End If
                            End If
                            ' After the credit text, four single-space lines are sent as spacing;
                            ' their return values are not checked.
                            If I = 1 Then
                                Item = " "
                                For NumLinhas = 1 To 4
                                    If iRGImprimirTexto_ECF_Daruma(Item) = 1 Then
                                    End If
                                Next NumLinhas
                            End If
                            ' Skips the file-based printing below, so this copy prints only the
                            ' linked text.
                            GoTo fim
                        End If

                        While Comprovante IsNot Nothing
                            ' Reads up to 10 lines per block, with no line break after the tenth.
                            ' A 23-line file prints as blocks of 10, 10 and 3 lines, and the next
                            ' empty block ends the copy.
                            For n = 1 To 10
                                Comp2 = sr2.ReadLine
                                If Comp2 Is Nothing Then
                                    Exit For
                                End If
                                If n = 10 Then
                                    Comprovante += Comp2
                                Else
                                    Comprovante += Comp2 & vbCrLf
                                End If
                            Next
                            If Comprovante = "" Then
                                GoTo fim
                            Else
                                If iRGImprimirTexto_ECF_Daruma(Comprovante) = 1 Then
                                    Comprovante = Nullo
                                Else
                                    sr2.Close()
                                    ClasseFuncoesGerais.KeyBloqueado(False)
                                    If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF") = vbYes Then
                                        GoTo aqui
                                    Else
                                        DarumaFechaRelatorioGerencialECF(True)
                                        GoTo cancela
                                    End If
                                End If
                            End If
                        End While
                        If Comprovante <> "" Then
                            ' This call sends the whole CupomADM, not the pending block.
                            If iRGImprimirTexto_ECF_Daruma(CupomADM) = 1 Then
                                Comprovante = Nullo
                            Else
                                sr2.Close()
                                ClasseFuncoesGerais.KeyBloqueado(False)
                                If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF") = vbYes Then
                                    GoTo aqui
                                Else
                                    DarumaFechaRelatorioGerencialECF(True)
                                    GoTo cancela
                                End If
                            End If
                        End If
fim:
                        sr2.Close()
                    Next I
                    'fecha relatorio
                    If DarumaFechaRelatorioGerencialECF(True) Then
                        sRetorno = True
                        GoTo cancela
                    Else
                        ClasseFuncoesGerais.KeyBloqueado(False)
                        If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF") = vbYes Then
                            Continue While
                        Else
                            DarumaFechaRelatorioGerencialECF(True)
                            GoTo cancela
                        End If
                    End If
                End If
                If Operador = True Then
                    ViasTEF = 1
                End If
                ' Short receipts are sent whole in one call per copy.
                For I As Integer = 1 To ViasTEF
                    If iRGImprimirTexto_ECF_Daruma(CupomADM) <> 1 Then
                        ClasseFuncoesGerais.KeyBloqueado(False)
                        If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF") = vbYes Then
                            GoTo aqui
                        Else
                            DarumaFechaRelatorioGerencialECF(True)
                            GoTo cancela
                        End If
                    End If
                Next
                'fecha relatorio
                If DarumaFechaRelatorioGerencialECF(True) Then
                    sRetorno = True
                Else
                    ClasseFuncoesGerais.KeyBloqueado(False)
                    If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", 4, "TEF") = vbYes Then
                        Continue While
                    Else
                        DarumaFechaRelatorioGerencialECF(True)
                        GoTo cancela
                    End If
                End If
                ' Leaves the retry loop once the report has closed successfully.
                Exit While
            End While
        Catch ex As Exception
            ' Exceptions are only shown to the user; sRetorno stays False unless it was already
            ' set.
            MsgBox(ex.Message)
        End Try
cancela:
        Return sRetorno
    End Function

    ''' <summary>
    ''' Creates the C:\Daruma folders and writes the driver's registry values. Returns True whenever
    ''' no exception occurs, because the return codes of these calls are not checked.
    ''' </summary>
    Function DarumaAlteraRegistry() As Boolean
        Dim sRetorno As Boolean = False

        Try
            Call pathCreate("C:\Daruma\")
            Call pathCreate("C:\Daruma\BKP\")
            Call regAlterarValor_Daruma("ZAutomatica", "0")
            Call regAlterarValor_Daruma("TimeOutReducaoZ", "999")
            Call regAlterarValor_Daruma("TempoEsperaLeitura", "300")
            Call regAlterarValor_Daruma("StatusFuncao", "0")
            Call regAlterarValor_Daruma("Vende1Linha", "1")
            Call regAlterarValor_Daruma("ThreadNoStartup", "0")
            Call regAlterarValor_Daruma("MFDTamMinDescProd", "16")
            Call regAlterarValor_Daruma("Path", "C:\Daruma\")
            Call regAlterarValor_Daruma("PathLote", "C:\Daruma\")
            Call regAlterarValor_Daruma("ECF\MensagemApl1", "")
            Call regAlterarValor_Daruma("ECF\MensagemApl2", "")
            Call regAlteraValorChave("AtoCotepe", "Path", "C:\Daruma\")
            Call regAlteraValorChave("AtoCotepe", "Beep", "1")
            Call regAlteraValorChave("ECF\RFD", "DiretorioTrabalho", "C:\Daruma\")
            Call regAlteraValorChave("ECF\RFD", "DiretorioBackup", "C:\Daruma\BKP\")
            sRetorno = True
        Catch e As Exception
            MsgBox(e.Message)
        End Try
        Return sRetorno
    End Function

    ''' <summary>
    ''' Runs only frmClear(-1) and discards any exception from it; sRetorno is never assigned here,
    ''' so the result is the Boolean default.
    ''' </summary>
    Function DarumaAberturaPortaECF() As Boolean
        Dim sRetorno As Boolean
        Try
            frmClear(-1)
        Catch e As Exception
        End Try
        Return sRetorno
    End Function

    ''' <summary>
    ''' Same body as DarumaAberturaPortaECF: it runs frmClear(-1) and returns the unassigned
    ''' sRetorno.
    ''' </summary>
    Function DarumaCancelaUltimoCupomECF() As Boolean
        Dim sRetorno As Boolean
        Try
            frmClear(-1)
        Catch e As Exception
        End Try
        Return sRetorno
    End Function

    ''' <summary>
    ''' Cancels the item numbered pszNumItem. A failure counts as success when ErroLeve is set after
    ''' DarumaRetornoECF(True) has run.
    ''' </summary>
    Public Function DarumaCancelaItemECF(ByVal pszNumItem As String) As Boolean
        Dim sRetorno As Boolean = False
        frmClear(-1)
        Try
            'impressora Daruma
            iRet = 0
            iRet = iCFCancelarItem_ECF_Daruma(pszNumItem)

            If Not (iRet = 1) Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                If ErroLeve Then
                    sRetorno = True
                    Return sRetorno
                Else
                    sRetorno = False
                    Return sRetorno
                End If
            Else
                sRetorno = True
            End If
        Catch e As Exception
            MsgBox(e.Message)
        End Try
        Return sRetorno
    End Function

    ''' <summary>
    ''' Reads the tax-rate table into DarumaRetornoTexto; the result is valid only when the function
    ''' returns True.
    ''' </summary>
    Function DarumaCarregaAliquotasECF() As Boolean
        Dim sRetorno As Boolean = False
        frmClear(-1)
        Try
            Dim n As Integer = 0, pszAliquotas As String
            ' The driver writes into this 150-space buffer, and Trim then drops the unused
            ' padding.
            pszAliquotas = Space(150)

            iRet = 0
            iRet = rLerAliquotas_ECF_Daruma(pszAliquotas)

            If Not (iRet = 1) Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                sRetorno = False
                ' Exit Function returns the Boolean default False, because sRetorno is not what
                ' gets returned here.
                Exit Function
            Else
                DarumaRetornoTexto = Trim(pszAliquotas)
            End If

            sRetorno = True

        Catch e As Exception
            MsgBox(e.Message)
        End Try
        Return sRetorno
    End Function

    ''' <summary>
    ''' Writes "T" to ECF\ArredondarTruncar and returns False with DarumaRetornoErro filled when the
    ''' driver does not return 1.
    ''' </summary>
    Function DarumaProgramaTruncamento() As Boolean
        Dim sRetorno As Boolean = False
        frmClear(-1)
        Try
            iRet = 0
            iRet = regAlterarValor_Daruma("ECF\ArredondarTruncar", "T")

            If Not iRet = 1 Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                sRetorno = False
                Exit Function
            End If

            sRetorno = True
        Catch e As Exception
            MsgBox(e.Message)
        End Try
        Return sRetorno
    End Function

    ''' <summary>
    ''' Writes 0 to MFDArredondamentoAutomatico. Returns True whenever no exception occurs, because
    ''' the call's return code is ignored.
    ''' </summary>
    Function DarumaProgramaTruncamentoTH() As Boolean
        Dim sRetorno As Boolean = False
        frmClear(-1)
        Try

            Call regAlterarValor_Daruma("MFDArredondamentoAutomatico", 0)
            sRetorno = True
        Catch e As Exception
            MsgBox(e.Message)
        End Try
        Return sRetorno
    End Function

    ''' <summary>
    ''' Reads the printer's movement date into DarumaRetornoTexto as dd/mm/yy, falling back to
    ''' CDate2(Now, False) for unusable values. It returns False only when the driver call fails or
    ''' an exception occurs.
    ''' </summary>
    Function DarumaChecaDataMovimentoECF() As Boolean
        Dim sRetorno As Boolean = False
        frmClear(-1)
        Try
            Dim sData As String
            ' Buffer of 8 characters that the driver fills through information index 70.
            sData = Space(8)
            iRet = 0
            iRet = rRetornarInformacao_ECF_Daruma(70, sData)

            If Not (iRet = 1) Then
                DarumaRetornoErro = DarumaRetornoECF(True)
                sRetorno = False
                Exit Function
            End If

            ' Uses characters 1-2 as day, 3-4 as month and 7-8 as the year's last two digits, so
            ' "15032024" is tested as "15/03/24".
            If Not IsDate(Mid(sData, 1, 2) & "/" & Mid(sData, 3, 2) & "/" &
                          Mid(sData, 7, 2)) Then
                DarumaRetornoTexto = CDate2(Now, False)
                sRetorno = True
                Return sRetorno
            ElseIf sData = "01012000" Then
                DarumaRetornoTexto = CDate2(Now, False)
                sRetorno = True
                Return sRetorno
            Else
                DarumaRetornoTexto = Mid(sData, 1, 2) & "/" & Mid(sData, 3, 2) & "/" & Mid(sData, 7, 2)
                sRetorno = True
            End If
        Catch e As Exception
            MsgBox(e.Message)
        End Try
        Return sRetorno
    End Function
End Module
