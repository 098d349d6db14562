' Drives a set of keypad-and-display terminals through native calls in ProjDllVB.dll, keeping each
' terminal's state in the Lista object, where LeLista and EscreveLista read and write one column
' per terminal. Column 1 holds the current step such as "INICIO", "CODIGO" or "QTDE", column 16
' the operation model read from Terminais.ini, and other columns the text typed for each step.
' IniciarTerminalGradual configures the port and resets the channels, LeituraTerminaisGradual is
' then called repeatedly to poll keys, and EncerraTerminalGradual shows a shutdown message and
' closes the library. Each poll hands a key to VerificaTextoDigitado, which edits the step's
' buffer, echoes it or reads a scale weight and returns an action code that
' LeituraTerminaisGradual routes to AnalisaEnter, AnalisaF1, AnalisaF2 or AnalisaF3 by step.
' Output goes as one framed Dll_Acesso command when ConfigModeloTerminal is "GRADUAL TCP/IP", or
' one character at a time through Dll_Display otherwise.
Imports ClassesSelleRioNet
Imports Util.Conversoes.Converters

Module FuncoesGradual
    ''' <summary>
    ''' The bound 5 gives six elements, indices 0 through 5.
    ''' </summary>
    Public funcaotc(5) As String
    Public apagadisplay, tipoinput, tamanhoinput As Short
    Public funcoesteclado As String
    Public funcaoserial, copiatorreserial As Short

    ''' <summary>
    ''' Called once by IniciarTerminalGradual, before any channel is touched, with the port address
    ''' parsed from hexadecimal text.
    ''' </summary>
    Public Declare Function ConfigLpt Lib "ProjDllVB.dll" (ByVal Endereco As Integer, ByVal Timeout As Short) As Boolean

    ''' <summary>
    ''' Called by EncerraTerminalGradual after the shutdown message has been sent to every channel
    ''' in its range.
    ''' </summary>
    Public Declare Sub Dll_Close Lib "ProjDllVB.dll" ()

    Public Declare Sub Dll_Echo Lib "ProjDllVB.dll" (ByVal Terminal As Byte, ByVal Dado As String)

    ''' <summary>
    ''' Writes a single character; EnviaTextoTerminalGradual loops over it to send whole strings
    ''' when the model is not "GRADUAL TCP/IP".
    ''' </summary>
    Public Declare Sub Dll_Display Lib "ProjDllVB.Dll" (ByVal Terminal As Integer, ByVal Dado As Char)

    ''' <summary>
    ''' Returns one character for the channel; LeituraTerminaisGradual treats code 0 and code 216 as
    ''' no key, and the scale readers call it in loops until Chr(3) arrives.
    ''' </summary>
    Public Declare Function Dll_Get Lib "ProjDllVB.dll" (ByVal Terminal As Byte) As Char

    ''' <summary>
    ''' IniciarTerminalGradual takes a status of 0 in TCP/IP mode as a reason to wait one second
    ''' before initializing that channel.
    ''' </summary>
    Public Declare Function Dll_Status Lib "ProjDllVB.dll" (ByVal Terminal As Byte) As Byte

    Public Declare Function Dll_Print Lib "ProjDllVB.dll" (ByVal Terminal As Byte, ByVal Dado As String) As Byte

    ''' <summary>
    ''' Used here only to send Chr(5) to a channel: after EnviaDisplay when Pesavel is nonzero, and
    ''' when '.' is pressed in the QTDE step with no quantity typed.
    ''' </summary>
    Public Declare Function Dll_Serial Lib "ProjDllVB.Dll" (ByVal Terminal As Integer, ByVal Dado As Char) As Integer

    Public Declare Sub Dll_Aciona Lib "ProjDllVB.dll" (ByVal Terminal As Byte, ByVal Dado As Byte)

    Public Declare Sub Dll_Clear Lib "ProjDllVB.dll" (ByVal Terminal As Byte)

    ''' <summary>
    ''' Line and column are zero-based; EnviaDisplay converts its one-based arguments before calling
    ''' this.
    ''' </summary>
    Public Declare Sub Dll_PosCur Lib "ProjDllVB.dll" (ByVal Terminal As Byte, ByVal Lin As Byte, ByVal Col As Byte)

    ''' <summary>
    ''' In TCP/IP mode each display write is framed for this call as Chr(254), then
    ''' Formata_Numero_Fixo(channel, 2, 0), the letter "D" and the text. A Declare without a charset
    ''' modifier marshals String arguments as ANSI.
    ''' </summary>
    Public Declare Function Dll_Acesso Lib "ProjDllVB.dll" (ByVal Cmd As String) As Short

    Public Declare Function Fox_Acesso Lib "ProjDllVB.dll" (ByVal Cmd As String) As Short

    Public Declare Function Teste_Leitura Lib "wtechlpt.dll" () As Byte
    ''' <summary>
    ''' Writes Texto at a one-based position, optionally clearing the display first (Limpa = 1) and
    ''' list column ColunaTela (LimpaTela = 1). A carriage return splits Texto over display rows 0
    ''' and 1, and a nonzero Inverter puts the first part on row 1 and the rest on row 0.
    ''' </summary>
    Public Sub EnviaDisplay(ByVal Inverter As Integer, ByVal Lista As Object, ByVal LimpaTela As Short, ByVal ColunaTela As Short, _
              ByVal Limpa As Integer, ByVal Linha As Integer, ByVal Coluna As Short, _
              ByVal Terminal As Integer, ByVal Texto As String, ByVal Pesavel As Integer)
        Dim PosEnter As Integer

        ' Only 1 and 2 are remapped, in this order; swapped, a Linha of 2 would become 1 and then
        ' 0. A 0 passes unchanged while a 1 always becomes row 0, so row 1 is reached by passing
        ' 2.
        If Linha = 1 Then Linha = 0
        If Linha = 2 Then Linha = 1
        ' Only Coluna 1 is remapped to 0; any other value is used as a zero-based column.
        If Coluna = 1 Then Coluna = 0

        If Limpa = 1 Then Dll_Clear(Terminal)
        ' The list column is cleared with icon argument 2 before anything is written to the
        ' display.
        If LimpaTela = 1 Then EscreveLista(Lista, Terminal, ColunaTela, "", 2)

        ' Only the first vbCr splits the text; any later one is sent as part of the second piece.
        PosEnter = InStr(Texto, vbCr)

        ' Without a carriage return the whole text goes to the requested position in one piece.
        If PosEnter = 0 Then
            Dll_PosCur(Terminal, Linha, Coluna)
            EnviaTextoTerminalGradual(Terminal, Texto)
        ElseIf Linha = 0 Then
            If Inverter = 0 Then
                Dll_PosCur(Terminal, Linha, Coluna)
                EnviaTextoTerminalGradual(Terminal, Mid(Texto, 1, PosEnter - 1))
                Dll_PosCur(Terminal, Linha + 1, Coluna)
                EnviaTextoTerminalGradual(Terminal, Mid(Texto, PosEnter + 1, (Texto.Length - PosEnter) + 1))
            Else
                Dll_PosCur(Terminal, Linha + 1, Coluna)
                EnviaTextoTerminalGradual(Terminal, Mid(Texto, 1, PosEnter - 1))
                Dll_PosCur(Terminal, Linha, Coluna)
                EnviaTextoTerminalGradual(Terminal, Mid(Texto, PosEnter + 1, (Texto.Length - PosEnter) + 1))
            End If
        Else
            If Inverter = 0 Then
                Dll_PosCur(Terminal, 0, Coluna)
                EnviaTextoTerminalGradual(Terminal, Mid(Texto, 1, PosEnter - 1))
                Dll_PosCur(Terminal, 1, Coluna)
                EnviaTextoTerminalGradual(Terminal, Mid(Texto, PosEnter + 1, (Texto.Length - PosEnter) + 1))
            Else
                Dll_PosCur(Terminal, 1, Coluna)
                EnviaTextoTerminalGradual(Terminal, Mid(Texto, 1, PosEnter - 1))
                Dll_PosCur(Terminal, 0, Coluna)
                EnviaTextoTerminalGradual(Terminal, Mid(Texto, PosEnter + 1, (Texto.Length - PosEnter) + 1))
            End If
        End If
        ' Chr(5) goes out after the text, once the display has been written.
        If Pesavel <> 0 Then Dll_Serial(Terminal, Chr(5))
    End Sub

    ''' <summary>
    ''' Terminal arrives as a String and is converted implicitly for Dll_Display's Integer
    ''' parameter. In TCP/IP mode the whole text is one command and an empty Texto still sends the
    ''' bare header; otherwise each character is its own Dll_Display call and an empty Texto sends
    ''' nothing.
    ''' </summary>
    Public Sub EnviaTextoTerminalGradual(ByVal Terminal As String, ByVal Texto As String)
        Select Case ConfigModeloTerminal
            Case "GRADUAL TCP/IP"
                Dll_Acesso(Chr(254) & Formata_Numero_Fixo(Terminal, 2, 0) & "D" & Texto)
            Case Else
                Dim Cont As Integer
                Cont = 1
                Do Until Cont > Texto.Length
                    Dll_Display(Terminal, Mid(Texto, Cont, 1))
                    Cont = Cont + 1
                Loop
        End Select
    End Sub

    ''' <summary>
    ''' Configures the parallel port, then resets each channel from ConfigCanaisInicial to
    ''' ConfigCanaisFinal and registers it through ComCLS.StatusNumeroDelete. Returns True only when
    ''' every channel passes; the first failed StatusNumeroDelete leaves with the default False and
    ''' the later channels untouched.
    ''' </summary>
    Public Function IniciarTerminalGradual(ByRef Porta As Short, _
                                           ByRef Canais As Short, _
                                           ByRef Lista As Object,
                                           ByRef Hubs As Short,
                                           ByVal EnderecoParalela As String,
                                           ByVal Tempo As String) As Boolean
        Dim Cont As Integer
        Dim Inicio As Boolean = False
        ' EnderecoParalela is hexadecimal text without prefix: "378" becomes "&H378", which CInt
        ' reads as 888. Tempo is converted implicitly to the Short timeout.
        ConfigLpt(CInt("&H" & EnderecoParalela), Tempo)
        For Cont = ConfigCanaisInicial To ConfigCanaisFinal
            Select Case ConfigModeloTerminal
                Case "GRADUAL TCP/IP"
                    ' The one-second wait happens at most once per channel; initialization goes on
                    ' whatever the status is afterwards.
                    If Dll_Status(Cont) = 0 Then Threading.Thread.Sleep(1000)
            End Select
            IniciaTerminalGradual(Lista, Cont, 1, 1)
            If ComCLS.StatusNumeroDelete(Configuracoes.Config.ConexaoDados, "0", Cont, ComCLS.FrmVenda, False, False) = False Then Exit Function
            ' Column 1 is set to "INICIO" again after the status call, so each channel that gets
            ' this far starts polling in the INICIO step.
            EscreveLista(Lista, Cont, 1, "INICIO", 2)
        Next
        Inicio = True

        Return Inicio
    End Function

    ''' <summary>
    ''' Sends "Servidor" / "Desligado" on two rows to channels 0 through ConfigCanais, clearing the
    ''' display and list column 2 each time, then closes the library. This range starts at 0, unlike
    ''' the ConfigCanaisInicial to ConfigCanaisFinal range used at start-up.
    ''' </summary>
    Public Function EncerraTerminalGradual(ByRef Porta As Object, ByRef Lista As Object) As Boolean
        Dim Cont As Object
        ' Trim in the loop removes only outer spaces, so the padding before Chr(13) stays and the
        ' first row carries 16 characters.
        Dim Msg As Object = "Servidor        " & Chr(13) & "Desligado"

        For Cont = 0 To ConfigCanais
            EnviaDisplay(0, Lista, 1, 2, 1, 0, 0, Cont, Trim(Msg), 0)
        Next
        Dll_Close()
    End Function

    ''' <summary>
    ''' Puts a channel back to its first step: column 1 becomes "INICIO", column 16 gets the
    ''' operation model, columns 2 to 6 are emptied, the display is cleared twice and shows the
    ''' model's prompt, and CancelaTudo runs last. Icone is the icon argument for every EscreveLista
    ''' call here.
    ''' </summary>
    Public Function IniciaTerminalGradual(ByRef Lista As Object, ByRef terminal As Short, ByRef Hub As Short, ByRef Icone As Short)
        Dim Canal As Short
        Dim Operacao As String
        Call EscreveLista(Lista, terminal, 1, "INICIO", Icone)
        ' The model comes from section "OPERACOES TERMINAL n" of Terminais.ini, defaulting to
        ' "VENDA", and is upper-cased before it is stored.
        Operacao = UCase(Configuracoes.Config.LeDadoArquivoIni("OPERACOES TERMINAL " & terminal, "Modelo", "VENDA", "c:\ms\sellerionet\Terminais.ini"))
        Call EscreveLista(Lista, terminal, 16, Operacao, Icone)
        For Canal = 2 To 6
            Call EscreveLista(Lista, terminal, Canal, "", Icone)

        Next
        Dll_Clear(terminal)
        Dll_Clear(terminal)
        Dll_PosCur(terminal, 0, 0)
        ' The default "VENDA" does not match "VENDAS", so it takes Case Else, which shows the same
        ' ComCLS.FrmVenda prompt. Each prompt call also clears list column 2 through EnviaDisplay.
        Select Case Operacao
            Case "VENDAS"
                EnviaDisplay(0, Lista, 1, 2, 0, 0, 0, terminal, ComCLS.FrmVenda + ":", 0)
            Case "SAIDA ENTREGADORES"
                EnviaDisplay(0, Lista, 1, 2, 0, 0, 0, terminal, "Pedido:", 0)
            Case "CONSULTA DE PRECOS"
                EnviaDisplay(0, Lista, 1, 2, 0, 0, 0, terminal, "Passe o produto:", 0)
            Case Else
                EnviaDisplay(0, Lista, 1, 2, 0, 0, 0, terminal, ComCLS.FrmVenda + ":", 0)
        End Select
        CancelaTudo(Lista, terminal)
    End Function

    ''' <summary>
    ''' Called repeatedly; each call polls the channels in order and acts on the first whose key
    ''' yields an action code, so later channels wait for the next call. Lista2 holds the channels
    ''' admitted so far, capped at Licenca_MT. Codes come from VerificaTextoDigitado: 1 for Enter, 3
    ''' for F, 4 for M and step-specific keys, 5 for Space, '.' and Backspace on an empty buffer.
    ''' </summary>
    Public Function LeituraTerminaisGradual(ByRef Lista As Object, ByRef Lista2 As Object)
        Dim Canal As Short
        Dim Operacao As Short
        Dim TeclaPressionada As String
        Dim TextoDigitado As String
        Dim Valor As Object
        Dim Terminal As Object
        ' Runs before polling whenever ConfigTempoLimpa is positive.
        If ConfigTempoLimpa > 0 Then LimpaTerminalConsulta(Lista)
        For Canal = ConfigCanaisInicial To ConfigCanaisFinal
            TeclaPressionada = Dll_Get(Canal) ' Verifica Tecla pressionada pelo Atendente.
            ' Only a returned action code such as "1" leads to the jump; keys that just edit the
            ' buffer return an empty string and the loop moves on.
            If Asc(TeclaPressionada) <> 0 And Asc(TeclaPressionada) <> 216 Then
                TextoDigitado = VerificaTextoDigitado(Lista, Canal, TeclaPressionada)
                Valor = CDbl2(TextoDigitado)
                If Valor > 0 Then
                    ' Leaving the For with GoTo keeps Canal on the channel that produced the code,
                    ' which everything after the label relies on.
                    GoTo TeclaLida
                End If
            End If
        Next
        ' No channel produced an action code in this pass.
        Exit Function
