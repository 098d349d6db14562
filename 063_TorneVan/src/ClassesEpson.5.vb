' Drives an Epson fiscal printer (ECF) through the EPSON_* library calls for TEF card receipts,
' credit notes, X and Z readings and subtotal discounts or surcharges. TEF printing starts in
' EpsonImprimeTEFECF, which opens a linked voucher, pulls numbered field blocks out of the receipt
' file with SetTextoTef and prints them through EpsonImprimirTefCrt or the SiTef routine. When the
' printer fails and the user asks to retry, the file goes to EpsonImprimeTEFADMECF, which prints
' it in a management report instead. Settings come from a fixed ini file, and printer results pass
' through module-level state: iRET holds the library return code, ErroLeve (checked after
' EpsonRetornoECF) marks a failure as light and so successful, and Numerolinhas carries
' SeparaVincTEF's line count to EpsonImprimeTEFADMECF.
Imports System.Text
Imports ECF.Bematech.DARUMA32
Imports MisterNetECF.ClassesComuns
Imports ClassesMisterChefNet


Partial Module ClassesEpson

    'gerador de comprovantes

#Region " Métodos Funções EPSON Óki Dll"
    
#Region "TEF"
    ''' <summary>
    ''' Written only in the Finally of SeparaVincTEF as the number of lines it emitted, cut markers
    ''' included, and read back by EpsonImprimeTEFADMECF with CInt, so SeparaVincTEF has to run
    ''' first in that flow.
    ''' </summary>
    Dim Numerolinhas As String
    Public Function SeparaVincTEF(ByVal LinhaCorte As String, ByVal Texto As String) As String
        SeparaVincTEF = ""
        Dim contLinhas As Integer = 0
        Dim buffer As String
        Dim Ln1 As Integer = 0
        Dim linhaaux As String
        Dim vias, vl, cont1, cont2, tam, Linha, Linha1 As Integer
        Dim Corte As String
        Try
            Ln1 = 1
            vias = 1
            Linha = 1
            Linha1 = 1
            ' Both values are read as strings from the "TEF Padrao" section; vias converts
            ' implicitly on assignment to Integer, and Corte is compared with the number 1 the
            ' same way further down.
            Corte = ComCLS.ReadConfig("TEF Padrao", "Corte", "0", "C:\ms\misterchefnet\misterchefnet.ini")
            vias = ComCLS.ReadConfig("TEF Padrao", "Vias", "1", "C:\ms\misterchefnet\misterchefnet.ini")
            cont1 = 0
            cont2 = 1
            ' tam is the first LinhaCorte entry, up to its first comma; without a comma the length
            ' given to Mid is -1, Mid raises, and the Catch ends the split with whatever text was
            ' built.
            tam = Mid$(LinhaCorte, cont2, InStr(Mid$(LinhaCorte, cont2), ",") - 1)
            Do Until cont1 >= vias
                If Linha <= tam Then
                    ' Takes the text from Linha1 up to the next CR, so every line, the last one
                    ' included, must end in CR or Mid receives a negative length.
                    buffer = Mid(Texto, Linha1, InStr(Mid(Texto, Linha1), Chr(13)) - 1)
                    ' Both cursors skip the CR and the one character after it, taken to be the LF;
                    ' Linha1 and Ln1 advance identically, and Ln1 is the one used for the
                    ' end-of-text test.
                    Linha1 = Linha1 + InStr(Mid(Texto, Linha1), Chr(13)) + 1
                    Ln1 = Ln1 + InStr(Mid(Texto, Ln1), Chr(13)) + 1
                    Linha = Linha + 1
                    SeparaVincTEF = SeparaVincTEF + buffer + vbNewLine
                    contLinhas = contLinhas + 1
                Else
                    ' Once a block reaches its cutoff, comparing the text length with Ln1 tells
                    ' whether the whole text has been consumed; if it has, and vias is not 2, the
                    ' same text restarts from the top as another copy.
                    vl = Len(Texto)
                    If vl <= Ln1 Then
                        ' With exactly two vias the loop stops when the text ends instead of
                        ' repeating it.
                        If vias <> 2 Then
                            cont1 = cont1 + 1
                            Linha = 1
                            Linha1 = 1
                            cont2 = 1
                            ' Restarting a copy also brings tam back to the first LinhaCorte
                            ' entry.
                            tam = Mid$(LinhaCorte, cont2, InStr(Mid$(LinhaCorte, cont2), ",") - 1)
                            ' A marker goes only between copies, not after the last one;
                            ' contLinhas counts that slot even when Corte is not 1 and no marker
                            ' text is written.
                            If cont1 <> vias And vias > 1 Then
                                If Corte = 1 Then
                                    SeparaVincTEF = SeparaVincTEF + "SITEF CUT=HABILITADO" + vbNewLine
                                End If
                                contLinhas = contLinhas + 1
                            End If
                        Else
                            Exit Do
                        End If
                    ElseIf vl > Ln1 - 1 Then
                        cont1 = cont1 + 1
                        ' cont2 moves onto the comma that ended the current entry; for "10,20" it
                        ' goes from 1 to 3, and the next entry is read from position 4.
                        cont2 = cont2 + InStr(Mid$(LinhaCorte, cont2), ",") - 1
                        ' The last entry has no trailing comma, so the rest of the string is
                        ' taken; for "10,20" tam becomes "20".
                        If InStr(Mid$(LinhaCorte, (cont2 + 1)), ",") = 0 Then
                            tam = Mid$(LinhaCorte, (cont2 + 1))
                        Else
                            tam = Mid$(LinhaCorte, cont2 + 1, InStr(Mid$(LinhaCorte, cont2 + 1), ",") - 1)
                        End If
                        If cont1 <> vias And vias > 1 Then
                            If Corte = 1 Then
                                SeparaVincTEF = SeparaVincTEF + "SITEF CUT=HABILITADO" + vbNewLine
                            End If
                            contLinhas = contLinhas + 1
                        End If
                    End If
                End If
            Loop
        Catch ex As Exception
            ' Errors are logged and the text built up to that point is returned.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        Finally
            ' Runs on every exit, exception included, so Numerolinhas always holds the count
            ' reached before the function left.
            Numerolinhas = CStr(contLinhas)
        End Try
    End Function
    ''' <summary>
    ''' Prints a TEF receipt file as a linked non-fiscal voucher for the given payment form and
    ''' value: check printer, open voucher, print the receipt blocks, close voucher. If the check,
    ''' the open or the close fails, the user is asked; No closes the voucher and returns False, Yes
    ''' closes it and prints the whole file through EpsonImprimeTEFADMECF, whose result becomes this
    ''' function's result.
    ''' </summary>
    Public Function EpsonImprimeTEFECF(ByVal arqTEF As String, _
                                         ByVal ViasTEF As Integer, _
                                         ByVal ValorTEF As String, _
                                         ByVal tpPagamento As String, _
                                         ByVal Exibe As Boolean) As Boolean

        EpsonImprimeTEFECF = False

        Try
            Dim Aplicativo As String
            Dim FimLinAux As String
            Dim i As Integer
            ' Opening and closing the reader straight away only confirms arqTEF can be opened; a
            ' missing file raises here and the Catch leaves the result False.
            Dim testo As System.IO.StreamReader = New System.IO.StreamReader(arqTEF)

            Dim Texto As String = ""
            Dim buffer As String = ""
            Dim cupomADM As String = ""
            Dim CorteAux As String = ""
            Dim cupomrj As String = ""
            Dim linhaaux As String = ""
            Dim campo As Boolean
            Dim gera As Boolean
            Dim vezes, mult, nv, vias, PosBuffer As Integer
            Dim campoAux As String
            Dim TefSitef As Boolean
            Dim LinCorte As Integer
            Dim Corte, LinhaCorte As String
            Dim homologando As Short

            Dim Tipo_TEF As String = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\misterchefnet\misterchefnet.ini")
            homologando = ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\misterchefnet\misterchefnet.ini")

            PosBuffer = 0
            Texto = ""
            LinCorte = 0
            campoAux = 1

            Aplicativo = ComCLS.ReadConfig("TEF Padrao", "Aplicativo", "tef_dial", "C:\ms\misterchefnet\misterchefnet.ini")
            TefSitef = False
            LinhaCorte = ""
            ' An application name containing SITEF or INTEGRADORTEF-IP.EXE switches to the SiTef
            ' print path further down.
            If InStr(UCase(Aplicativo), "SITEF") > 0 Or InStr(UCase(Aplicativo), "INTEGRADORTEF-IP.EXE") > 0 Then
                TefSitef = True
            End If

            testo.Close()

            ArrayZera()
            EPSON_NaoFiscal_Fechar_CCD(False)
            'faz um pre-check do ECF
            If Not EpsonChecaLigadoECF(Exibe) Then
                ' Yes does not repeat the check; it closes the voucher and moves on to the
                ' management-report fallback below.
                If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TEF") = MsgBoxResult.Yes Then
                    EpsonFechaCupomVinculadoECF(True)
                Else
                    EpsonFechaCupomVinculadoECF(True)
                    Exit Function
                End If
                If EpsonImprimeTEFADMECF(arqTEF, ViasTEF, Exibe) = False Then
                    EpsonImprimeTEFECF = False
                Else
                    EpsonImprimeTEFECF = True
                End If
                Exit Function
            End If
            ' --------------------------------- abrir o cupom não fiscal vinculado ----------------
            If Not EpsonAbreCupomVinculadoECF(tpPagamento, ValorTEF, "") Then
                If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TEF") = MsgBoxResult.Yes Then
                    EpsonFechaCupomVinculadoECF(True)
                Else
                    EpsonFechaCupomVinculadoECF(True)
                    Exit Function
                End If
                If EpsonImprimeTEFADMECF(arqTEF, ViasTEF, Exibe) = False Then
                    EpsonImprimeTEFECF = False
                Else
                    EpsonImprimeTEFECF = True
                End If
                Exit Function
            End If

            'IMPRESSÃO: tinha um problema no cupom, para algumas redes, estavam ficando com 1 via apenas
            If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then
                ' Only receipt paths containing DIAL, DISKTEF, HIPERTEF, TEF_DISC or CLIENT keep
                ' the requested copy count; any other path prints a single copy.
                ViasTEF = 1
            End If

            ' ---------------------------------------- imprimindo os relatórios não fiscais ------------------------------------------------------

            Dim ArqGerencial = "C:\Ms\Misterchefnet\Gerencial.txt"

            ' Texto is still empty here, so Gerencial.txt is written with no content; a failed
            ' write returns False.
            If Not ComCLS.WriteFileIO(ArqGerencial, Texto, True) Then Exit Function

            gera = False

            textoCampo(1).row = ""

            If TefSitef And PosBuffer > 1 Then
                ViasTEF = 1
            End If

            If TefSitef Then
                ' For SiTef only the 028 block is printed, and ViasTEF is passed along to the
                ' SiTef print routine; an empty block prints nothing but the voucher is still
                ' closed below.
                Dim result = SetTextoTef("028-000", arqTEF)
                Dim Strings() As Object = result.ToArray()
                If Strings.Length > 0 Then
                    EpsonImprimeTextoVinculadoECFEX_Sitef(Strings, ViasTEF)
                End If
            Else


                ' Other applications go through EpsonImprimirTefCrt, which picks among the 710,
                ' 712, 714 and 028 blocks for each copy.
                EpsonImprimirTefCrt(arqTEF, ViasTEF)
            End If

            ' A failed close follows the same prompt as the open; choosing Yes makes the fallback
            ' print the whole file again through EpsonImprimeTEFADMECF.
            If Not EpsonFechaCupomVinculadoECF(True) Then
                If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TEF") = MsgBoxResult.Yes Then
                    EpsonFechaCupomVinculadoECF(True)
                Else
                    EpsonFechaCupomVinculadoECF(True)
                    Exit Function
                End If
                If EpsonImprimeTEFADMECF(arqTEF, ViasTEF, Exibe) = False Then
                    EpsonImprimeTEFECF = False
                Else
                    EpsonImprimeTEFECF = True
                End If
                Exit Function
            End If

            EpsonImprimeTEFECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads arqTEF with the system default encoding and returns the lines of one field block, each
    ''' prefixed with &lt;DT&gt;. The part of campo before the dash, such as 028 in "028-000", is
    ''' matched as a line prefix, and the first such line whose text after "=" parses as an integer
    ''' N is the header. The N lines after it are collected, skipping any that start with the same
    ''' three characters. If campo has no dash the filter stays empty and every line passes the
    ''' prefix test.
    ''' </summary>
    Private Function SetTextoTef(campo As String, arqTEF As String) As ArrayList
        Dim lines As New ArrayList
        Dim numLines As Integer = 0
        Dim auxs As Integer
        Dim textoFiltro As String
        Dim fields As String()

        Try
            Dim tempString = System.IO.File.ReadAllLines(arqTEF, System.Text.Encoding.Default)
            auxs = 0
            fields = campo.Split("-")
            textoFiltro = ""
            If fields.Length > 1 Then
                textoFiltro = fields(0)
            End If
            For cont As Integer = 0 To tempString.Length - 1
                If tempString(cont).StartsWith(textoFiltro) Then
                    fields = tempString(cont).Split("=")
                    If fields.Length > 1 Then
                        If Integer.TryParse(fields(1).Trim, numLines) Then
                            auxs = 0
                            ' If N reaches past the end of the file, or a line is shorter than
                            ' nine characters, the exception is logged and the lines gathered so
                            ' far are returned, because lines is declared outside the Try.
                            For i As Integer = cont + 1 To cont + numLines
                                If Not tempString(i).ToString.StartsWith(campo.Substring(0, 3)) Then
                                    auxs = auxs + 1
                                    If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then
                                        ' Substring(9) drops the first nine characters, the length
                                        ' of a key such as "029-001 =", and double quotes are
                                        ' removed; only for paths outside the named TEF
                                        ' applications are ¥ and § replaced with A and C.
                                        lines.Add("<DT>" & tempString(i).Substring(9).Replace("¥", "A").Replace("§", "C").Replace("""", ""))
                                    Else
                                        lines.Add("<DT>" & tempString(i).Substring(9).Replace("""", ""))
                                    End If
                                End If
                            Next
                            ' Only the first header with a valid count is used; later blocks with
                            ' the same prefix are ignored.
                            Return lines
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
        ' An empty list comes back when no header matches or the file cannot be read.
        Return lines
    End Function


    ''' <summary>
    ''' Prints the non-SiTef receipt inside the voucher the caller has already opened. The first
    ''' copy uses the 710 block when present, else 712, else 028; with more than one copy the paper
    ''' is cut and the second copy uses 714 when a 710 block exists, else 028. For a file holding
    ''' 028 and 712 blocks and numVias 2, that prints 712, cuts, then prints 028.
    ''' </summary>
    Private Sub EpsonImprimirTefCrt(arqTEF As String, numVias As Integer)
        '028-000 - comprovante padrão
        '710-000 - COMP. LOJISTA COM 32 COLUNAS
        '712-000 - COMP. CLIENTE COM 32 COLUNAS
        '714-000- 2a. via com 32 colunas

        Try
            ' Each SetTextoTef call rereads the whole file, so all four blocks are loaded even
            ' when only one or two get printed.
            Dim resultPadrao = SetTextoTef("028-000", arqTEF)
            Dim resultLoja32 = SetTextoTef("710-000", arqTEF)
            Dim resultCliente32 = SetTextoTef("712-000", arqTEF)
            Dim resultAdmin = SetTextoTef("714-000", arqTEF)
            Dim lstPadrao() As Object = resultPadrao.ToArray()
            Dim lstLoja32() As Object = resultLoja32.ToArray()
            Dim lstCliente32() As Object = resultCliente32.ToArray()
            Dim lstAdmin32() As Object = resultAdmin.ToArray()

            'imprimindo a primeira via
            If lstLoja32.Length > 0 Then
                EpsonImprimeTextoVinculadoECFEX(lstLoja32)
            Else
                If lstCliente32.Length > 0 Then
                    EpsonImprimeTextoVinculadoECFEX(lstCliente32)
                Else
                    'vai ficar somente com o comprovante padrão
                    EpsonImprimeTextoVinculadoECFEX(lstPadrao)
                End If
            End If

            'imprimindo a segunda via
            If numVias > 1 Then
                EPSON_Impressora_Cortar_Papel()
                If lstLoja32.Length > 0 Then
                    EpsonImprimeTextoVinculadoECFEX(lstAdmin32)
                Else
                    'se nao tiver o lojista deve imprimir o padrão
                    EpsonImprimeTextoVinculadoECFEX(lstPadrao)
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same four blocks as EpsonImprimirTefCrt, but the first copy prefers 712 and never
    ''' takes 710, falling back to 028; the second copy follows the same rule as there, 714 when a
    ''' 710 block exists, else 028.
    ''' </summary>
    Private Sub EpsonImprimirTefAdmCnc(arqTEF As String, numVias As Integer)
        'TEF Padrão CNC (Lista de códigos dos campos)
        Try
            Dim resultPadrao = SetTextoTef("028-000", arqTEF)
            Dim resultLoja32 = SetTextoTef("710-000", arqTEF)
            Dim resultCliente32 = SetTextoTef("712-000", arqTEF)
            Dim resultAdmin = SetTextoTef("714-000", arqTEF)
            Dim lstPadrao() As Object = resultPadrao.ToArray()
            Dim lstLoja32() As Object = resultLoja32.ToArray()
            Dim lstCliente32() As Object = resultCliente32.ToArray()
            Dim lstAdmin32() As Object = resultAdmin.ToArray()


            'imprimindo o comprovante ADM
            If lstCliente32.Length > 0 Then
                EpsonImprimeTextoVinculadoECFEX(lstCliente32)

            Else
                EpsonImprimeTextoVinculadoECFEX(lstPadrao)
            End If

            'imprimindo a segunda via
            If numVias > 1 Then
                EPSON_Impressora_Cortar_Papel()
                If lstLoja32.Length > 0 Then
                    EpsonImprimeTextoVinculadoECFEX(lstAdmin32)

                Else
                    EpsonImprimeTextoVinculadoECFEX(lstPadrao)

                End If
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints a TEF receipt file inside a management report titled "ADM. TEF", repeating until the
    ''' report closes or the user gives up. Each pass closes any report still open, then checks the
    ''' printer; a failed check asks the user, where No returns False and Yes starts another pass.
    ''' It returns True once the report closes; declining after a failed close leaves the loop,
    ''' closes the report once more and returns False.
    ''' </summary>
    Public Function EpsonImprimeTEFADMECF(ByVal arqTEF As String, _
                                         ByVal ViasTEF As Integer, _
                                         ByVal Exibe As Boolean) As Boolean


        EpsonImprimeTEFADMECF = False

        Try
            Dim Aplicativo As String
            Dim ArqGerencial As String
            Dim FimLinAux As String
            Dim i As Integer
            ' Same open-and-close check on arqTEF as in EpsonImprimeTEFECF.
            Dim testo As System.IO.StreamReader = New System.IO.StreamReader(arqTEF)

            Dim cupomADM As String = ""
            Dim campo, gera As Boolean
            Dim vezes, mult, nv, vias, PosBuffer As Integer
            Dim TefSitef As Boolean
            Dim Corte, LinhaCorte As String

            PosBuffer = 0

            Aplicativo = ComCLS.ReadConfig("TEF Padrao", "Aplicativo", "tef_dial", "C:\ms\misterchefnet\misterchefnet.ini")
            TefSitef = False
            LinhaCorte = ""
            If InStr(UCase(Aplicativo), "SITEF") > 0 Or InStr(UCase(Aplicativo), "INTEGRADORTEF-IP.EXE") > 0 Then
                TefSitef = True

            End If

            testo.Close()

            Do
                EpsonFechaRelatorioGerencialECF(False)
                ' For SiTef, cupomADM goes through SeparaVincTEF on each pass, which also leaves
                ' the Numerolinhas value read into PosBuffer below.
                If TefSitef Then
                    'ler o cupom gerado pelo SITEF
                    cupomADM = SeparaVincTEF(LinhaCorte, cupomADM)
                End If


                If Not EpsonChecaLigadoECF(Exibe) Then
                    If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TEF") = MsgBoxResult.No Then
                        EpsonFechaRelatorioGerencialECF(True)
                        Exit Function
                    End If
                Else
                    ' A report that cannot be opened returns False at once, with no retry prompt.
                    If Not EpsonAbreRelatorioGerencial("ADM. TEF") Then Exit Function

                    ArqGerencial = "C:\Ms\Misterchefnet\Gerencial.txt"
                    ' Gerencial.txt is deleted and rewritten with cupomADM on every pass, so a
                    ' retry never appends to an earlier attempt; a failed write returns False.
                    If System.IO.File.Exists(ArqGerencial) Then Kill(ArqGerencial)
                    If ComCLS.WriteFileIO(ArqGerencial, cupomADM, True) Then
                        textoCampo(1).row = ""
                    Else

                        Exit Function
                    End If
                    '------------------------------------------------------------------------
                    If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then
                        ' Same rule as in EpsonImprimeTEFECF: only the named TEF application paths
                        ' keep more than one copy.
                        ViasTEF = 1
                    End If

                    gera = False
                    If TefSitef Then
                        ' PosBuffer takes the count SeparaVincTEF left in Numerolinhas; SiTef is
                        ' then held to a single copy either way.
                        PosBuffer = CInt(Numerolinhas)
                    End If

                    If TefSitef Then
                        ViasTEF = 1
                    End If

                    ' Opening and closing Gerencial.txt only confirms the file written above can
                    ' be opened; a failure raises into the Catch.
                    Dim teste As New System.IO.StreamReader(ArqGerencial)
                    teste.Close()

                    If TefSitef Then
                        Dim result = SetTextoTef("028-000", arqTEF)
                        Dim Strings() As Object = result.ToArray()
                        If Strings.Length > 0 Then
                            EpsonImprimeTextoVinculadoECFEX_Sitef(Strings, ViasTEF)
                        End If
                    Else
                        ' Non-SiTef receipts use the block order of EpsonImprimirTefAdmCnc, which
                        ' puts the 712 block first.
                        EpsonImprimirTefAdmCnc(arqTEF, ViasTEF)
                    End If

                    ' Closing the report is the success test; only this path returns True.
                    If EpsonFechaRelatorioGerencialECF(True) Then
                        EpsonImprimeTEFADMECF = True
                        Exit Function
                    Else
                        'se não deu sucesso , pergunto se quer tentar novamente???
                        If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TEF") = MsgBoxResult.No Then

                            'só saio depois de fechar o comprovante, não quero lixo não
                            Exit Do
                        End If
                    End If
                End If
            Loop
            ' Reached only after the user declines a retry following a failed close; the report is
            ' closed once more and the result stays False.
            EpsonFechaRelatorioGerencialECF(True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Calls frmClear(-1) and discards any exception; nothing assigns the result, so callers always
    ''' get False.
    ''' </summary>
    Public Function EpsonImprimeTextoGerencialECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Prints a credit note as a linked voucher: check the printer, open the voucher with ModeloCV
    ''' as the payment form and ValorTicket as the value, print one line with ValorCV formatted as a
    ''' price, then close. Each step that fails returns False without a retry prompt.
    ''' </summary>
    Public Function EpsonImprimeValeECF(ByVal ModeloCV As String, _
                                        ByVal ValorCV As String, _
                                        ByVal ValorTicket As String, _
                                        ByVal Exibe As Boolean) As Boolean

        EpsonImprimeValeECF = False
        Try
            If Not EpsonChecaLigadoECF(Exibe) Then Exit Function
            If Not EpsonAbreCupomVinculadoECF(ModeloCV, ValorTicket, "") Then
                Exit Function
            End If
            If Not EpsonImprimeTextoVinculadoECF("<AL>" + "Contra-Vale: " + ComCLS.FormataPreco(ValorCV)) Then
                Exit Function
            End If
            If EpsonFechaCupomVinculadoECF(True) Then
                EpsonImprimeValeECF = True
            Else
                EpsonImprimeValeECF = False
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    Public Function EpsonLeituraXECF() As Boolean
        ' ----------- Rotinas para a Leitura X do ECF ele retorna TRUE, erros leves são verdadeiros
        ' ------------- e Erros criticos retornam falso que são tratados com uma MSG BOX
        EpsonLeituraXECF = False
        ' frmClear runs before the Try, so an exception from it reaches the caller instead of the
        ' error log.
        frmClear(-1)
        Try
            iRET = 0
            iRET = EPSON_RelatorioFiscal_LeituraX()

            If iRET <> 0 Then
                ' ErroLeve, checked right after EpsonRetornoECF(True), decides the outcome: a
                ' light error counts as a successful reading, any other returns False.
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = True Then
                    EpsonLeituraXECF = True
                Else
                    EpsonLeituraXECF = False
                End If
                Exit Function
            End If
            EpsonRetornoTexto = Trim(EpsonRetornoTexto)

            EpsonLeituraXECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Calls frmClear(-1) and discards any exception; the result is never assigned, so it is always
    ''' False.
    ''' </summary>
    Public Function EpsonMapaResumoECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Issues the Z reduction and then records and exports its data. For state SE the previous Z
    ''' date is read first; then the Z runs, EpsonRetornaUltimaZ supplies the last Z number and ENI
    ''' date, the PafEcf file is optionally built in the background, and for SE the MFD is
    ''' downloaded between those two dates. A light printer error on the Z still runs every later
    ''' step.
    ''' </summary>
    Public Function EpsonReducaoZECF(ByVal NumeroCaixa As String,
                                    ByVal NumeroLoja As String,
                                    ByVal StringConnR As String,
                                    ByVal StringConnL As String,
                                    ByVal SerieECF As String,
                                    ByVal NumeroECF As String,
                                    ByVal comTempECF As Boolean,
                                    ByVal ModeloECF As String,
                                    ByVal UF As String,
                                    Optional ModoBackGround As Boolean = False) As Boolean

        ' Rotinas para a deZ do ECF ele retorna TRUE, erros leves são verdadeiros
        ' e Erros criticos retornam falso que são tratados com uma MSG BOX
        Dim dataUltimoENI As String
        Dim dataUltimaZ As String

        EpsonReducaoZECF = False
        frmClear(4)
        ' EPSON_Obter_Dados_Ultima_RZ fills this string, so it is preallocated at 1168 characters
        ' before the call.
        Dim dadosRedz = Space(1168)

        Try

            'fazer o aviso para os estados que obrigam a download da MFD(se)
            If Configuracoes.Config.ConfigEstado.ToUpper = "SE" Then
                iRET = 0
                iRET = EPSON_Obter_Dados_Ultima_RZ(dadosRedz)

                If iRET <> 0 Then
                    MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.Critical, "ECF")
                    Exit Function
                End If

                ' The first eight characters are rebuilt as two, two and four characters joined by
                ' slashes, the form passed to LeituraArquivoMFDECF.
                dataUltimaZ = Left(Meio(dadosRedz, 1, 8), 2) & "/" & Meio(Meio(dadosRedz, 1, 8), 3, 2) & "/" & Right(Meio(dadosRedz, 1, 8), 4)

            End If


            iRET = 0
            Dim dconst1 As String = ""
            Dim dconst2 As String = ""
            iRET = EPSON_RelatorioFiscal_RZ(dconst1, dconst2, 2, EpsonRetornoTexto)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = True Then
                    EpsonReducaoZECF = True
                    ' Only declarations lie between here and the label, so a light error continues
                    ' exactly as a success does.
                    GoTo reLeZ
                Else
                    EpsonReducaoZECF = False
                    Exit Function
                End If
            End If

            Dim numeroZ As String
            Dim numZSistema As String

reLeZ:
            'primeiro pegar o Ultimo Z para usar nas rotinas, ja que e necessario qdo eh *pafecf
            If EpsonRetornaUltimaZ(NumeroCaixa, NumeroLoja, StringConnR, StringConnL, Now, 0, True, False, ModoBackGround) Then
                numeroZ = ComCLS.Retorno1
                numZSistema = ComCLS.Retorno1
                dataUltimoENI = ComCLS.Retorno3
            Else
                MsgBox("Erro ao gravar os dados da redução Z", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If

            If comTempECF Then
                Dim arquivoPaf As String = ""
                ' GeraTempPaf runs inside AsyncManager with a progress message; arquivoPaf is set
                ' by the lambda and tested just after, so that test depends on InvokeAsync having
                ' finished the work when it returns.
                Dim gerenciador As New Util.AsyncManager
                gerenciador.MessageProgressBar = "Gerando arquivo. Aguarde ..."
                gerenciador.InvokeAsync(Sub()
                                            Dim proc_ler As New ClassesFiscais.proc_ler
                                            proc_ler.NumSerie = SerieECF
                                            Dim impReducaoZ As New EpsonReducaoZ
                                            impReducaoZ.numeroZ = numeroZ
                                            impReducaoZ.numZSistema = numZSistema
                                            arquivoPaf = GeraTempPaf(proc_ler,
                                                                     impReducaoZ,
                                                                     Configuracoes.Config.CaixaNumero,
                                                                     Configuracoes.Config.ECF_Ultima_Reducao_Z,
                                                                     Configuracoes.Config.ECF_Ultimo_ENI)
                                        End Sub, True)
                ' An empty or blank path means no file was produced.
                If Not String.IsNullOrWhiteSpace(arquivoPaf) Then
                    MsgBox("Arquivo PafEcf gerado com sucesso " & arquivoPaf & "!", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                Else
                    MsgBox("Não existem dados suficientes para a geração do arquivo PafEcf! ", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                End If
            End If


            If Configuracoes.Config.ConfigEstado.ToUpper = "SE" Then ' nesse estado todos usam a MFD, independente do modelo do ecf
                ' The download covers the previous Z date up to the last ENI date; if it fails,
                ' the function returns False even though the Z has already been issued.
                If Not ComCLF.LeituraArquivoMFDECF(ModeloECF, dataUltimaZ, dataUltimoENI, ClassesFiscais.enumTipoDownload.Data, 11, False) Then
                    EpsonReducaoZECF = False
                    Exit Function
                End If
            End If

            EpsonReducaoZECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Calls frmClear(-1) and discards any exception; the result is never assigned, so it is always
    ''' False.
    ''' </summary>
    Public Function EpsonRelatorio60MECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Calls frmClear(-1) and discards any exception; the result is never assigned, so it is always
    ''' False.
    ''' </summary>
    Public Function EpsonRelatorio60AECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Applies a discount or surcharge on the subtotal. A zero value returns True without calling
    ''' the printer; arzAD True sends a surcharge (Desconto False) and False a discount.
    ''' </summary>
    Public Function EpsonTotalizaECF(ByVal ValorAD As String, ByVal arzAD As Boolean, Optional ByVal MostraErro As Boolean = True) As Boolean
        ' Rotinas para o Desconto/Acrescimo SUBTOTAL do ECF ele retorna TRUE, erros leves são verdadeiros
        ' e Erros criticos retornam falso que são tratados com uma MSG BOX
        Dim Desconto As Boolean
        frmClear(-1)

        Try
            ' DESCONTO SOBRE SUBTOTAL
            ' ** Parametros passados para funçăo de acordo com o manual
            ' Para desconto o valor é negativo Para desconto e acrescimo
            ' e negativo para desconto e positivo para acrescimo valor sempre positivo

            'aqui arzad funciona ao contrario 

            If CDbl2(ValorAD) = 0 Then

                EpsonRetornoTexto = Trim(EpsonRetornoTexto)
                EpsonTotalizaECF = True
                Exit Function

            End If

            If arzAD = True Then
                Desconto = False
            Else
                Desconto = True
            End If

            iRET = 0
            ' Formats to two decimals and strips both separators, leaving a whole number of
            ' hundredths: 12.5 becomes "12.50" (or "12,50" under a comma locale) and then "1250",
            ' and 1234.5 with grouping becomes "123450".
            Dim buff = Replace(Replace(FormatNumber(ValorAD, 2), ",", ""), ".", "")
            iRET = EPSON_Fiscal_Desconto_Acrescimo_Subtotal(buff, 2, Desconto, False)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(MostraErro)
                ' As with the other printer calls, a light error from the library counts as
                ' success.
                If ErroLeve = True Then
                    EpsonTotalizaECF = True
                Else
                    EpsonTotalizaECF = False
                End If
                Exit Function
            End If

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)
            EpsonTotalizaECF = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Calls frmClear(-1) and discards any exception; the result is never assigned, so it is always
    ''' False.
    ''' </summary>
    Public Function EpsonVerificaErroECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

#End Region

    ''' <summary>
    ''' Carries Z reduction values into GeraTempPaf; EpsonReducaoZECF fills only numeroZ and
    ''' numZSistema, both with the same number from EpsonRetornaUltimaZ.
    ''' </summary>
    Class EpsonReducaoZ
        Public numeroZ As String
        Public numZSistema As String
        Public gt As String
        Public gtFinal As String
        Public crz As String
        Public cro As String
    End Class

End Module
