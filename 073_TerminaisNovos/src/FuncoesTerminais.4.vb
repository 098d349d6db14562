' Handles the F3 key for a service terminal as one step of a per-terminal state machine. Column 1
' of the terminal's row in Lista holds the current state, and other columns carry data between key
' presses: the table number in column 2, the product name in column 6, the browse position in
' column 10 and a mode flag in column 16. F3 checks a table and starts browsing its items in that
' terminal's ListProdutos view, steps through those items, asks for a bill check, switches between
' the quantity and observation prompts, or records a delivery driver's return. Most branches end
' by sending a message and the next prompt to the device through EnviaInputTerminal.
Imports ClassesMisterChefNet.Configuracoes
Imports System.Windows.Forms
Imports Util.Conversoes
Partial Module FuncoesTerminais

#Region "Atendente"
    ''' <summary>
    ''' Lista is the shared per-terminal state table read and written with LeLista and EscreveLista,
    ''' Hub and terminal address the device, and TextoDigitado is what the operator typed before
    ''' pressing F3. The function never assigns a return value.
    ''' </summary>
    Function AnalisaF3(ByRef Lista As ListView, ByRef Hub As Short, ByRef terminal As Short, ByRef TextoDigitado As String, ByRef Soma As Boolean)
        Dim Espaco As Object, pos As Short, item As Object, Serie As String, Cont As Object, Qtde As Object
        Dim AuxTexto As String, AEntregar As String, Read As String, PosMesa As Short, Enviado As String
        Dim Mesa As String, Entrar As String, [Char] As String, PosDescricao As Short, Digito As String
        Dim PosQtde As Short, PosMesa43 As Short, Descricao As String, Ultimo As Short, Porc As Short
        Dim PosFinal As Short, SomaSub As Short, tecla As Short, Quant As Short, Posicao As Short
        Dim ModeloT As Object, ModeloTer As String, Guarda As String, Guarda1 As String, ValTanque As String
        Dim GuardaValor As String, Guarda2 As String, Entrada As String
        ' Only the first Case that matches the state runs, so each state needs exactly one
        ' handling branch here.
        Select Case LeLista(Lista, terminal, 1)
            Case "INICIO"
                Guarda1 = LeLista(Lista, terminal, 16)
                ' Column 16 set to delivery mode sends control straight to the order-return logic
                ' and skips every table check, with TextoDigitado read as an order number.
                If Guarda1 = "SAIDA ENTREGADORES" Then GoTo Entregas
                ' A leading null character means no input, so the table prompt is sent again with
                ' no error message.
                If Mid(TextoDigitado, 1, 1) = vbNullChar Then
                    EnviaInputTerminal(0, Lista, 0, 2, Hub, terminal, 1, 1, 1, ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
                    Exit Function
                End If
                ' Val also returns 0 for text that is not numeric, so "abc", "0" and negative
                ' numbers all get the same rejection.
                If Val(TextoDigitado) <= 0 Then
                    MensagemErro = "ZERO NAO ACEITO "
                    EnviaInputTerminal(1, Lista, 0, 2, Hub, terminal, 1, 2, 1, MensagemErro & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
                    Exit Function
                End If
                ' se tiver com a conta fechada
                If ProcuraMesaFechada(TextoDigitado) = True Then
                    LimpaTudo(Lista, terminal)
                    EnviaInputTerminal(1, Lista, 0, 2, Hub, terminal, 1, 2, 1, "Conta Fechada ! " & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
                    Exit Function
                End If
                ' The closed-table check runs first, so a closed table reports "Conta Fechada" and
                ' never "Sem movimento".
                If ProcuraMesa(TextoDigitado, True) = False Then
                    LimpaTudo(Lista, terminal)
                    EnviaInputTerminal(1, Lista, 0, 2, Hub, terminal, 1, 2, 1, "Sem movimento ! " & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 1)
                    Exit Function
                End If
                ' The state changes before the first item is shown, so the next F3 goes to the
                ' CONFERÊNCIA branch, which advances through the list.
                EscreveLista(Lista, terminal, 1, "CONFERÊNCIA", 1)
                Guarda2 = LeLista(Lista, terminal, 10)
                If Guarda2 = "" Then Guarda2 = "0"
                ' Column 10 holds the index of the last item shown. An empty value counts as 0,
                ' and 0 also means that the first row was shown.
                Pos = CInt(Val(Guarda2))
                ' Whenever the stored position is 0 the product list is reloaded, and Pos becomes
                ' -1 so that Pos + 1 below points at row 0.
                If Pos = 0 Then Call CarregaListaProdutos(terminal, TextoDigitado) : Pos = -1
                If FrmPrincipal.DefInstance.ListProdutos(terminal).Items.Count > 0 Then
                    ' The first row is shown directly only when its item number is 1. Otherwise
                    ' the position after the stored one is shown, starting at the first row after a
                    ' fresh load.
                    If FrmPrincipal.DefInstance.ListProdutos(terminal).Items.Item(0).SubItems.Item(3).Text = 1 Then
                        FrmPrincipal.DefInstance.ListProdutos(terminal).Items.Item(0).EnsureVisible()
                        FrmPrincipal.DefInstance.ListProdutos(terminal).Items.Item(0).Selected = True
                        item = FrmPrincipal.DefInstance.ListProdutos(terminal).Items.Item(0)
                        EscreveLista(Lista, terminal, 10, 0, 1)
                        ' The name is cut to 16 characters and padded so that the vbCr starts the
                        ' item and quantity on the display's second line.
                        Espaco = CompletaDigitoMesaArz - Len(Mid(item.SubItems(1).Text, 1, 16))
                        ModeloTer = UCase(ConfigModeloTerminal)
                        Select Case ModeloTer
                            Case "COLLETER"
                                Guarda = Mid(item.SubItems(1).Text, 1, 16) & Space(espaco) & vbCr & "It:"
                                guarda = guarda & item.SubItems(3).Text & "  Qt:"
                                Guarda = Guarda & ExibeQuantidade(item.SubItems(2).Text)
                                AEntregar = Guarda
                            Case "GRADUAL", "GRADUAL TCP/IP"
                                ' GRADUAL models pad the second line to 20 characters before the
                                ' extra fields. For example, if "It:3  Qt:2" is 10 characters
                                ' long, 10 spaces and one more are added before the first five
                                ' characters of SubItems(4).
                                Espaco = 20 - Len("It:" & item.SubItems(3).Text & "  Qt:" & ExibeQuantidade(item.SubItems(2).Text))
                                Guarda = Mid(item.SubItems(1).Text, 1, 16) & vbCr & "It:"
                                Guarda = Guarda & item.SubItems(3).Text & "  Qt:"
                                Guarda = Guarda & ExibeQuantidade(item.SubItems(2).Text)
                                Guarda = Guarda & Space(espaco) & " " & Left(item.SubItems(4).Text, 5) & " At:"
                                Guarda = Guarda & item.SubItems(5).Text
                                AEntregar = Guarda
                            Case Else
                                Guarda = Mid(item.SubItems(1).Text, 1, 16) & Space(espaco) & vbCr & "It:"
                                Guarda = Guarda & item.SubItems(3).Text & "  Qt:"
                                Guarda = Guarda & ExibeQuantidade(item.SubItems(2).Text)
                                AEntregar = Guarda
                        End Select
                        EnviaInputTerminal(0, Lista, 0, 2, Hub, terminal, 1, 1, 1, AEntregar, 1, 0, "01011", 0, 0, 0)
                        Exit Function
                    Else
                        ' The table number is saved in column 2 only on this path. The ATENDENTE
                        ' and CONFERÊNCIA branches read it back from there.
                        EscreveLista(Lista, terminal, 2, TextoDigitado, 1)
                        ' Stores the index about to be shown, so a later CONFERÊNCIA press
                        ' continues from the next row.
                        EscreveLista(Lista, terminal, 10, Pos + 1, 1)
                        FrmPrincipal.DefInstance.ListProdutos(terminal).Items.Item(Pos + 1).EnsureVisible()
                        FrmPrincipal.DefInstance.ListProdutos(terminal).Items.Item(Pos + 1).Selected = True
                        item = FrmPrincipal.DefInstance.ListProdutos(terminal).Items.Item(Pos + 1)
                        ' On this path the name padding uses a fixed width of 15 and not
                        ' CompletaDigitoMesaArz.
                        Espaco = 15 - Len(Mid(item.SubItems(1).Text, 1, 15))
                        ModeloTer = UCase(ConfigModeloTerminal)
                        Select Case ModeloTer
                            Case "COLLETER"
                                Guarda = Mid(item.SubItems(1).Text, 1, 16) & Space(espaco) & vbCr & "It:"
                                Guarda = Guarda & item.SubItems(3).Text & "  Qt:"
                                Guarda = Guarda & ExibeQuantidade(item.SubItems(2).Text)
                                AEntregar = Guarda
                            Case "GRADUAL", "GRADUAL TCP/IP"
                                Espaco = 20 - Len("It:" & item.SubItems(3).Text & "  Qt:" & ExibeQuantidade(item.SubItems(2).Text))
                                Guarda = Mid(item.SubItems(1).Text, 1, 16) & vbCr & "It:"
                                Guarda = Guarda & item.SubItems(3).Text & "  Qt:"
                                Guarda = Guarda & ExibeQuantidade(item.SubItems(2).Text)
                                Guarda = Guarda & Space(espaco) & " "
                                Guarda = Guarda & Left(item.SubItems(4).Text, 5) & " At:"
                                Guarda = Guarda & item.SubItems(5).Text
                                AEntregar = Guarda
                            Case Else
                                Guarda = Mid(item.SubItems(1).Text, 1, 16) & Space(espaco) & vbCr & "It:"
                                Guarda = Guarda & item.SubItems(3).Text & "  Qt:"
                                Guarda = Guarda & ExibeQuantidade(item.SubItems(2).Text)
                                AEntregar = Guarda
                        End Select
                        EnviaInputTerminal(0, Lista, 0, 2, Hub, terminal, 1, 1, 1, AEntregar, 1, 0, "01011", 0, 0, 0)
                        Exit Function
                    End If
                End If
                ' Reached only when the loaded product list has no rows.
                EnviaInputTerminal(0, Lista, 0, 2, Hub, terminal, 0, 2, 1, "Sem movimento", 1, 0, "01011", 0, 0, 1)
            Case "ATENDENTE"
                Enviado = LeLista(Lista, terminal, 2)
                ' The INI value defaults to "1" when absent. Any other value leaves the bill check
                ' off, and the terminal is shown the table with the attendant prompt again.
                If Config.LeDadoArquivoIni("OPERACOES TERMINAL " & CStr(terminal), "Imprime Conferencia", "1", "C:\Ms\Misterchefnet\Terminais.ini") <> "1" Then
                    Espaco = CompletaDigitoMesaArz - Len(ComCLS.FrmVenda & ":" & Enviado)
                    EnviaInputTerminal(0, Lista, 0, 2, Hub, terminal, 1, 1, 1, ComCLS.FrmVenda & ":" & Enviado & Space(espaco) & vbCr & "Atend:", 1, 4, "0100" & Config_Solicita_Conferencia, 0, 0, 0, 1)
                    Exit Function
                End If
                ' The bill check is refused when the configured state is "SC" or when comTempECF
                ' is set.
                If Config.ConfigEstado = "SC" Or ComCLS.comTempECF = True Then
                    EnviaInputTerminal(1, Lista, 1, 2, Hub, terminal, 1, 1, 1, "Nao Permitido ! " & vbCr & "Atend:", 1, 4, "0100" & Config_Solicita_Conferencia, 0, 0, 0)
                    Exit Function
                End If
                ' Column 2 may hold padded text, so the table number is trimmed before each
                ' lookup.
                If ProcuraMesaFechada(Trim(Enviado)) = True Then
                    EnviaInputTerminal(1, Lista, 0, 2, Hub, terminal, 1, 1, 1, "Conta Fechada ! " & vbCr & "Atend:", 1, 4, "0100" & Config_Solicita_Conferencia, 0, 0, 0)
                    Exit Function
                End If
                If ProcuraMesa(Trim(Enviado), True) = False Then
                    EnviaInputTerminal(1, Lista, 0, 2, Hub, terminal, 1, 1, 1, "Sem movimento ! " & vbCr & "Atend:", 1, 4, "0100" & Config_Solicita_Conferencia, 0, 0, 0)
                    Exit Function
                Else
                    Enviado = Trim(Enviado)
                    ' The terminal number goes to Solicita_Conferencia as trimmed text together
                    ' with the table and FrmVenda.
                    Guarda = Trim(CStr(terminal))
                    If Solicita_Conferencia(Enviado, Guarda, ComCLS.FrmVenda) = False Then
                        ' Success and failure both clear the terminal's state with CancelaTudo and
                        ' return it to the table-number prompt, and only the message differs.
                        CancelaTudo(Lista, terminal)
                        EnviaInputTerminal(1, Lista, 0, 2, Hub, terminal, 1, 2, 1, "ERRO CONFERENCIA" & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 0)
                        Exit Function
                    Else
                        CancelaTudo(Lista, terminal)
                        EnviaInputTerminal(1, Lista, 0, 2, Hub, terminal, 1, 2, 1, "CONFERENCIA OK! " & vbCr & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1", 0, 0, 0)
                    End If
                End If
            Case "CONFERÊNCIA"
                Enviado = LeLista(Lista, terminal, 2)
                Guarda2 = LeLista(Lista, terminal, 10)
                If Guarda2 = "" Then Guarda2 = "0"
                Pos = CInt(Val(Guarda2))
                If FrmPrincipal.DefInstance.ListProdutos(terminal).Items.Count > 0 Then
                    ' Moves to the next row and wraps to the first. With 5 rows and Pos 4, Pos
                    ' becomes 5, which equals Count, so it is reset to 0.
                    Pos = Pos + 1
                    If Pos >= FrmPrincipal.DefInstance.ListProdutos(terminal).Items.Count Then Pos = 0
                    ' The new position is saved before the item is shown, so consecutive F3
                    ' presses cycle through all rows.
                    EscreveLista(Lista, terminal, 10, Trim(CStr(Pos)), 1)
                    FrmPrincipal.DefInstance.ListProdutos(terminal).Items.Item(Pos).EnsureVisible()
                    FrmPrincipal.DefInstance.ListProdutos(terminal).Items.Item(Pos).Selected = True
                    item = FrmPrincipal.DefInstance.ListProdutos(terminal).Items.Item(Pos)
                    Espaco = CompletaDigitoMesaArz - Len(Mid(item.SubItems(1).Text, 1, 16))
                    ModeloTer = UCase(ConfigModeloTerminal)
                    Select Case ModeloTer
                        Case "COLLETER"
                            Guarda = Mid(item.SubItems(1).Text, 1, 16) & Space(espaco) & vbCr & "It:"
                            Guarda = Guarda & item.SubItems(3).Text & "  Qt:"
                            Guarda = Guarda & ExibeQuantidade(item.SubItems(2).Text)
                            AEntregar = Guarda
                        Case "GRADUAL", "GRADUAL TCP/IP"
                            Espaco = 20 - Len("It:" & item.SubItems(3).Text & "  Qt:" & ExibeQuantidade(item.SubItems(2).Text))
                            Guarda = Mid(item.SubItems(1).Text, 1, 16) & vbCr & "It:"
                            Guarda = Guarda & item.SubItems(3).Text & "  Qt:"
                            Guarda = Guarda & ExibeQuantidade(item.SubItems(2).Text)
                            Guarda = Guarda & Space(espaco) & " "
                            Guarda = Guarda & Left(item.SubItems(4).Text, 5) & " At:"
                            Guarda = Guarda & item.SubItems(5).Text
                            AEntregar = Guarda
                        Case Else
                            Guarda = Mid(item.SubItems(1).Text, 1, 16) & Space(espaco) & vbCr & "It:"
                            Guarda = Guarda & item.SubItems(3).Text & "  Qt:"
                            Guarda = Guarda & ExibeQuantidade(item.SubItems(2).Text)
                            AEntregar = Guarda
                    End Select
                    EnviaInputTerminal(0, Lista, 0, 2, Hub, terminal, 1, 1, 1, AEntregar, 1, 0, "01011", 0, 0, 0)
                    Exit Function
                Else
                    ' An empty list here reports "Sem movimento" and leaves the state as it is.
                    EnviaInputTerminal(0, Lista, 0, 2, Hub, terminal, 0, 2, 1, "Sem movimento", 1, 0, "01011", 0, 0, 0)
                End If
            Case "ATENDENTE"
            ' In the CODIGO state F3 does nothing and sends no reply to the terminal.
            Case "CODIGO"
            Case "QTDE"
                ' F3 in QTDE switches to the observation prompt, and F3 in OBSERVACAO switches
                ' back. Each switch clears the working columns of the prompt being left.
                EscreveLista(Lista, terminal, 1, "OBSERVACAO", 1)
                EscreveLista(Lista, terminal, 9, "", 1)
                EscreveLista(Lista, terminal, 17, "", 1)
                NomeProduto = LeLista(Lista, terminal, 6)
                Espaco = CompletaDigitoMesaArz - Len(Mid(NomeProduto, 1, 16))
                ' The product name saved in column 6 heads the display, padded so that the "OBS:"
                ' prompt appears on the second line.
                EnviaInputTerminal(0, Lista, 0, 9, Hub, terminal, 1, 1, 1, Mid(NomeProduto, 1, 16) & Space(espaco) & vbCr & "OBS:", 1, 4, "01001", 0, 0, 1)
            Case "OBSERVACAO"
                ' Only column 17 is cleared when going back to quantity. Column 9, which QTDE
                ' clears, is left as it is.
                EscreveLista(Lista, terminal, 1, "QTDE", 1)
                EscreveLista(Lista, terminal, 17, "", 1)
                NomeProduto = LeLista(Lista, terminal, 6)
                Espaco = CompletaDigitoMesaArz - Len(Mid(NomeProduto, 1, 16))
                EnviaInputTerminal(0, Lista, 0, 9, Hub, terminal, 1, 1, 1, Mid(NomeProduto, 1, 16) & Space(espaco) & vbCr & "QTDE:", 1, 5, "01011", 0, 0, 0)
            Case "SAIDA ENTREGADORES"
Entregas:
                Entrada = ""
                ' Builds a stored-procedure call whose arguments are the fixed values -8888 and 0,
                ' the store from ConfigLoja, and the typed order number, each passed through
                ' crtNumero.
                Entrada = Entrada & "Execute Seleciona_Pedido_Entrega "
                Entrada = Entrada & Converters.crtNumero(CStr(-8888))
                Entrada = Entrada & "," & Converters.crtNumero(CStr(0))
                Entrada = Entrada & "," & Converters.crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
                Entrada = Entrada & "," & Converters.crtNumero(TextoDigitado)
                ' Later checks use ComCLS.Retorno1, ComCLS.Retorno5 and ComCLS.Retorno6, which line up with the first,
                ' fifth and sixth fields requested here: coupon number, departure time and return
                ' time. A False result and an empty coupon both mean the order was not found.
                If ComCLS.ProcuraCampoBD15("Nº Cupom Entrega", "Forma Pagamento", "Data Entrega", "Nome Funcionário", "Horário Saída", "Hora Retorno", "", "", "", "", "", "", "", "", "", Config.ConexaoDados, Entrada, False) = False Then
                    MensagemErro = "NAO ENCONTRADO  "
                    EnviaInputTerminal(1, Lista, 1, 2, Hub, terminal, 1, 2, 1, MensagemErro & vbCr & "Pedido:", 1, 14, "01001", 0, 0, 1)
                    Exit Function
                End If
                ' A successful query with an empty coupon field still counts as not found.
                If ComCLS.Retorno1 = "" Then
                    MensagemErro = "NAO ENCONTRADO  "
                    EnviaInputTerminal(1, Lista, 1, 2, Hub, terminal, 1, 2, 1, MensagemErro & vbCr & "Pedido:", 1, 14, "01001", 0, 0, 1)
                    Exit Function
                End If
                ' No departure time means the order never left with a driver, so a return cannot
                ' be recorded.
                If ComCLS.Retorno5 = "" Then
                    MensagemErro = "NAO EXPEDIDO !  "
                    EnviaInputTerminal(1, Lista, 1, 2, Hub, terminal, 1, 2, 1, MensagemErro & vbCr & "Pedido:", 1, 14, "01001", 0, 0, 1)
                    Exit Function
                End If
                ' A return time that is already filled in blocks a second return for the same
                ' order.
                If ComCLS.Retorno6 <> "" Then
                    MensagemErro = "JA RETORNADO !  "
                    EnviaInputTerminal(1, Lista, 1, 2, Hub, terminal, 1, 2, 1, MensagemErro & vbCr & "Pedido:", 1, 14, "01001", 0, 0, 1)
                    Exit Function
                End If
                Enviado = TextoDigitado
                ' The return is recorded only after all three checks pass.
                If ComCLS.EntradaEntregador(Enviado) = False Then
                    MensagemErro = "ERRO NA ENTRADA "
                    EnviaInputTerminal(1, Lista, 0, 2, Hub, terminal, 1, 2, 1, MensagemErro & vbCr & "Pedido:", 1, 14, "01001", 0, 0, 1)
                    ' Column 3 is cleared on both outcomes, so the next entry starts with no
                    ' leftover value.
                    EscreveLista(Lista, terminal, 3, "", 1)
                    Exit Function
                Else
                    ' On success the whole terminal row is cleared with LimpaTudo before the
                    ' confirmation and the next "Pedido:" prompt are sent.
                    LimpaTudo(Lista, terminal)
                    Espaco = CompletaDigitoMesaArz - Len("Pedido:")
                    MensagemErro = "ENTRADA OK!     "
                    EnviaInputTerminal(1, Lista, 0, 2, Hub, terminal, 1, 2, 1, MensagemErro & vbCr & "Pedido:", 1, 14, "01001", 0, 0, 1)
                    EscreveLista(Lista, terminal, 3, "", 1)
                    Exit Function
                End If
            ' In the CONTA state F3 does nothing and sends no reply.
            Case "CONTA"
        End Select
    End Function

#End Region
End Module