TeclaLida:
        ' A channel enters Lista2 the first time it yields an action code. When Lista2 already
        ' holds Licenca_MT entries, a new channel only gets "Acesso Negado ! Term. n"; channels
        ' already listed keep working.
        If ProcuraTerminalLista(Lista2, Trim(CStr(Canal))) = False Then
            If Lista2.Items.Count >= Licenca_MT Then
                ' Operacao is never assigned in this function, so 0 is passed here and to every
                ' handler below.
                EnviaInputTerminal(0, Lista, 0, 2, Operacao, Canal, 1, 1, 1, "Acesso Negado ! Term. " & Canal, 1, 0, "00000", 0, 0, 1, 0)
                Exit Function
            End If
            Terminal = Lista2.Items.Add(Trim(CStr(Canal)))
            ' A newly admitted channel starts in the INICIO step before its code is routed.
            EscreveLista(Lista, Canal, 1, "INICIO", 1)
        End If
        ' Each step reads its buffer from the same column VerificaTextoDigitado appends keys to
        ' for that step (INICIO 2, ATENDENTE 3, CODIGO 5, QTDE 7, and so on), so the two mappings
        ' must change together.
        Select Case LeLista(Lista, Canal, 1)
            Case "INICIO"
                TextoDigitado = LeLista(Lista, Canal, 2)
                ' In INICIO, Enter goes to AnalisaEnter for every model; codes 3, 4 and 6 act only
                ' for the VENDA model, code 5 also for SAIDA ENTREGADORES, and any other value
                ' resets a VENDA channel.
                Select Case Valor
                    Case 1
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                    Case 3
                        If UCase(LeLista(Lista, Canal, 16)) = "VENDA" Then AnalisaF1(Lista, Operacao, Canal, TextoDigitado) Else Exit Function
                    Case 4
                        If UCase(LeLista(Lista, Canal, 16)) = "VENDA" Then AnalisaF2(Lista, Operacao, Canal, TextoDigitado) Else Exit Function
                    Case 5
                        If UCase(LeLista(Lista, Canal, 16)) <> "VENDA" And UCase(LeLista(Lista, Canal, 16)) <> "SAIDA ENTREGADORES" Then Exit Function
                        AnalisaF3(Lista, Operacao, Canal, TextoDigitado, True)
                    Case 6
                        If UCase(LeLista(Lista, Canal, 16)) = "VENDA" Then AnalisaEnter(Lista, Operacao, Canal, TextoDigitado) Else Exit Function
                    Case Else
                        If UCase(LeLista(Lista, Canal, 16)) = "VENDA" Then IniciaTerminalGradual(Lista, Canal, Operacao, 1) Else Exit Function
                End Select
            ' CONTA OPERADOR, TEMPO ENTREGADOR and the ENTREGADOR steps send any code to
            ' AnalisaEnter, so F, M or Space act like Enter there once past the model check.
            Case "CONTA OPERADOR"
                If UCase(LeLista(Lista, Canal, 16)) <> "VENDA" Then Exit Function
                TextoDigitado = LeLista(Lista, Canal, 3)
                Select Case Valor
                    Case 1, 0
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                    Case Else
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                End Select
            Case "TEMPO ENTREGADOR"
                TextoDigitado = LeLista(Lista, Canal, 7)
                Select Case Valor
                    Case 1, 0
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                    Case Else
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                End Select
            Case "ENTREGADOR", "ENTREGADOR RETORNO"
                TextoDigitado = LeLista(Lista, Canal, 3)
                Select Case Valor
                    Case 1, 0
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                    Case Else
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                End Select
            ' ATENDENTE accepts only Enter, code 4 and code 5; anything else leaves without
            ' action.
            Case "ATENDENTE"
                If UCase(LeLista(Lista, Canal, 16)) <> "VENDA" Then Exit Function
                TextoDigitado = LeLista(Lista, Canal, 3)
                Select Case Valor
                    Case 1
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                    Case 4
                        AnalisaF2(Lista, Operacao, Canal, TextoDigitado)
                    Case 5
                        AnalisaF3(Lista, Operacao, Canal, TextoDigitado, True)
                    Case Else
                        Exit Function
                End Select
            ' PROMOTER reacts only to Enter.
            Case "PROMOTER"
                If UCase(LeLista(Lista, Canal, 16)) <> "VENDA" Then Exit Function
                TextoDigitado = LeLista(Lista, Canal, 24)
                Select Case Valor
                    Case 1
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                End Select
            Case "CODIGO"
                If UCase(LeLista(Lista, Canal, 16)) <> "VENDA" Then Exit Function
                TextoDigitado = LeLista(Lista, Canal, 5)
                Select Case Valor
                    Case 1
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                    Case 4
                        AnalisaF2(Lista, Operacao, Canal, TextoDigitado)
                End Select
            ' In QTDE code 3 is handled like Enter, and code 5 calls AnalisaF3 with False instead
            ' of the True used in INICIO and ATENDENTE.
            Case "QTDE"
                If UCase(LeLista(Lista, Canal, 16)) <> "VENDA" Then Exit Function
                TextoDigitado = LeLista(Lista, Canal, 7)
                Select Case Valor
                    Case 1
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                    Case 4
                        AnalisaF2(Lista, Operacao, Canal, TextoDigitado)
                    Case 5
                        AnalisaF3(Lista, Operacao, Canal, TextoDigitado, False)
                    Case 3, 6
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                End Select
            Case "OBSERVACAO"
                If UCase(LeLista(Lista, Canal, 16)) <> "VENDA" Then Exit Function
                TextoDigitado = LeLista(Lista, Canal, 17)
                Select Case Valor
                    Case 1
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                    Case 5
                        AnalisaF3(Lista, Operacao, Canal, TextoDigitado, False)
                End Select
            ' In CONTA, CONFERÊNCIA and TRANSFERENCIA an unhandled code resets the channel through
            ' IniciaTerminalGradual.
            Case "CONTA"
                If UCase(LeLista(Lista, Canal, 16)) <> "VENDA" Then Exit Function
                TextoDigitado = LeLista(Lista, Canal, 11)
                Select Case Valor
                    Case 1
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                    Case Else
                        IniciaTerminalGradual(Lista, Canal, Operacao, 1)
                End Select
            Case "CONFERÊNCIA"
                If UCase(LeLista(Lista, Canal, 16)) <> "VENDA" Then Exit Function
                TextoDigitado = LeLista(Lista, Canal, 2)
                Select Case Valor
                    ' Enter and code 5 call AnalisaF3 with True, code 4 with False; no code
                    ' reaches AnalisaEnter in this step.
                    Case 1, 5
                        AnalisaF3(Lista, Operacao, Canal, TextoDigitado, True)
                    Case 4
                        AnalisaF3(Lista, Operacao, Canal, TextoDigitado, False)
                    Case Else
                        IniciaTerminalGradual(Lista, Canal, Operacao, 1)
                End Select
            Case "TRANSFERENCIA"
                If UCase(LeLista(Lista, Canal, 16)) <> "VENDA" Then Exit Function
                TextoDigitado = LeLista(Lista, Canal, 2)
                Select Case Valor
                    Case 1
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                    Case Else
                        IniciaTerminalGradual(Lista, Canal, Operacao, 1)
                End Select
            ' Every code except 2 is passed to AnalisaEnter here.
            Case "ENTREGAR MESA"
                If UCase(LeLista(Lista, Canal, 16)) <> "VENDA" Then Exit Function
                TextoDigitado = LeLista(Lista, Canal, 18)
                Select Case Valor
                    Case 2
                    Case Else
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                End Select
            ' SENHA ATENDENTE reacts only to Enter.
            Case "SENHA ATENDENTE"
                If UCase(LeLista(Lista, Canal, 16)) <> "VENDA" Then Exit Function
                TextoDigitado = LeLista(Lista, Canal, 19)
                Select Case Valor
                    Case 2
                        Exit Function
                    Case 1
                        AnalisaEnter(Lista, Operacao, Canal, TextoDigitado)
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Handles one key for a channel and returns the action code as a string, or "" when the key
    ''' only edited the buffer or was ignored. Along the way it appends digits to the current step's
    ''' column and echoes them, masked as "*" in some steps, reads weight frames from a scale and
    ''' resolves shortcut letters. Any exception returns "".
    ''' </summary>
    Public Function VerificaTextoDigitado(ByVal Lista As Object,
                                          ByVal Canal As Integer,
                                          ByVal TeclaPressionada As String) As String
        Dim Operacao As Integer
        Dim Operacao2 As String
        Dim TextoDigitado As String
        Dim TamanhoMaximo As Integer
        Dim TeclaOK As String
        Dim Etiqueta As String
        Dim Sinais As Boolean
        Dim Cont As Integer
        Dim PesoBal As String = Nothing
        Dim PesoBal2 As String = Nothing
        Dim Cont2 As Integer
        Dim CodigoDigitado As String
        Try

            VerificaTextoDigitado = ""

            ' Code 127 resets the channel and clears its INICIO buffer before any other check,
            ' whatever the step.
            If Asc(TeclaPressionada) = 127 Then
                IniciaTerminalGradual(Lista, Canal, 1, 2)
                EscreveLista(Lista, Canal, 2, "", 1)
                CancelaTudo(Lista, Canal)
                Exit Function
            End If

            ' Each step fixes the column holding its typed text, its maximum length and whether
            ' echoes are masked. A step not listed leaves Operacao and TamanhoMaximo at 0, so
            ' every key meets the length limit and only the exempt keys below are handled.
            Operacao2 = LeLista(Lista, Canal, 1)
            Sinais = False
            Select Case Operacao2
                Case "INICIO"
                    Operacao = 2
                    ' INICIO's limit comes from DigitoMaximoMesaArz.
                    TamanhoMaximo = DigitoMaximoMesaArz
                Case "PROMOTER"
                    Operacao = 24
                    TamanhoMaximo = 8
                    Sinais = True
                Case "ATENDENTE",
                     "ENTREGADOR",
                     "ENTREGADOR RETORNO"
                    Operacao = 3
                    TamanhoMaximo = 8
                    Sinais = True
                Case "CONTA OPERADOR"
                    Operacao = 3
                    TamanhoMaximo = 8
                    Sinais = True
                Case "CODIGO"
                    Operacao = 5
                    TamanhoMaximo = 15
                Case "QTDE",
                     "TEMPO ENTREGADOR"
                    Operacao = 7
                    TamanhoMaximo = 7
                Case "OBSERVACAO"
                    Operacao = 17
                    TamanhoMaximo = 8
                Case "CONTA"
                    Operacao = 11
                    TamanhoMaximo = 4
                Case "CONFERÊNCIA"
                    Operacao = 2
                    TamanhoMaximo = 14
                Case "TRANSFERENCIA"
                    Operacao = 2
                    TamanhoMaximo = 14
                Case "ENTREGAR MESA"
                    Operacao = 18
                    TamanhoMaximo = 8
                Case "SENHA ATENDENTE"
                    Operacao = 19
                    TamanhoMaximo = 8
                    Sinais = True
            End Select

            TextoDigitado = LeLista(Lista, Canal, Operacao)
            ' The first key in an empty INICIO buffer redraws the start prompt with icon 2 before
            ' the key is handled.
            If TextoDigitado = "" And Operacao2 = "INICIO" Then IniciaTerminalGradual(Lista, Canal, 1, 2)
            CodigoDigitado = LeLista(Lista, Canal, 29)
            ' At the step's limit only Backspace 8, Delete 127, Enter 13, Space 32, comma 44,
            ' period 46 and the letters F, G, M, N and T pass. Digits, shortcut letters, U and the
            ' scale bytes 2 and 3 are dropped: in CONTA (limit 4) a fifth digit after "1234" is
            ' ignored while Enter still goes through.
            If TextoDigitado.Length >= TamanhoMaximo _
                    And Asc(TeclaPressionada) <> 8 _
                    And Asc(TeclaPressionada) <> 127 _
                    And Asc(TeclaPressionada) <> 13 _
                    And Asc(TeclaPressionada) <> 70 _
                    And Asc(TeclaPressionada) <> 71 _
                    And Asc(TeclaPressionada) <> 77 _
                    And Asc(TeclaPressionada) <> 78 _
                    And Asc(TeclaPressionada) <> 32 _
                    And Asc(TeclaPressionada) <> 84 _
                    And Asc(TeclaPressionada) <> 44 _
                    And Asc(TeclaPressionada) <> 46 Then
                Exit Function
            Else
                Select Case Asc(TeclaPressionada)
                    ' Code 0 falls through and returns "".
                    Case 0
                    Case 2
                        ' Code 2 starts a weight frame from a scale; the model comes from "Modelo
                        ' Balanca" in Terminais.ini, default "PRIX3", and a model not listed reads
                        ' nothing.
                        Operacao2 = UCase(Configuracoes.Config.LeDadoArquivoIni("OPERACOES TERMINAL " & Canal, "Modelo Balanca", "PRIX3", "C:\Ms\Sellerionet\Terminais.ini"))
                        Select Case Operacao2
                            Case "CS15"
                                ' CS15: characters are read until Chr(3), pausing 10 ms per read
                                ' while collecting; the first six non-null ones count, and nulls
                                ' do not advance Cont and are stripped afterwards.
                                Cont = 1
                                Do Until Etiqueta = Chr(3)
                                    Etiqueta = Nullo
                                    Etiqueta = Dll_Get(Canal)
                                    If Cont <= 6 Then
                                        Sleep(10)
                                        PesoBal = PesoBal + Etiqueta
                                        If Etiqueta <> Chr(0) Then Cont = Cont + 1
                                    End If
                                Loop
                                PesoBal = Replace(PesoBal, Chr(0), "")
                                ' The weight is rebuilt from the first three and last three
                                ' characters joined by a comma: "001250" becomes "001,250". Text
                                ' that then fails IsNumeric ends the function with nothing stored.
                                PesoBal = Trim(Left(PesoBal, 3)) & "," & Right(PesoBal, 3)
                                If IsNumeric(PesoBal) = False Then Exit Function
                                EscreveLista(Lista, Canal, 7, Trim(PesoBal), 1)
                                ' With "Pausa Balanca" set to "1" the weight is stored in the
                                ' step's buffer and shown after "QTDE:", so a later Enter submits
                                ' it from there; otherwise it is shown as CDbl renders it with "."
                                ' turned into "," and submitted at once through AnalisaEnter.
                                If Configuracoes.Config.LeDadoArquivoIni("OPERACOES TERMINAL " & Canal, "Pausa Balanca", "0", "c:\ms\sellerionet\Terminais.ini") = "1" Then
                                    EscreveLista(Lista, Canal, Operacao, PesoBal, 7)
                                    EnviaInputTerminal(0, Lista, 0, 9, 0, Canal, 0, 2, 1, "QTDE:" & PesoBal, 1, 5, "01011", 0, 0, 0, 0)
                                Else
                                    EnviaInputTerminal(0, Lista, 0, 9, 0, Canal, 0, 2, 1, "QTDE:" & Replace(CDbl(PesoBal), ".", ","), 1, 5, "01011", 0, 0, 0, 0)
                                    AnalisaEnter(Lista, 0, Canal, PesoBal)
                                End If
                            Case "PRIX3", "9094", "BP15"
                                'Leitura de pesagens
                                Cont2 = 1
                                Do Until Etiqueta = Chr(3)
                                    Etiqueta = ""
                                    Etiqueta = Dll_Get(Canal)
                                    ' An "N" in the frame drains the rest of it up to Chr(3) and
                                    ' leaves without storing a weight.
                                    If Etiqueta = "N" Then ' Caso a balanca nao esteja na leitura.
                                        Do Until Etiqueta = Chr(3)
                                            Etiqueta = ""
                                            Etiqueta = Dll_Get(Canal)
                                        Loop
                                        Exit Function
                                    End If
                                    If Cont2 <= 5 Then
                                        Sleep(10)
                                        PesoBal2 = PesoBal2 & Etiqueta
                                        Cont2 = Cont2 + 1
                                        If InStr(PesoBal2, Chr(0)) > 0 Then
                                            PesoBal2 = Replace(PesoBal2, Chr(0), "")
                                            Cont2 = Cont2 - 1
                                        End If
                                    End If
                                Loop
                                ' Here the split is two characters before the comma and the last
                                ' three after: "01250" becomes "01,250".
                                PesoBal2 = Trim(Left(PesoBal2, 2)) & "," & Right(PesoBal2, 3)
                                If IsNumeric(PesoBal2) = False Then Exit Function
                                EscreveLista(Lista, Canal, 7, Trim(PesoBal2), 1)
                                If Configuracoes.Config.LeDadoArquivoIni("OPERACOES TERMINAL " & Canal, "Pausa Balanca", "0", "C:\Ms\Sellerionet\Terminais.ini") = "1" Then
                                    EscreveLista(Lista, Canal, Operacao, PesoBal2, 7)
                                    EnviaInputTerminal(0, Lista, 0, 9, 0, Canal, 0, 2, 1, "QTDE:" & PesoBal2, 1, 5, "01011", 0, 0, 0, 0)
                                Else
                                    EnviaInputTerminal(0, Lista, 0, 9, 0, Canal, 0, 2, 1, "QTDE:" & Replace(CDbl(PesoBal2), ".", ","), 1, 5, "01011", 0, 0, 0, 0)
                                    AnalisaEnter(Lista, 0, Canal, PesoBal2)
                                End If
                        End Select


                    ' Code 3 reformats the quantity already in column 7 with three decimals,
                    ' choosing the split by length: "1250" gives "1,250", "12500" gives "12,500",
                    ' "125000" gives "125,000"; other lengths keep the first two characters and
                    ' the next three, so "1234567" gives "12,345". Unlike the code-2 path, the
                    ' immediate case submits without redrawing the prompt.
                    Case 3
                        Etiqueta = LeLista(Lista, Canal, 7)
                        Select Case Etiqueta.Length
                            Case 6
                                Etiqueta = Trim(Left(Etiqueta, 3)) & "," & Right(Etiqueta, 3)
                            Case 5
                                Etiqueta = Left(Etiqueta, 2) & "," & Right(Etiqueta, 3)
                            Case 4
                                Etiqueta = Left(Etiqueta, 1) & "," & Right(Etiqueta, 3)
                            Case Else
                                Etiqueta = Left(Etiqueta, 2) & "," & Mid(Etiqueta, 3, 3)
                        End Select
                        If IsNumeric(Etiqueta) = False Then Exit Function
                        If Configuracoes.Config.LeDadoArquivoIni("OPERACOES TERMINAL " & Canal, "Pausa Balanca", "0", "c:\ms\sellerionet\Terminais.ini") = "1" Then
                            EscreveLista(Lista, Canal, Operacao, Etiqueta, 7)
                            EnviaInputTerminal(0, Lista, 0, 9, 0, Canal, 0, 2, 1, "QTDE:" & Etiqueta, 1, 5, "01011", 0, 0, 0, 0)
                        Else
                            AnalisaEnter(Lista, 0, Canal, Etiqueta)
                        End If

                    ' Enter only returns "1"; the caller reads the buffer from the step's column.
                    Case 13
                        VerificaTextoDigitado = "1"
                    Case 8
                        ' Backspace on an empty buffer edits nothing: it returns "5" in QTDE and
                        ' OBSERVACAO, "" elsewhere. Otherwise the last character is removed and
                        ' the Backspace character itself is sent to the display.
                        If TextoDigitado.Length = 0 Then
                            Operacao2 = LeLista(Lista, Canal, 1)
                            If Operacao2 = "QTDE" OrElse Operacao2 = "OBSERVACAO" Then
                                VerificaTextoDigitado = "5"
                            End If
                            Exit Function
                        Else
                            EscreveLista(Lista, Canal, Operacao, Mid(TextoDigitado, 1, TextoDigitado.Length - 1), 1)
                        End If
                        Select Case ConfigModeloTerminal
                            Case "GRADUAL TCP/IP"
                                TeclaOK = Chr(254) & Formata_Numero_Fixo(Canal, 2, 0) & "D" & TeclaPressionada
                                Dll_Acesso(TeclaOK)
                            Case Else
                                Dll_Display(Canal, TeclaPressionada)
                        End Select
                    Case 127
                        IniciaTerminalGradual(Lista, Canal, 1, 2)
                        EscreveLista(Lista, Canal, Operacao, "", 1)
                    ' These letters return codes without touching the buffer; N gives "4" only in
                    ' QTDE and U only in CODIGO.
                    Case 70 'F
                        VerificaTextoDigitado = "3"
                    Case 77 'M
                        VerificaTextoDigitado = "4"
                    Case 78 'N
                        Operacao2 = LeLista(Lista, Canal, 1)
                        Select Case Operacao2
                            Case "QTDE"
                                VerificaTextoDigitado = "4"
                        End Select
                    Case 84 'T
                        ' T goes to Analisa_T with the step's buffer column, and only for the
                        ' VENDA model.
                        Operacao2 = LeLista(Lista, Canal, 16)
                        If UCase(Operacao2) <> "VENDA" Then Exit Function
                        Analisa_T(Lista, Canal, Operacao)
                    Case 85 'U
                        Operacao2 = LeLista(Lista, Canal, 1)
                        Select Case Operacao2
                            Case "CODIGO"
                                VerificaTextoDigitado = "4"
                        End Select
                    ' Other letters act as shortcuts only in CODIGO, looked up under the letter
                    ' itself in section "TECLAS ATALHO  TERMINAL n" (with two spaces) of
                    ' TerminaisAtalhos.ini; a letter with no entry does nothing.
                    Case 65, 66, 67, 68, 69, 72, 73, 74, 75, 76, 79, 80, 81, 82, 83, 86, 87, 88, 89, 90
                        Operacao2 = LeLista(Lista, Canal, 1)
                        Select Case Operacao2
                            Case "CODIGO"
                                TeclaOK = Configuracoes.Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & Canal, TeclaPressionada, "", "c:\ms\sellerionet\TerminaisAtalhos.ini")
                                ' With "Sem Quantidade" at its default "0" the shortcut value is
                                ' submitted like a typed code. Otherwise the product is looked up,
                                ' its code and NomeProduto go to columns 5 and 6, column 8 is
                                ' zeroed, the step becomes QTDE with an empty column 7, and
                                ' AnalisaEnter is called at once with quantity 1.
                                If Configuracoes.Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & Canal, "Sem Quantidade", "0", "c:\ms\sellerionet\TerminaisAtalhos.ini") = "0" Then
                                    If TeclaOK <> "" Then
                                        AnalisaEnter(Lista, 0, Canal, TeclaOK)
                                    End If
                                Else
                                    If TeclaOK <> "" Then
                                        If ProcuraProduto(TeclaOK) = False Then
                                            EnviaInputTerminal(0, Lista, 1, 5, 0, Canal, 1, 1, 1, "Nao encontrado. " & Chr(13) & "Cod:", 1, 13, "01010", 0, 0, 1, 0)
                                            Exit Function
                                        End If
                                        EscreveLista(Lista, Canal, 5, TeclaOK, 1)
                                        EscreveLista(Lista, Canal, 6, NomeProduto, 1)
                                        EscreveLista(Lista, Canal, 8, 0, 1)
                                        EscreveLista(Lista, Canal, 1, "QTDE", 1)
                                        EscreveLista(Lista, Canal, 7, "", 1)
                                        AnalisaEnter(Lista, 0, Canal, 1)
                                    End If
                                    Exit Function
                                End If
                            Case Else
                                Exit Function
                        End Select
                    Case 48, 49, 50, 51, 52, 53, 54, 55, 56, 57
                        ' Digits are appended to the step's buffer; in the steps with Sinais set
                        ' the display gets "*" while the buffer keeps the real digit.
                        EscreveLista(Lista, Canal, Operacao, TextoDigitado & TeclaPressionada, 1)
                        If Sinais = False Then
                            Select Case ConfigModeloTerminal
                                Case "GRADUAL TCP/IP"
                                    TeclaOK = Chr(254) & Formata_Numero_Fixo(Canal, 2, 0) & "D" & TeclaPressionada
                                    Dll_Acesso(TeclaOK)
                                Case Else
                                    Dll_Display(Canal, TeclaPressionada)
                            End Select
                        Else
                            Select Case ConfigModeloTerminal
                                Case "GRADUAL TCP/IP"
                                    TeclaOK = Chr(254) & Formata_Numero_Fixo(Canal, 2, 0) & "D*"
                                    Dll_Acesso(TeclaOK)
                                Case Else
                                    Dll_Display(Canal, "*")
                            End Select
                        End If
                    ' Period: in QTDE with no quantity typed it sends Chr(5) to the channel, the
                    ' same byte EnviaDisplay sends for Pesavel, and returns ""; it returns "4" in
                    ' CONFERÊNCIA and "5" in any other step.
                    Case 46
                        Operacao2 = LeLista(Lista, Canal, 1)
                        Select Case Operacao2
                            Case "QTDE"
                                If LeLista(Lista, Canal, 7) = "" Then
                                    Dll_Serial(Canal, Chr(5))
                                End If
                            Case "CONFERÊNCIA"
                                VerificaTextoDigitado = "4"
                            Case Else
                                VerificaTextoDigitado = "5"
                        End Select
                    ' Comma: "3" in INICIO, "4" in CODIGO and ATENDENTE, the decimal separator in
                    ' QTDE, and ignored in any other step.
                    Case 44
                        Operacao2 = LeLista(Lista, Canal, 1)
                        Select Case Operacao2
                            Case "INICIO"
                                VerificaTextoDigitado = "3"
                            Case "QTDE"
                                ' An empty quantity becomes "0," so the value never starts with
                                ' the separator; a comma when one is already present is ignored,
                                ' keeping at most one in the buffer.
                                If TextoDigitado = "" Then
                                    TextoDigitado = "0,"
                                    EscreveLista(Lista, Canal, 7, TextoDigitado, 1)
                                    Select Case ConfigModeloTerminal
                                        Case "GRADUAL TCP/IP"
                                            TeclaOK = Chr(254) & Formata_Numero_Fixo(Canal, 2, 0) & "D" & "0,"
                                            Dll_Acesso(TeclaOK)
                                        Case Else
                                            Dll_Display(Canal, "0")
                                            Dll_Display(Canal, ",")
                                    End Select
                                Else
                                    If InStr(TextoDigitado, ",") = 0 Then
                                        TextoDigitado = TextoDigitado & ","
                                        EscreveLista(Lista, Canal, 7, TextoDigitado, 1)
                                        Select Case ConfigModeloTerminal
                                            Case "GRADUAL TCP/IP"
                                                TeclaOK = Chr(254) & Formata_Numero_Fixo(Canal, 2, 0) & "D" & ","
                                                Dll_Acesso(TeclaOK)
                                            Case Else
                                                Dll_Display(Canal, ",")
                                        End Select
                                    End If
                                End If
                            Case "CODIGO"
                                VerificaTextoDigitado = "4"
                                Exit Function
                            Case "ATENDENTE"
                                VerificaTextoDigitado = "4"
                                Exit Function
                            Case Else
                                Exit Function
                        End Select
                    ' Space returns "5"; any other key is ignored.
                    Case 32
                        VerificaTextoDigitado = "5"
                    Case Else
                        Exit Function
                End Select
            End If
            Exit Function
        Catch ex As Exception
            VerificaTextoDigitado = ""
        End Try
    End Function

End Module
