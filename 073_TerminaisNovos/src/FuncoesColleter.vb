''' <summary>
''' Drives terminals attached to a hub through the native Tedhubvb.dll, covering startup, prompts,
''' beeps, shutdown and polling for input. IniciarTerminalColleter must run first: it configures the
''' port and channel count, then resets and prompts every terminal. LeituraTerminaisColleter then
''' handles one read per call. It registers booting terminals up to a licence limit and routes keys
''' by the terminal's state. Per-terminal state is kept in the Lista ListView: column 1 holds the
''' state (for example "INICIO") and column 16 the model read from Terminais.ini.
''' EncerraTerminalColleter sends a final message to each listed terminal before closing the port.
''' </summary>
Module FuncoesColleter

    Public Declare Function envtmsg Lib "Tedhubvb.dll" (ByVal mConj As Short, ByVal mcan As Short, ByVal mstr As String) As Short
    Public Declare Function envtimp Lib "Tedhubvb.dll" (ByVal mConj As Short, ByVal mcan As Short, ByVal mstr As String) As Short
    Public Declare Function envbeep Lib "Tedhubvb.dll" (ByVal mConj As Short, ByVal mcan As Short, ByVal n As Short) As Short
    Public Declare Function envcldisp Lib "Tedhubvb.dll" (ByVal mConj As Short, ByVal mcan As Short) As Short
    Public Declare Function envcmbeep Lib "Tedhubvb.dll" (ByVal mConj As Short, ByVal mcan As Short) As Short
    Public Declare Function envasenha Lib "Tedhubvb.dll" (ByVal mConj As Short, ByVal mcan As Short) As Short
    Public Declare Function envdsenha Lib "Tedhubvb.dll" (ByVal mConj As Short, ByVal mcan As Short) As Short
    Public Declare Function envlmtec Lib "Tedhubvb.dll" (ByVal mConj As Short, ByVal mcan As Short, ByVal n As Short) As Short
    Public Declare Function getcnt Lib "Tedhubvb.dll" (ByRef mstr As String, ByRef mcan As Short, ByVal conj As Short) As Short
    Public Declare Function setncan Lib "Tedhubvb.dll" (ByVal n As Short) As Short
    Public Declare Function treset Lib "Tedhubvb.dll" (ByVal n As Short) As Short
    Public Declare Function setncan2 Lib "Tedhubvb.dll" (ByVal n As Short) As Short
    Public Declare Function closecom Lib "Tedhubvb.dll" (ByVal m As Short) As Short
    Public Declare Function initcom Lib "Tedhubvb.dll" (ByVal m As Short, ByVal n As Short) As Short
    Public Declare Function leentrada Lib "Tedhubvb.dll" (ByVal mConj As Short, ByVal mcan As Short) As Short
    Public Declare Function getserial Lib "Tedhubvb.dll" (ByVal mConj As Short, ByVal mcan As Short) As Short
    Public Declare Function envldig Lib "Tedhubvb.dll" (ByVal mConj As Short, ByVal mcan As Short) As Short
    Public Declare Function envddig Lib "Tedhubvb.dll" (ByVal mConj As Short, ByVal mcan As Short) As Short
    Public Declare Function envsdig Lib "Tedhubvb.dll" (ByVal mConj As Short, ByVal mcan As Short) As Short
    ''' <summary>
    ''' tleitura takes mcan and funcao ByRef, so after the call they identify which terminal
    ''' produced the read and which function code came with it.
    ''' </summary>
    Public Declare Function tleitura Lib "Tedhubvb.dll" (ByVal conj As Short, ByRef mcan As Short, ByRef funcao As Short, ByVal mstr As String) As Short
    Public Declare Function tenvioinput Lib "Tedhubvb.dll" (ByVal Nhub As Short, ByVal Nterminal As Short, ByVal limpatela As Short, ByVal linha As Short, ByVal coluna As Short, ByVal Texto As String, ByVal tipoinput As Short, ByVal tamanhoinput As Short, ByVal funcoesteclado As String, ByVal funcaoserial As Short, ByVal chave As Short, ByVal tipotorreserial As Short) As Short
    Public Declare Function configporta Lib "Tedhubvb.dll" (ByVal n As Short) As Short

    ''' <summary>
    ''' Every tenvioinput call in this module passes this constant as its chave argument.
    ''' </summary>
    Public Const ChaveSelleRioColleter As Short = 18301

    Public funcaotc(5) As String

    Public apagadisplay As Short
    ''' <summary>
    ''' Inside EnviaInputColleter, parameters with the same names as tipoinput, tamanhoinput,
    ''' funcoesteclado and funcaoserial hide these module fields.
    ''' </summary>
    Public tipoinput As Short
    Public tamanhoinput As Short
    Public funcoesteclado As String
    Public funcaoserial As Short
    Public copiatorreserial As Short

    ''' <summary>
    ''' Returns False at the first terminal whose two PDV calls fail, and terminals after it are not
    ''' reset. Canais is ByRef and can be rewritten here. The loop is inclusive, so Canais = 3
    ''' resets and prompts terminals 0, 1, 2 and 3.
    ''' </summary>
    Function IniciarTerminalColleter(ByRef Porta As Short, ByRef Canais As Short,
                                ByRef Lista As Object, ByRef Hubs As Short) As Boolean
        Dim i As Object
        Dim a As Object
        Dim z As Object

        z = configporta(Porta)
        ' With Canais = 0, setncan(0) runs, and the loop below runs once for terminal 0 with
        ' treset called twice.
        If Canais = 0 Then
            a = setncan(Canais)
            Canais = 0
        End If

        If Canais > 0 And Canais <= 8 Then
            a = setncan(Canais)
        End If

        ' The range checks overlap: Canais = 8 calls setncan twice, values above 8 call it once,
        ' and negative values skip setncan. For a negative count, For 0 To -1 runs no iterations
        ' and the function returns True.
        If Canais >= 8 Then
            a = setncan(Canais)
        End If

        For i = 0 To Canais
            a = treset(i)
            If Canais = 0 Then
                a = treset(i)

            End If

            ' Both pending-data calls must succeed for terminal index i before its prompt is
            ' drawn.
            If ComCLS.StatusNumeroDelete(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, "0", i, ComCLS.FrmVenda, False, False) = False Then
                Return False
            End If
            If ClassesSelleRioNet.Pdv.Pdv.ProdutoCanceloF8("0", i, ComCLS) = False Then
                Return False
            End If
            ' Startup uses hub 1 and icon 2. Terminals re-initialised from
            ' LeituraTerminaisColleter use hub Conj (0) and icon 1.
            IniciaTerminalColleter(Lista, i, 1, 2)
        Next i
        Return True
    End Function

    ''' <summary>
    ''' The text of each Lista item is used as the terminal number. Messages are sent on hub 0
    ''' before setncan(0) and closecom, because the port must still be open while they go out.
    ''' </summary>
    Function EncerraTerminalColleter(ByRef Porta As Object, ByRef Lista As Object) As Boolean
        Dim i As Object
        Dim a As Object

        Dim Texto As Object
        ' Trim removes only outer spaces, so the eight inner spaces keep "Desligado" starting at
        ' character 17 of the text sent.
        Texto = "Servidor        Desligado"

        For i = 0 To Lista.Items.Count - 1
            ' The trailing False binds to the Optional Senha As Integer parameter as 0. That
            ' selects the envdsenha branch, with one beep after the text.
            EnviaInputColleter(0, Lista.Items(i).Text, 1, 1, 1, Trim(Texto), 1, 0, "00000", 0, 0, 1, False)
        Next i

        a = setncan(0)
        a = closecom(Porta)

    End Function

    ''' <summary>
    ''' Resets the terminal's list row to state "INICIO" and its model, disables the password mode,
    ''' and sends the opening prompt for that model. CancelaTudo runs last, after the prompt is
    ''' sent.
    ''' </summary>
    Public Function IniciaTerminalColleter(ByRef Lista As Object, ByRef terminal As Short, ByRef Hub As Short,
                                           ByRef Icone As Short)

        Dim Modelo As String
        Dim j As Short

        EscreveLista(Lista, terminal, 1, "INICIO", Icone)

        ' The model is read from section "OPERACOES TERMINAL n" and upper-cased. The default
        ' "VENDA" does not equal "VENDAS", so it falls to Case Else, which sends the same sales
        ' prompt.
        Modelo = UCase(ClassesSelleRioNet.Configuracoes.Config.LeDadoArquivoIni("OPERACOES TERMINAL " & terminal, "Modelo", "VENDA", "c:\ms\sellerionet\Terminais.ini"))
        EscreveLista(Lista, terminal, 16, Modelo, Icone)
        ' 16 - 10 is 6, so columns 2 to 6 are blanked. j is later reused to hold the tenvioinput
        ' result.
        For j = 2 To 16 - 10
            EscreveLista(Lista, terminal, j, "", Icone)
        Next

        ' The password mode is turned off and followed by a short Sleep(50) pause before the input
        ' command is sent.
        envdsenha(Hub, terminal)
        Sleep(50)
        Select Case Modelo
            Case "VENDAS"
                ' The keyboard-function string is built from two config values. For example,
                ' Config_Fechamento = 1 and Config_Transferencia = 0 give "01101".
                j = tenvioinput(Hub, terminal, 1, 1, 1, CStr(ComCLS.FrmVenda) & ":", 1, DigitoMaximoMesaArz,
                                            "01" & CStr(Config_Fechamento) & CStr(Config_Transferencia) & "1", 0, ChaveSelleRioColleter, 0)
            Case "SAIDA PORTARIA"
                j = tenvioinput(Hub, terminal, 1, 1, 1, CStr(ComCLS.FrmVenda) & ":", 1, DigitoMaximoMesaArz, "01000", 0, ChaveSelleRioColleter, 0)
            Case "SAIDA ENTREGADORES"
                ' Delivery and price-check prompts use fixed input lengths of 14 and 13. The sales
                ' prompts use DigitoMaximoMesaArz instead.
                j = tenvioinput(Hub, terminal, 1, 1, 1, "Pedido:", 1, 14, "01001", 0, ChaveSelleRioColleter, 0)
            Case "CONSULTA DE PRECOS"
                j = tenvioinput(Hub, terminal, 1, 1, 1, "Passe o produto:", 1, 13, "01000", 0, ChaveSelleRioColleter, 0)
            Case Else
                j = tenvioinput(Hub, terminal, 1, 1, 1, CStr(ComCLS.FrmVenda) & ":", 1, DigitoMaximoMesaArz,
                                            "01" & CStr(Config_Fechamento) & CStr(Config_Transferencia) & "1", 0, ChaveSelleRioColleter, 0)

        End Select

        CancelaTudo(Lista, terminal)

    End Function

    ''' <summary>
    ''' Thin wrapper around envbeep that discards the DLL's return value.
    ''' </summary>
    Public Function EnviaBeepColleter(ByRef Hub As Short, ByRef terminal As Short, ByRef Bips As Short)
        Dim i As Object
        i = envbeep(Hub, terminal, Bips)
    End Function


    ''' <summary>
    ''' The password mode is set first, then text is sent, then an optional beep. Senha = 1 enables
    ''' the mode with envasenha, and any other value disables it with envdsenha.
    ''' </summary>
    Function EnviaInputColleter(ByRef Hub As Short, ByRef terminal As Short, ByRef Limpa As Short,
                                ByRef linha As Short, ByRef coluna As Short, ByRef Texto As String,
                                ByRef tipoinput As Short, ByRef tamanhoinput As Short,
                                ByRef funcoesteclado As String, ByRef funcaoserial As Short,
                                ByRef TorreSerial As Short, ByRef Bips As Short, Optional Senha As Integer = 0)

        Dim i As Object
        ' Texto is ByRef, so a variable passed by the caller also loses its carriage returns.
        Texto = Replace(Texto, vbCr, "")


        If Senha = 1 Then

            i = envasenha(Hub, terminal)
            Sleep(50)
        Else
            i = envdsenha(Hub, terminal)
            Sleep(50)
        End If


        i = tenvioinput(Hub, terminal, Limpa, linha, coluna, Texto, tipoinput, tamanhoinput, funcoesteclado, funcaoserial, ChaveSelleRioColleter, TorreSerial)
        If Bips > 0 Then
            EnviaBeepColleter(Hub, terminal, Bips)

        End If

    End Function

    ''' <summary>
    ''' Handles at most one read per call, always polling hub 0 (Conj). Lista2 holds the registered
    ''' terminal numbers as text, and Lista holds each terminal's state.
    ''' </summary>
    Public Function LeituraTerminaisColleter(ByRef Lista As ListView, ByRef Lista2 As ListView)
        Dim Retorno As Short
        Dim Conj As Short = 0
        Dim mstr As String
        Dim funcao As Short
        Dim mcan As Short
        Dim i As Object

        ' mstr is pre-filled with 255 spaces so that tleitura receives a 255-character string.
        mstr = Space(255)
        mcan = 1
        funcao = 0


        ' When ConfigTempoLimpa is positive, LimpaTerminalConsulta runs on every poll, before the
        ' read.
        If ConfigTempoLimpa > 0 Then
            LimpaTerminalConsulta(Lista)
        End If

        Retorno = tleitura(Conj, mcan, funcao, mstr)


        'Retorno = 1 foi detectada alguma leitura ok
        If Retorno = 1 Then

            ' The InStr check is case-sensitive because of vbBinaryCompare. Either "BOOT" in the
            ' text or function code 2 is treated as a terminal start.
            If InStr(mstr, "BOOT", vbBinaryCompare) > 0 Or funcao = 2 Then

                If ProcuraTerminalLista(Lista2, Trim(mcan)) = False Then

                    ' Registration stops at Licenca_MT entries. With a limit of 4 and four
                    ' terminals listed, a fifth booting terminal gets "Acesso Negado" and is not
                    ' added.
                    If Lista2.Items.Count >= Licenca_MT Then
                        EnviaInputTerminal(0, Lista, 0, 2, Conj, mcan, 1, 1, 1, "Acesso Negado ! Term. " & mcan, 1, 0, "00000", 0, 0, 1, False)
                        Exit Function
                    End If

                    ' Trim(mcan) turns the Short into text, the same form ProcuraTerminalLista is
                    ' queried with.
                    i = Lista2.Items.Add(Trim(mcan))

                    EscreveLista(Lista, mcan, 1, "INICIO", 1)
                End If
                ' Runs for new and already-registered terminals alike. IniciaTerminalColleter also
                ' ends with its own CancelaTudo.
                CancelaTudo(Lista, mcan)
                IniciaTerminalColleter(Lista, mcan, Conj, 1)
            Else

                If ProcuraTerminalLista(Lista2, Trim(mcan)) = False Then
                    ' An unregistered terminal that sends anything other than a start read is
                    ' answered with a denial and nothing else.
                    EnviaInputTerminal(1, Lista, 0, 2, Conj, mcan, 1, 1, 1, "Acesso Negado ! " & vbCr & "Term. " & mcan, 1, 0, "00000", 0, 0, 1, False)
                Else

                    ' Routing depends on the state in column 1 and on funcao. Codes 3, 4 and 5 go
                    ' to AnalisaF1, AnalisaF2 and AnalisaF3; codes not handled by a state
                    ' re-initialise the terminal. A state matching no Case is ignored.
                    Select Case LeLista(Lista, mcan, 1)

                        Case "INICIO"
                            Select Case funcao
                                Case 0, 1 : AnalisaEnter(Lista, Conj, mcan, mstr)
                                Case 3 : AnalisaF1(Lista, Conj, mcan, mstr)
                                Case 4 : AnalisaF2(Lista, Conj, mcan, mstr)
                                Case 5 : AnalisaF3(Lista, Conj, mcan, mstr, True)
                                ' In "INICIO", code 6 is handled like Enter.
                                Case 6 : AnalisaEnter(Lista, Conj, mcan, mstr)
                                Case Else : IniciaTerminalColleter(Lista, mcan, Conj, 1)
                            End Select

                        Case "CONTA OPERADOR"
                            Select Case funcao
                                Case 0, 1 : AnalisaEnter(Lista, Conj, mcan, mstr)
                                ' In this state every function code goes to AnalisaEnter, so no
                                ' key re-initialises the terminal.
                                Case Else : AnalisaEnter(Lista, Conj, mcan, mstr)
                            End Select
                            Exit Function

                        Case "ENTREGADOR", "ENTREGADOR RETORNO", "TEMPO ENTREGADOR"
                            Select Case funcao
                                Case 0, 1 : AnalisaEnter(Lista, Conj, mcan, mstr)
                                Case Else : AnalisaEnter(Lista, Conj, mcan, mstr)
                            End Select
                            Exit Function

                        Case "ATENDENTE"
                            Select Case funcao
                                Case 0, 1 : AnalisaEnter(Lista, Conj, mcan, mstr)
                                Case 4 : AnalisaF2(Lista, Conj, mcan, mstr)
                                Case 5 : AnalisaF3(Lista, Conj, mcan, mstr, True)
                                Case Else : IniciaTerminalColleter(Lista, mcan, Conj, 1)
                            End Select
                            Exit Function

                        Case "PROMOTER"
                            Select Case funcao
                                Case 0, 1 : AnalisaEnter(Lista, Conj, mcan, mstr)
                                Case Else : IniciaTerminalColleter(Lista, mcan, Conj, 1)
                            End Select
                            Exit Function

                        Case "CODIGO"
                            Select Case funcao
                                Case 0, 1 : AnalisaEnter(Lista, Conj, mcan, mstr)
                                Case 4 : AnalisaF2(Lista, Conj, mcan, mstr)
                                Case Else : IniciaTerminalColleter(Lista, mcan, Conj, 1)
                            End Select
                            Exit Function

                        Case "QTDE"
                            Select Case funcao
                                Case 0, 1 : AnalisaEnter(Lista, Conj, mcan, mstr)
                                Case 4 : AnalisaF2(Lista, Conj, mcan, mstr)
                                ' QTDE passes False as AnalisaF3's last argument, whereas INICIO
                                ' and ATENDENTE pass True.
                                Case 5 : AnalisaF3(Lista, Conj, mcan, mstr, False)
                                Case 3, 6 : AnalisaEnter(Lista, Conj, mcan, mstr)
                                Case Else : IniciaTerminalColleter(Lista, mcan, Conj, 1)
                            End Select
                            Exit Function

                        Case "OBSERVACAO"
                            Select Case funcao
                                Case 0, 1 : AnalisaEnter(Lista, Conj, mcan, mstr)
                                Case 5 : AnalisaF3(Lista, Conj, mcan, mstr, False)
                                Case Else : IniciaTerminalColleter(Lista, mcan, Conj, 1)
                            End Select
                            Exit Function
                        Case "CONTA"
                            Select Case funcao
                                Case 0, 1 : AnalisaEnter(Lista, Conj, mcan, mstr)
                                Case Else : IniciaTerminalColleter(Lista, mcan, Conj, 1)
                            End Select
                            Exit Function

                        ' String Select Case compares exactly, so the accented "CONFERÊNCIA" must
                        ' match LeLista's text as stored. Here code 0 falls to Case Else and
                        ' re-initialises, while codes 1 and 5 call AnalisaF3 with True.
                        Case "CONFERÊNCIA"
                            Select Case funcao
                                Case 1, 5 : AnalisaF3(Lista, Conj, mcan, mstr, True)
                                Case 4 : AnalisaF3(Lista, Conj, mcan, mstr, False)
                                Case Else : IniciaTerminalColleter(Lista, mcan, Conj, 1)
                            End Select
                        Case "TRANSFERENCIA"
                            Select Case funcao
                                Case 0, 1 : AnalisaEnter(Lista, Conj, mcan, mstr)
                                Case Else : IniciaTerminalColleter(Lista, mcan, Conj, 1)
                            End Select
                        ' For these two states every code, including 2, goes to AnalisaEnter.
                        Case "ENTREGAR MESA", "SENHA ATENDENTE"
                            Select Case funcao
                                Case Else : AnalisaEnter(Lista, Conj, mcan, mstr)
                            End Select
                    End Select

                End If
            End If
        End If
    End Function

End Module
