' Handles the F1 key on a terminal whose step, read from column 1 of its row in the list, is
' "INICIO": it checks the typed account or table number and either re-prompts, often with a
' message, or moves the terminal on. The number passes in order through the state and ECF gate,
' the per-terminal "Fecha Conta" setting, grouped-table lookup, card validation, the edit-status
' check, the closed-account check and ProcuraMesa. Each branch taken from INICIO ends in an
' EnviaInputTerminal call that sets the terminal's next prompt.
Imports System.Windows.Forms
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters
Partial Module FuncoesTerminais
    ''' <summary>
    ''' TextoDigitado is ByRef and may be replaced by a grouped table number, so the caller sees
    ''' that replacement.
    ''' </summary>
    Public Function AnalisaF1(ByRef Lista As ListView, ByRef Hub As Short, ByRef terminal As Short, ByRef TextoDigitado As String)

        Dim Texto As String
        ' Column 1 of the terminal's row holds its current step; any value other than "INICIO"
        ' makes the function do nothing.
        Texto = LeLista(Lista, terminal, 1)

        If Texto = "INICIO" Then

            ' The parentheses group the state and ECF checks, so either one blocks F1 unless the
            ' ECF model is "G-ECF".
            If (Config.ConfigEstado = "SC" Or ComCLS.comTempECF = True) And Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                MensagemErro = "Nao Permitido ! "
                EnviaInputTerminal(1, Lista, 1, 2, Hub, terminal, 1, 2, 1, MensagemErro & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
            Else
                ' Reads the "Fecha Conta" key from the section named after this terminal; the
                ' default "1" allows F1 when the key is absent.
                If Config.LeDadoArquivoIni("OPERACOES TERMINAL " & terminal, "Fecha Conta", "1", "c:\ms\misterchefnet\Terminais.ini") = "1" Then
                    ' A null first character is treated as an empty entry and only repeats the
                    ' number prompt.
                    If Mid(TextoDigitado, 1, 1) = vbNullChar Then 'Apertou F1 sem digitar nada
                        If ComCLS.MENSAGEM_ERRO <> "" Then
                            EnviaInputTerminal(0, Lista, 1, 2, Hub, terminal, 1, 1, 1, ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
                        Else
                            EnviaInputTerminal(0, Lista, 1, 2, Hub, terminal, 1, 1, 1, ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
                        End If
                    Else
                        Dim TextoDigitado2
                        ' Only the first character is tested, so an entry such as "05" gives
                        ' CDbl2("0") = 0 and is rejected like a plain "0".
                        If CDbl2(Mid(TextoDigitado, 1, 1)) = 0 Then 'Se TextoDigitado(Mesa)='0'
                            EnviaInputTerminal(0, Lista, 1, 2, Hub, terminal, 1, 1, 1, ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
                        Else
                            ' A non-empty result replaces the typed number, so every later check
                            ' works on the looked-up number.
                            TextoDigitado2 = ProcuraMesaAgrupada(TextoDigitado)
                            If TextoDigitado2 <> "" Then
                                TextoDigitado = TextoDigitado2
                            End If

                            ' Only sale forms whose name contains "CARTAO" run the card-number
                            ' validation, and its own error message is shown.
                            If InStr(UCase(ComCLS.FrmVenda), "CARTAO") > 0 Then
                                If Not ComCLS.ValidaNumeroMC(TextoDigitado, False, ComCLS.FrmVenda) = True Then
                                    MensagemErro = ComCLS.MENSAGEM_ERRO
                                    EnviaInputTerminal(1, Lista, 1, 2, Hub, terminal, 1, 2, 1, MensagemErro & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
                                    Exit Function
                                End If
                            End If

                            ' EntraStatusTerminal returning False means the account is being
                            ' edited elsewhere, so it is refused.
                            If Not ComCLS.EntraStatusTerminal(Config.ConexaoDados, TextoDigitado, terminal) Then 'Verifica se Conta esta Em Edicao pode consultar
                                MensagemErro = "EM DIGITACAO  ! "
                                EnviaInputTerminal(1, Lista, 1, 2, Hub, terminal, 1, 2, 1, MensagemErro & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
                                Exit Function
                            End If

                            If ComCLS.ValidaNumeroFechado(Config.ConexaoDados, TextoDigitado) = True Then
                                EnviaInputTerminal(1, Lista, 1, 2, Hub, terminal, 1, 2, 1, "Conta Fechada ! " & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
                            Else
                                If Not ProcuraMesa(TextoDigitado, True) Then
                                    EnviaInputTerminal(1, Lista, 1, 2, Hub, terminal, 1, 2, 1, "Sem Movimento ! " & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
                                Else
                                    ' Stores the number in column 2, sets the step to "CONTA" and
                                    ' clears column 11, so the next handler finds this account.
                                    EscreveLista(Lista, terminal, 2, TextoDigitado, 1)
                                    EscreveLista(Lista, terminal, 1, "CONTA", 1)
                                    EscreveLista(Lista, terminal, 11, "", 1)

                                    If InStr(ComCLS.FrmVenda, "MESA") > 0 Then
                                        ' Table forms stop here and ask for the number of people,
                                        ' with at most two digits.
                                        EnviaInputTerminal(0, Lista, 0, 2, Hub, terminal, 0, 2, 1, "No. Pessoas:", 1, 2, "01000", 0, 0, 0)
                                    Else
                                        ' Other forms request the bill at once; CancelaTudo resets
                                        ' the terminal whether or not this succeeds, and only the
                                        ' message shown differs.
                                        If Not ContaSolicita(CDbl2(TextoDigitado), 1, Trim(terminal), "") Then
                                            CancelaTudo(Lista, terminal)
                                            EnviaInputTerminal(1, Lista, 0, 2, Hub, terminal, 1, 2, 1, ComCLS.MENSAGEM_ERRO & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
                                        Else
                                            CancelaTudo(Lista, terminal)
                                            EnviaInputTerminal(1, Lista, 0, 2, Hub, terminal, 1, 2, 1, "Conta OK !!     " & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 0)
                                        End If
                                    End If
                                End If
                            End If

                        End If
                    End If
                Else
                    ' With "Fecha Conta" disabled, F1 only repeats the number prompt.
                    EnviaInputTerminal(0, Lista, 1, 2, Hub, terminal, 1, 1, 1, ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
                End If
            End If
        End If
    End Function
End Module
