#Region "Imports"

Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Utilidades.Mensagens
Imports ClassesMisterChefNet.Utilidades.Sistema
Imports System.IO
Imports MisterNetECF.Util
Imports ClassesMisterChefNet

#End Region

Partial Module DARUMA32

#Region "Declarações"

#End Region

#Region "Funções Daruma"

    ''' <summary>
    ''' Imprime uma linha de TEF.
    ''' Nota: Corresponde, fora do estado de erro, a função iCMD execetuando o comando 113.
    ''' </summary>
    ''' <param name="arqTEF">Arquivo de retorno do TEF.</param>
    ''' <param name="ViasTEF">Quantidade de vias.</param>
    ''' <param name="tpPagamento">String de Pagamento.</param>
    ''' <param name="Exibe">Exibe mensagens da impressora.</param>
    ''' <param name="coo">Número do cupom.</param>
    ''' <param name="valor">Valor do pagamento.</param>
    Public Function DarumaImprimeTEFECF(ByVal arqTEF As String, ByVal ViasTEF As Integer, ByVal tpPagamento As String, ByVal Exibe As Boolean, ByVal coo As String, ByVal valor As String) As Boolean
        ' Returns True only when the slip or the fallback management report printed. Declining the
        ' retry, a failed close or an exception returns False. With dedicated TEF off, the result
        ' is the one from DarumaImprimeTef.
        Dim Cupom As String
        Dim Relatorio As String
        Dim Gerencial As String
        Dim dRet As Integer
        Dim SR As StreamReader
        Dim Codigo28 As String
        Dim TEFInterno As Boolean
        Dim VetorRet() As String
        Dim RetornoDados As String
        Dim LinhasGerenciais As Integer
        Dim retorno711 As String
        Dim retorno713 As String
        Dim retorno715 As String
        Dim iPosAspas As Integer
        Dim aplicativoTEF As String
        Dim SRCUPOM As StreamReader
        Dim iTotalLinhas As Integer

        Try

            ' This value picks the parsing branch: SITEF or INTEGRADORTEF-IP.EXE anywhere in it,
            ' in any case, selects the SiTEF branch.
            Dim tef_dial As String = ComCLS.ReadConfig("TEF Padrao", "Aplicativo", "tef_dial", "C:\ms\misterchefnet\misterchefnet.ini")

            TEFInterno = False

            Cupom = ""
            Gerencial = ""

            ' A missing or unreadable response file throws here and ends in the Catch.
            VetorRet = System.IO.File.ReadAllLines(arqTEF)

            'Valores para transação ECF vinculado
            If Not ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_TEF_Dedicado Then
                ' With the dedicated-TEF setting off, the whole job goes to DarumaImprimeTef and
                ' its result is returned. The application name passed is "SITEF" when the
                ' configured value contains SITEF, otherwise "tef_dial.exe".
                DarumaImprimeTEFECF = _
                    DarumaImprimeTef( _
                    IIf(InStr(UCase(tef_dial), "SITEF") > 0, "SITEF", "tef_dial.exe"), _
                    VetorRet, _
                    arqTEF, _
                    ViasTEF, _
                    tpPagamento, _
                    coo, _
                    valor)
                Exit Function
            End If

            Cupom = coo
            Gerencial = valor

            SR = New StreamReader(arqTEF)
            Relatorio = Nullo

            Dim iContLinhas As Integer = 0

            retorno711 = ""
            retorno713 = ""
            retorno715 = ""

            ' Read separately from tef_dial. Only an exact, case-insensitive "tef_dial.exe"
            ' enables the 711/713/715 printing below.
            aplicativoTEF = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\misterchefnet\misterchefnet.ini")

            LinhasGerenciais = 0

            If InStr(UCase(tef_dial), "SITEF") > 0 Or InStr(UCase(tef_dial), "INTEGRADORTEF-IP.EXE") > 0 Then

                TEFInterno = True

                ' A quantidade de vias tem que ser de duas para cima, já que o SiTEF exige que se imprima duas vias.
                ViasTEF = 2

                While Not Relatorio Is Nothing

                    Dim linha As String = SR.ReadLine()

                    If linha Is Nothing Then Exit While

                    ' File names containing none of DIAL, DISKTEF, HIPERTEF, TEF_DISC or CLIENT
                    ' are read as plain text and printed line by line, with § shown as C and ¥ as
                    ' A. Other files are field files, where the first three characters give the
                    ' field code.
                    If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then

                        Relatorio = Relatorio + Replace(Replace(linha, "§", "C"), "¥", "A") & Chr(13) & Chr(10)

                    Else

                        iPosAspas = InStr(linha, """")

                        If Mid(linha, 1, 3) = "028" Then
                            If Codigo28 = Nullo Then
                                Codigo28 = Trim(Replace(linha, Mid(linha, 1, 10), ""))
                            Else
                                Codigo28 = Trim(Replace(linha, Mid(linha, 1, 10), "")) & "," & Codigo28
                            End If
                        End If

                        If Mid(linha, 1, 3) = "029" AndAlso iPosAspas > 0 Then

                            ' Takes everything after the first quote and drops all quotes.
                            ' Example: 029-001 = "VISA CREDITO" adds VISA CREDITO.
                            Relatorio = Relatorio + Replace(Mid(linha, iPosAspas + 1, linha.Length - 1), """", "") & Chr(13) & Chr(10)

                            ' Implementação de tratamento para possível vínculo TEF de mais de um pagamento
                            ' Caso esse cenário seja encontrado, imprimiremos no gerencial apenas a primeira
                            ' via do comprovante de TEF para poder instruir o cliente a validar todos os
                            ' comprovantes existentes.
                            ' tratamento para identificar as linhas TEF SITEF que não devem ser impressas no gerencial
                            If InStr(UCase(linha), "(SITEF)") <> 0 Or InStr(UCase(linha), "AUTTAR") <> 0 Then
                                ' Counts receipt lines naming (SITEF) or AUTTAR. More than one
                                ' means the link covers several TEF payments, and the copy count
                                ' then drops to 1 below.
                                iContLinhas = iContLinhas + 1
                            End If
                        End If

                    End If

                End While

            Else

                While Not Relatorio Is Nothing

                    Dim linha As String = SR.ReadLine()

                    If linha Is Nothing Then Exit While

                    If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then

                        Relatorio = Relatorio + Replace(Replace(linha, "§", "C"), "¥", "A") & Chr(13) & Chr(10)

                    Else

                        iPosAspas = InStr(linha, """")

                        If Mid(linha, 1, 3) = "029" AndAlso iPosAspas > 0 Then
                            ' This branch adds a trailing space before each CRLF; the SiTEF branch
                            ' does not.
                            Relatorio = Relatorio + Replace(Mid(linha, iPosAspas + 1, linha.Length - 1), """", "") & Space(1) & Chr(13) & Chr(10)
                        End If

                        'Verifica se o cupom tem 711- Retorno CNools, inclui na variável retorno711
                        If Mid(linha, 1, 3) = "711" AndAlso iPosAspas > 0 Then
                            ' The 711, 713 and 715 blocks are kept apart from the 029 text. When
                            ' tef_dial.exe is the configured application, they replace the file
                            ' text for copies 1 and 2.
                            retorno711 = retorno711 + Replace(Mid(linha, iPosAspas + 1, linha.Length - 1), """", "") & Space(1) & Chr(13) & Chr(10)
                        End If

                        'Verifica se o cupom cliente 713-Retorno CNools inclui na variável retorno713
                        If Mid(linha, 1, 3) = "713" AndAlso iPosAspas > 0 Then
                            retorno713 = retorno713 + Replace(Mid(linha, iPosAspas + 1, linha.Length - 1), """", "") & Space(1) & Chr(13) & Chr(10)
                        End If

                        'Verifica se o cupom cliente 715-Retorno CNools inclui na variável retorno715
                        If Mid(linha, 1, 3) = "715" AndAlso iPosAspas > 0 Then
                            retorno715 = retorno715 + Replace(Mid(linha, iPosAspas + 1, linha.Length - 1), """", "") & Space(1) & Chr(13) & Chr(10)
                        End If

                    End If

                End While

            End If

            SR.Close()

            ' Se o arquivo gerado estiver em DIAL, DISKTEF, ou CLIENT, considerar o arquivo que foi gerado já vindo com as duas vias. Com base
            ' nisso, não pode fazer a impressão de duas vias, senão terá sido impresso com 4; cada via já comportando suas duas VIAS
            If InStr(UCase(arqTEF), "DIAL") <> 0 Or InStr(UCase(arqTEF), "DISKTEF") <> 0 Or InStr(UCase(arqTEF), "HIPERTEF") <> 0 Or InStr(UCase(arqTEF), "TEF_DISC") <> 0 Or InStr(UCase(arqTEF), "CLIENT") <> 0 Then
                ' Linha não imprime ....
                Relatorio = Relatorio + " " & Chr(13) & Chr(10)
                Relatorio = Relatorio + " " & Chr(13) & Chr(10)
            End If

            ' Closes any linked receipt left open before checking the printer and opening a new
            ' one. The result of this call is ignored.
            DarumaFechaCupomVinculadoECF(True)

            ' Every printer failure below follows this pattern. Answering No closes the linked
            ' receipt and returns False. Answering Yes closes it and reprints the whole response
            ' file through DarumaImprimeTEFADMECF, returning True only if both the close and the
            ' reprint succeed. The linked receipt is not reopened.
            If DarumaChecaLigadoECF(Exibe, True) = False Then
                If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = vbNo Then
                    DarumaFechaCupomVinculadoECF(True)
                    Exit Function
                ElseIf DarumaFechaCupomVinculadoECF(True) = False Then
                    DarumaImprimeTEFECF = False
                    Exit Function
                ElseIf DarumaImprimeTEFADMECF(arqTEF, ViasTEF, Exibe) = False Then
                    DarumaImprimeTEFECF = False
                    Exit Function
                End If
                DarumaImprimeTEFECF = True
                Exit Function
            End If

            ' Opens the linked receipt with the payment value from valor and the receipt number
            ' from coo, passed through Gerencial and Cupom.
            If DarumaAbreCupomVinculadoECF(tpPagamento, Gerencial, Cupom) = False Then
                If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = vbNo Then
                    DarumaFechaCupomVinculadoECF(True)
                    Exit Function
                ElseIf DarumaFechaCupomVinculadoECF(True) = False Then
                    DarumaImprimeTEFECF = False
                    Exit Function
                ElseIf DarumaImprimeTEFADMECF(arqTEF, ViasTEF, Exibe) = False Then
                    DarumaImprimeTEFECF = False
                    Exit Function
                End If
                DarumaImprimeTEFECF = True
                Exit Function
            End If

            ' Condição para tratamento de número de vias do TEF
            ' somente o SiTEF, GetNet e CliSiTEF exigem duas vias. Os demais imprimem apenas uma
            If InStr(UCase(arqTEF), "DIAL") = 0 And InStr(UCase(arqTEF), "DISKTEF") = 0 And InStr(UCase(arqTEF), "HIPERTEF") = 0 And InStr(UCase(arqTEF), "TEF_DISC") = 0 And InStr(UCase(arqTEF), "CLIENT") = 0 Then
                ViasTEF = 1
            End If

            ' Text longer than 618 characters, or any 711/713/715 block, is printed in chunks from
            ' Gerencial.txt. Shorter text goes out in one call per copy in the Else branch. The
            ' 711/713/715 blocks are only filled for marker file names outside the
            ' SiTEF/IntegradorTEF-IP branch.
            If Relatorio.Length > 618 Or Trim(retorno711) <> "" Or Trim(retorno713) <> "" Or Trim(retorno715) <> "" Then

                ' Passa a utilizar função de impressão centralizada
                ' de relatórios texto, passando-se o conteúdo do
                ' arquivo gerencial.txt localizado na pasta MisterChefNet
                Dim arqRelatorio As String = "C:\Ms\Misterchefnet\Gerencial.txt"

                ' Gerencial.txt is deleted and rewritten on each call. A write failure returns
                ' False before any text is printed into the open linked receipt.
                If System.IO.File.Exists(arqRelatorio) Then
                    Kill(arqRelatorio)
                End If

                If ComCLS.WriteFileIO(arqRelatorio, Relatorio, True) = False Then
                    DarumaImprimeTEFECF = False
                    Exit Function
                End If

                dRet = 0
                iTotalLinhas = 0

                ' Implementação de redução de vias do SiTEF, em vínculos com mais de um pagamento TEF.
                ' Será impresso apenas uma via por pagamento, ou seja, vai existir a suspensão da reimpressão de
                ' duas vias.
                If TEFInterno And iContLinhas > 1 Then
                    ViasTEF = 1
                End If

                ' Each copy opens a new reader on Gerencial.txt, so every copy reads it from the
                ' first line.
                For dRet = 1 To ViasTEF

                    SRCUPOM = New StreamReader(arqRelatorio)

                    RetornoDados = Nullo

                    ' And binds tighter than Or here, so this reads: tef_dial.exe is configured,
                    ' and either copy 1 has a 711 or 713 block, or copy 2 has a 715 block. Any
                    ' other copy, such as a third, takes the ten-line file path.
                    If UCase(aplicativoTEF) = UCase("tef_dial.exe") And (dRet = 1 And (Not Trim(retorno711) = "" Or Not Trim(retorno713) = "") Or dRet = 2 And Not Trim(retorno715) = "") Then

                        ' aqui vamos utilizar dentro do for dos retornos baixar o array
                        ' Efetua split com base na quebra de linha

                        Dim aLines() As String = IIf(dRet = 1, IIf(Not Trim(retorno711) = "", retorno711.Split(Chr(13)), retorno713.Split(Chr(13))), retorno715.Split(Chr(13)))
                        Dim aLine As String = ""
                        Dim vLines As String = ""
                        Dim cntLines As Integer = 0

                        ' Itera nas linhas
                        For Each Line As String In aLines

                            ' Splitting on Chr(13) leaves each Chr(10) at the start of the next
                            ' piece, and these replacements turn it into a space. Example: "A "
                            ' CRLF "B " CRLF splits into "A ", LF "B " and LF, which print as "A
                            ' ", " B " and " ", one extra blank line.
                            aLine = Line
                            aLine = Replace(aLine, Chr(13) + Chr(10), " ")
                            aLine = Replace(aLine, Chr(13), " ")
                            aLine = Replace(aLine, Chr(10), " ")

                            vLines = vLines + aLine + Chr(13) & Chr(10)
                            cntLines = cntLines + 1

                            ' imprime se tiver mais de 10 linhas
                            If cntLines > 10 Then
                                If DarumaImprimeTextoVinculadoECF(vLines) Then
                                    vLines = Nullo
                                Else
                                    SRCUPOM.Close()
                                    KeyBloqueado(False)
                                    If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = vbNo Then
                                        DarumaFechaCupomVinculadoECF(True)
                                        Exit Function
                                    ElseIf DarumaFechaCupomVinculadoECF(True) = False Then
                                        DarumaImprimeTEFECF = False
                                        Exit Function

                                    ElseIf DarumaImprimeTEFADMECF(arqTEF, ViasTEF, Exibe) = False Then
                                        DarumaImprimeTEFECF = False
                                        Exit Function
                                    End If
                                    DarumaImprimeTEFECF = True
                                    Exit Function
                                End If
                                cntLines = 0
                            End If

                        Next

                        ' imprime o ultimo buffer de linhas caso exista restos
                        If cntLines > 0 And cntLines < 11 Then
                            If DarumaImprimeTextoVinculadoECF(vLines) Then
                                vLines = Nullo
                            Else
                                SRCUPOM.Close()
                                KeyBloqueado(False)
                                If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = vbNo Then
                                    DarumaFechaCupomVinculadoECF(True)
                                    Exit Function
                                ElseIf DarumaFechaCupomVinculadoECF(True) = False Then
                                    DarumaImprimeTEFECF = False
                                    Exit Function
                                ElseIf DarumaImprimeTEFADMECF(arqTEF, ViasTEF, Exibe) = False Then
                                    DarumaImprimeTEFECF = False
                                    Exit Function
                                End If
                                DarumaImprimeTEFECF = True
                                Exit Function
                            End If
                        End If

                        ' imprime uma linha em branco, no rodapé da impressão
                        If dRet = 1 Then
                            aLine = " "
                            'Melhoria da impressão de distanciamento entre cupons
                            For cntLines = 1 To 4
                                DarumaImprimeTextoVinculadoECF(aLine)
                            Next
                        End If

                    Else

                        While Not RetornoDados Is Nothing

                            iTotalLinhas = 1
                            Do While iTotalLinhas <= 10
                                Dim texto11 As String = SRCUPOM.ReadLine()

                                If texto11 Is Nothing Then
                                    Exit Do
                                End If

                                ' The tenth line of each chunk gets no CRLF. Example: 25 lines go
                                ' out as chunks of 10, 10 and 5; only the last chunk ends in CRLF.
                                If iTotalLinhas = 10 Then
                                    RetornoDados = RetornoDados + texto11
                                Else
                                    RetornoDados = RetornoDados + texto11 + Chr(13) + Chr(10)
                                End If
                                iTotalLinhas = iTotalLinhas + 1
                            Loop

                            ' When a chunk comes back empty, the chunk loop for this copy ends; the
                            ' Daruma close runs directly only after the last copy.
                            If RetornoDados = "" Then
                                iRet = 0
                                If dRet = ViasTEF Then
                                    iRet = DeclaracoesDaruma.iCCDFechar_ECF_Daruma()
                                End If
                                Exit While
                            End If

                            If DarumaImprimeTextoVinculadoECF(RetornoDados) = True Then
                                RetornoDados = Nullo
                            Else
                                SRCUPOM.Close()
                                KeyBloqueado(False)
                                If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = vbNo Then
                                    DarumaFechaCupomVinculadoECF(True)
                                    Exit Function
                                ElseIf DarumaFechaCupomVinculadoECF(True) = False Then
                                    DarumaImprimeTEFECF = False
                                    Exit Function
                                ElseIf DarumaImprimeTEFADMECF(arqTEF, ViasTEF, Exibe) = False Then
                                    DarumaImprimeTEFECF = False
                                    Exit Function
                                End If
                                DarumaImprimeTEFECF = True
                                Exit Function
                            End If

                        End While

                        If RetornoDados <> "" Then

                            If DarumaImprimeTextoVinculadoECF(Relatorio) = True Then
                                RetornoDados = Nullo
                            Else
                                SRCUPOM.Close()
                                KeyBloqueado(False)
                                '<<<Inicio - Força a finalização do cupom caso não imprima - ERRO DE ESTADO DE IMPRESSORA>>>
                                If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = vbNo Then
                                    DarumaFechaCupomVinculadoECF(True)
                                    Exit Function
                                ElseIf DarumaFechaCupomVinculadoECF(True) = False Then
                                    DarumaImprimeTEFECF = False
                                    Exit Function
                                ElseIf DarumaImprimeTEFADMECF(arqTEF, ViasTEF, Exibe) = False Then
                                    DarumaImprimeTEFECF = False
                                    Exit Function
                                End If
                                DarumaImprimeTEFECF = True
                                Exit Function
                            End If
                        End If

                    End If

                    SRCUPOM.Close()

                Next

                ' A partir da versão 1.75 é feita uma chamada a esta rotina, dessa forma fechando o cupom em caso de exceção
                '---------------- Evita o special case da Daruma e fecha o cupom em situações onde não tem um cupom vinculado aberto
                '---------------- Na ocasião do QRCode INI, a daruma abre o cupom já com o layout padrão '
                If DarumaFechaCupomVinculadoECF(True) = True Then
                    DarumaImprimeTEFECF = True
                Else
                    KeyBloqueado(False)
                    '<<<Inicio - Força a finalização do cupom caso não imprima - ERRO DE ESTADO DE IMPRESSORA>>>
                    If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = vbNo Then
                        DarumaFechaCupomVinculadoECF(True)
                        Exit Function
                    ElseIf DarumaFechaCupomVinculadoECF(True) = False Then
                        DarumaImprimeTEFECF = False
                        Exit Function
                    ElseIf DarumaImprimeTEFADMECF(arqTEF, ViasTEF, Exibe) = False Then
                        DarumaImprimeTEFECF = False
                        Exit Function
                    End If
                    DarumaImprimeTEFECF = True
                    Exit Function
                    '<<<Final - Força a finalização do cupom caso não imprima - ERRO DE ESTADO DE IMPRESSORA>>>
                End If

            Else

                ' Implementação de redução de vias do SiTEF, em vínculos com mais de um pagamento TEF.
                ' Será impresso apenas uma via por pagamento, ou seja, vai existir a suspensão da reimpressão de
                ' duas vias.
                If TEFInterno And iContLinhas > 1 Then
                    ViasTEF = 1
                End If

                ' Trecho original
                For i As Integer = 1 To ViasTEF
                    If Not DarumaImprimeTextoVinculadoECF(Relatorio) Then

                        KeyBloqueado(False)
                        '<<<Inicio - Força a finalização do cupom caso não imprima - ERRO DE ESTADO DE IMPRESSORA>>>
                        If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = vbNo Then
                            DarumaFechaCupomVinculadoECF(True)
                            Exit Function
                        ElseIf DarumaFechaCupomVinculadoECF(True) = False Then
                            DarumaImprimeTEFECF = False
                            Exit Function
                        ElseIf DarumaImprimeTEFADMECF(arqTEF, ViasTEF, Exibe) = False Then
                            DarumaImprimeTEFECF = False
                            Exit Function
                        End If
                        DarumaImprimeTEFECF = True
                        Exit Function
                        '<<<Final - Força a finalização do cupom caso não imprima - ERRO DE ESTADO DE IMPRESSORA>>>

                    End If
                Next


                ' A partir da versão 1.75 é feita uma chamada a esta rotina, dessa forma fechando o cupom em caso de exceção
                '---------------- Evita o special case da Daruma e fecha o cupom em situações onde não tem um cupom vinculado aberto
                '---------------- Na ocasião do QRCode INI, a daruma abre o cupom já com o layout padrão '
                If DarumaFechaCupomVinculadoECF(True) = True Then
                    DarumaImprimeTEFECF = True
                Else
                    KeyBloqueado(False)
                    '<<<Inicio - Força a finalização do cupom caso não imprima - ERRO DE ESTADO DE IMPRESSORA>>>
                    If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = vbNo Then
                        DarumaFechaCupomVinculadoECF(True)
                        Exit Function
                    ElseIf DarumaFechaCupomVinculadoECF(True) = False Then
                        DarumaImprimeTEFECF = False
                        Exit Function
                    ElseIf DarumaImprimeTEFADMECF(arqTEF, ViasTEF, Exibe) = False Then
                        DarumaImprimeTEFECF = False
                        Exit Function
                    End If
                    DarumaImprimeTEFECF = True
                    Exit Function
                    '<<<Final - Força a finalização do cupom caso não imprima - ERRO DE ESTADO DE IMPRESSORA>>>
                End If

            End If

        Catch ex As Exception
            ' Any exception shows its message, and the function returns False because no True was
            ' set before the failing step.
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

End Module
