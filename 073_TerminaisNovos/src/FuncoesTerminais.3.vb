' Runs the F2 dialogue of a terminal as a step machine. The current step is kept in column 1 of
' the terminal's row in Lista, and working values sit in other columns. Each call reads the step,
' checks or uses the typed text, updates columns and sends the next prompt through
' EnviaInputTerminal, so the answer is handled on a later call. A checked table number moves the
' row to TRANSFERENCIA. The CODIGO step deletes the open item whose counter is in column 10 and
' steps the counters down.
Imports Microsoft.VisualBasic.Compatibility
Imports ClassesMisterChefNet
Imports Util.Conversoes.Converters

Partial Module FuncoesTerminais

    ''' <summary>
    ''' TextoDigitado is ByRef, so the trimming and replacement below also change the caller's
    ''' variable; terminal picks both the Lista row and the Terminais.ini section.
    ''' </summary>
    Function AnalisaF2(ByRef Lista As ListView, ByRef Hub As Int16, ByRef terminal As Int16, ByRef TextoDigitado As String)

        Dim NovoCodigo As Object

        Dim MensagemAtendente As String
        Dim QtdeCodigo As String
        Dim AtendenteMesa As String
        ' CONTA, and any step not listed, sends nothing and leaves the row as it is.
        Select Case LeLista(Lista, terminal, 1)

            Case "INICIO"
                ' If Transferencia is missing or not "1", INICIO only asks for the table and stays
                ' INICIO. With "1", it goes straight to the checks on the text already typed.
                If Configuracoes.Config.LeDadoArquivoIni("OPERACOES TERMINAL " & terminal & "", "Transferencia", "0", "C:\Ms\Misterchefnet\" & "Terminais" & ".ini") <> "1" Then
                    Call EnviaInputTerminal(0, Lista, 1, 2, Hub, terminal, 1, 1, 1, ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1, 0)
                    Exit Function
                End If
NaoVazio:

                ' A leading vbNullChar counts as nothing typed, so the table prompt is sent again
                ' with no error.
                If Mid(TextoDigitado, 1, 1) = vbNullChar Then
                    Call EnviaInputTerminal(0, Lista, 0, 2, Hub, terminal, 1, 1, 1, ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1, 0)
                    Exit Function
                End If


                ' Val reads only a leading number, so "0", negatives and text without a leading
                ' number all stop here.
                If Val(TextoDigitado) <= 0 Then
                    MensagemErro = "ZERO NAO ACEITO "
                    Call EnviaInputTerminal(1, Lista, 0, 2, Hub, terminal, 1, 2, 1, MensagemErro & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1, 0)
                    Exit Function
                End If


                ' A closed table is refused and the prompt repeats with a notice.
                If ProcuraMesaFechada(TextoDigitado) = True Then
                    Call EnviaInputTerminal(1, Lista, 1, 2, Hub, terminal, 1, 2, 1, "Conta Fechada ! " & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1, 0)
                    Exit Function
                End If

                ' Column 20 keeps the table exactly as typed, before the next line strips null
                ' characters.
                Call EscreveLista(Lista, terminal, 1, "TRANSFERENCIA", 1)
                Call EscreveLista(Lista, terminal, 20, TextoDigitado, 1)
                TextoDigitado = RetiraCHR(Trim(TextoDigitado), vbNullChar, "")
                ' Fills the first line out to CompletaDigitoMesaArz characters before the carriage
                ' return; for example, a 7-character label and table with a width of 20 get 13
                ' spaces.
                Dim TotalConsumo As Object = CompletaDigitoMesaArz - Len(ComCLS.FrmVenda & ":" & TextoDigitado)
                Call EnviaInputTerminal(0, Lista, 1, 2, Hub, terminal, 1, 1, 1, ComCLS.FrmVenda & ":" & TextoDigitado & Space(TotalConsumo) & vbCr & "Para:", 1, 14, "01000", 0, 0, 0, 0)
                Exit Function

            Case "ATENDENTE"
                ' Column 2 holds the table number, which stands in for the typed text for the rest
                ' of this step.
                TextoDigitado = LeLista(Lista, terminal, 2)
                ' With Transferencia set to "1", this step jumps to the table checks in INICIO and
                ' uses the table from column 2 as the typed text. The default here is "0", as in
                ' INICIO.
                If Configuracoes.Config.LeDadoArquivoIni("OPERACOES TERMINAL " & terminal & "", "Transferencia", "0", "c:\ms\misterchefnet\" & "Terminais" & ".ini") = "1" Then GoTo NaoVazio
                Dim Espl As Object = CompletaDigitoMesaArz - Len(ComCLS.FrmVenda & ":" & TextoDigitado)

                ' COLLETER terminals skip the attendant lookup and send "0101" instead of "0100".
                If ConfigModeloTerminal = "COLLETER" Then
                    Call EnviaInputTerminal(0, Lista, 1, 3, Hub, terminal, 1, 1, 1, ComCLS.FrmVenda & ":" & TextoDigitado & Space(Espl) & vbCr & "Atend:", 1, 4, "0101" & Config_Solicita_Conferencia, 0, 0, 1, 1)
                    Exit Function
                End If
                ' "Ult. At:" plus 12 characters of Retorno2 makes at most 20 characters, and Left
                ' keeps 18 of them. If no attendant is found, only the table is shown.
                If ComCLS.LocalizaAtendenteMesa(TextoDigitado) = True Then
                    If ComCLS.Retorno2 <> "" Then AtendenteMesa = "Ult. At:" & (Mid(ComCLS.Retorno2, 1, 12))
                End If
                Call EnviaInputTerminal(0, Lista, 1, 3, Hub, terminal, 1, 1, 1, Formata_Texto_Fixo(ComCLS.FrmVenda & ":" & TextoDigitado, 21, 1) & Space(1) & Left(AtendenteMesa, 18) & vbCr & "Atend:", 1, 4, "0100" & Config_Solicita_Conferencia, 0, 0, 1, 1)
                Exit Function

            Case "CODIGO"
                ' Column 4 holds the item count. At zero or below, nothing is deleted and the
                ' count is shown again.
                NovoCodigo = LeLista(Lista, terminal, 4)
                If CDbl2(NovoCodigo) <= 0 Then
                Else
                    MensagemAtendente = LeLista(Lista, terminal, 2)
                    QtdeCodigo = LeLista(Lista, terminal, 10)
                    Dim MesaNumero As Long
                    Dim ContadorNumero As Long
                    ' Both values must parse as whole numbers before they go into the DELETE text.
                    ' Only a row still open (Encerrado = 0) is removed. A parse or delete failure
                    ' shows "Erro Delete !" and changes no columns.
                    If Not Long.TryParse(MensagemAtendente, MesaNumero) OrElse Not Long.TryParse(QtdeCodigo, ContadorNumero) OrElse ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, "DELETE FROM [Movimentação] WHERE Mesa = " & MesaNumero & " AND [Contador Inteiros] = " & ContadorNumero & " AND Encerrado = 0", False) = False Then
                        Call EnviaInputTerminal(0, Lista, 1, 5, Hub, terminal, 1, 1, 1, "Erro Delete !" & vbCr & "Cod:", 1, 13, "01010", 0, 0, 1, 0)
                        Exit Function
                    End If
                    Call EscreveLista(Lista, terminal, 4, NovoCodigo, 1)
                    ' For example, column 4 "3" and column 10 "7" delete counter 7. Column 10 then
                    ' becomes 6, column 4 becomes 2, and the prompt reads "No. Itens:2".
                    Call EscreveLista(Lista, terminal, 10, CDbl2(QtdeCodigo) - CDbl(1), 1)
                    NovoCodigo = CDbl2(NovoCodigo) - 1
                    Call EscreveLista(Lista, terminal, 4, NovoCodigo, 1)

                    Call EscreveLista(Lista, terminal, 11, "", 1)
                    Call EscreveLista(Lista, terminal, 13, "", 1)

                    ' The row is already deleted and the counters in columns 4 and 10 already
                    ' decremented here.
                    If Configuracoes.Config.Config_Cartao_Happy_Hour = True AndAlso ComCLS.HappyCalculaDesconto(Configuracoes.Config.ConexaoDados, MensagemAtendente, ClasseFuncoesGerais.ConfigLoja) = False Then
                        Call EnviaInputTerminal(0, Lista, 1, 5, Hub, terminal, 1, 1, 1, "Erro Delete !" & vbCr & "Cod:", 1, 13, "01010", 0, 0, 1, 0)
                        Exit Function
                    End If
                End If
                ' The step stays CODIGO, so the next code typed is handled by this branch.
                Dim TotalConsumo As Object = CompletaDigitoMesaArz - Len("No. Itens:" & NovoCodigo)
                Call EnviaInputTerminal(0, Lista, 0, 2, Hub, terminal, 1, 1, 1, "No. Itens:" & NovoCodigo & Space(TotalConsumo) & Chr(13) & "Cod:", 1, 13, "01010", 0, 0, 0, 0)

            Case "QTDE"

                ' Columns 5 to 9 are emptied before the step returns to CODIGO.
                Call EscreveLista(Lista, terminal, 5, "", 1)
                Call EscreveLista(Lista, terminal, 6, "", 1)
                Call EscreveLista(Lista, terminal, 7, "", 1)
                Call EscreveLista(Lista, terminal, 8, "", 1)
                Call EscreveLista(Lista, terminal, 9, "", 1)

                NovoCodigo = LeLista(Lista, terminal, 4)
                Dim TotalConsumo As Object = CompletaDigitoMesaArz - Len("No. Itens:" & NovoCodigo)
                Call EnviaInputTerminal(0, Lista, 0, 2, Hub, terminal, 1, 1, 1, "No. Itens:" & NovoCodigo & Space(TotalConsumo) & Chr(13) & "Cod:", 1, 13, "01010", 0, 0, 0, 0)
                ' The step is written after the prompt is sent, so the answer to "Cod:" reaches
                ' the CODIGO branch.
                Call EscreveLista(Lista, terminal, 1, "CODIGO", 1)

            Case "CONTA"

        End Select

    End Function

End Module
