' Runs the step-by-step dialogue of the keypad terminals. Each Enter is routed by the stage stored
' in column 1 of the terminal's row in the ListView. The typed text is checked against the
' database through ComCLS and module helpers, results are written back into other columns of the
' same row, and the next prompt is sent with EnviaInputTerminal. In the INICIO stage, the terminal
' mode in column 16 picks gate exit, sale, delivery dispatch or price lookup; later stages cover
' attendant, password, product code, promoter, quantity, notes, bill, transfer and table delivery.
' The row is the only state carried between keystrokes, and labels such as Re_Inicio, Inicio and
' SubModuloQtde let one stage reuse another stage's prompt.
Imports System.Windows.Forms
Imports RalreTix.Models
Imports System.Math
Imports Microsoft.VisualBasic
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Util.Conversoes.Converters

Partial Module FuncoesTerminais

    ''' <summary>
    ''' Called once per Enter from a terminal. TextoDigitado is ByRef and is rewritten along the
    ''' way: a grouped table becomes its main table, a labelled barcode becomes the product code,
    ''' and an empty quantity gets a default. A caller reading it afterwards therefore sees the
    ''' processed value. Each branch either sends a prompt and leaves or runs to the end, and no
    ''' return value is ever set, so the function yields Nothing.
    ''' </summary>
    Public Function AnalisaEnter(ByRef Lista As System.Windows.Forms.ListView, ByRef Hub As Int16, ByRef Terminal As Int16, _
                           ByRef TextoDigitado As String)


        Dim Etapa As String
        Dim ModoTerminal As String
        ' Number of spaces that pad the first display line up to CompletaDigitoMesaArz characters.
        ' It is declared as String, so the subtraction is stored as text and turned back into a
        ' number by Space. For a width of 16 and the text "Pedido:123" (10 characters) it holds 6.
        Dim divisores As String
        Dim Codigo As String
        Dim ValorLido As String

        ' Any stage other than INICIO goes to the Else branch at the end. There only the listed
        ' stage names act, so an unknown value leaves the terminal without a new prompt.
        Etapa = LeLista(Lista, Terminal, 1)

        If Etapa = "INICIO" Then

            ' Column 16 holds the terminal's mode. The first Select only rejects blank or
            ' non-numeric input by resending that mode's own prompt; the second Select does the
            ' mode's actual work.
            ModoTerminal = LeLista(Lista, Terminal, 16)

            Select Case ModoTerminal
                Case "SAIDA ENTREGADORES"

                    ' Text starting with Chr(0) is treated as a bare Enter: the order prompt is
                    ' sent again and nothing is stored.
                    If Mid(TextoDigitado, 1, 1) = Chr(0) Then
                        EnviaInputTerminal(0, Lista, 1, 2, Hub, Terminal, 1, 1, 1, "Pedido:", 1, 14, "01001")
                        Exit Function
                    End If

                    If IsNumeric(TextoDigitado) = False Then
                        EnviaInputTerminal(0, Lista, 1, 2, Hub, Terminal, 1, 1, 1, "Pedido:", 1, 14, "01001")
                        Exit Function
                    End If
                Case "CONSULTA DE PRECOS"
                    ' Same rule for price lookup: a bare Enter or non-numeric text only redraws
                    ' the "Passe o produto:" prompt.
                    If Mid(TextoDigitado, 1, 1) = Chr(0) Then
                        EnviaInputTerminal(0, Lista, 1, 2, Hub, Terminal, 1, 1, 1, "Passe o produto:", 1, 13, "01000")
                        Exit Function
                    End If

                    If IsNumeric(TextoDigitado) = False Then
                        EnviaInputTerminal(0, Lista, 1, 2, Hub, Terminal, 1, 1, 1, "Passe o produto:", 1, 13, "01000")
                        Exit Function
                    End If
                ' Every other mode, including SAIDA PORTARIA and VENDA, shares the sale-form
                ' prompt, which accepts up to DigitoMaximoMesaArz digits.
                Case Else
                    If Mid(TextoDigitado, 1, 1) = Chr(0) Then
' Re_Inicio is the shared jump target that redraws the opening prompt. CODIGO, CONTA, CONTA
' OPERADOR, TRANSFERENCIA and ENTREGAR MESA jump here after finishing or cancelling. Whatever
' message ComCLS.MENSAGEM_ERRO still holds is shown above the prompt; when it is empty, a plain
' prompt is sent.
Re_Inicio:
                        If ComCLS.MENSAGEM_ERRO <> "" Then
                            ' The last argument is built from fixed characters around
                            ' Config_Fechamento and Config_Transferencia, so its third and fourth
                            ' characters follow those settings. Every sale-style start prompt in
                            ' this function reuses the same string.
                            EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, ComCLS.MENSAGEM_ERRO & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                           "01" & Config_Fechamento & Config_Transferencia & "1")
                        Else
                            EnviaInputTerminal(0, Lista, 1, 2, Hub, Terminal, 1, 1, 1, ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                           "01" & Config_Fechamento & Config_Transferencia & "1")
                        End If
                        Exit Function
                    End If
                    If IsNumeric(TextoDigitado) = False Then
                        EnviaInputTerminal(0, Lista, 1, 2, Hub, Terminal, 1, 1, 1, ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1")
                        Exit Function
                    End If

            End Select

            ' Input reaching this Select is non-empty and numeric for every mode, because each
            ' case of the first Select returns on a bare Enter or non-numeric text.
            Select Case ModoTerminal
                Case "SAIDA PORTARIA"

                    ' The card number is passed through CDbl2, so its numeric form is what gets
                    ' validated and appended to the stored-procedure call below.
                    TextoDigitado = CDbl2(TextoDigitado)

                    If IsNumeric(TextoDigitado) = False Then
                        MensagemErro = "SO NUMEROS !"

                        If MensagemErro = "Ja utilizado!   " Then
                            MensagemErro = "Pago ! Saida OK "
                        End If
                        EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                           "01" & Config_Fechamento & Config_Transferencia & "1")
                        Exit Function
                    End If


                    ' ValidaNumeroMC refuses numbers the sale form does not accept. A refusal
                    ' whose message contains "JA UTILIZADO" (in any case) is rewritten as "Pago !
                    ' Saida OK", so at the gate a card already used is reported as cleared for
                    ' exit.
                    If ComCLS.ValidaNumeroMC(TextoDigitado, False, ComCLS.FrmVenda) = False Then
                        MensagemErro = ComCLS.MENSAGEM_ERRO

                        If InStr(MensagemErro.ToUpper, "JA UTILIZADO") > 0 Then
                            MensagemErro = "Pago ! Saida OK "
                        End If
                        EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                           "01" & Config_Fechamento & Config_Transferencia & "1")
                        Exit Function
                    End If

                    ' Vendas_Seleciona_Infos_Cartao_Gerado is asked for the Consumido field of the
                    ' card, and the result is read from ComCLS.Retorno1. If the lookup fails, the
                    ' operator sees the error and the row is left untouched.
                    If ComCLS.ProcuraCampos1("Consumido", Config.ConexaoDados, "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & crtNumero(TextoDigitado), False) = False Then
                        MensagemErro = "Erro ao tentar recuperar consumo do cartao! "
                        EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                           "01000")
                        Exit Function
                    End If

                    ' Any positive consumption, however small, reports "Possui consumo!"; zero or
                    ' less reports "Sem consumo!". After the answer is shown, LimpaTudo clears the
                    ' row for the next card.
                    If CDbl(crtNumero(ComCLS.Retorno1)) > 0 Then
                        MensagemErro = "Possui consumo! "
                    Else
                        MensagemErro = "Sem consumo! "
                    End If

                    EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                           "01000")
                    LimpaTudo(Lista, Terminal)

                Case "VENDA"

                    ' Client data for card sales. When the form is not a card form or the lookup
                    ' fails, these keep their defaults (Nothing for the strings, False for the
                    ' flags), and those defaults are what gets written to columns 12, 21 and 14
                    ' below.
                    Dim CodCliente As String
                    Dim NomeCliente As String
                    Dim ConsumoCliente As String
                    Dim LimiteCliente As String
                    Dim ClientePrePago As Boolean
                    Dim ClienteMenorIdade As Boolean

                    If IsNumeric(TextoDigitado) = False Then
                        MensagemErro = "SO NUMEROS !"
                        EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                          "01" & Config_Fechamento & Config_Transferencia & "1")
                        Exit Function
                    End If

                    'Verifica se a Mesa esta agrupada
                    Dim MesaPrincipal As String
                    ' A table that belongs to a group is replaced by its main table, so every item
                    ' typed for a grouped table is recorded on the main one. An empty result from
                    ' ProcuraMesaAgrupada means no group.
                    MesaPrincipal = ProcuraMesaAgrupada(TextoDigitado)
                    If MesaPrincipal <> "" Then
                        TextoDigitado = MesaPrincipal
                    End If

                    TextoDigitado = CDbl2(TextoDigitado)

                    ' After the group swap and CDbl2, the number is validated again for the sale
                    ' form; a refusal shows ComCLS.MENSAGEM_ERRO over the start prompt.
                    If ComCLS.ValidaNumeroMC(TextoDigitado, False, ComCLS.FrmVenda) = False Then
                        MensagemErro = ComCLS.MENSAGEM_ERRO
                        EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                           "01" & Config_Fechamento & Config_Transferencia & "1")
                        Exit Function
                    End If

                    ' With tablita control on, the table must already have a Movimentação row. The
                    ' Tablita of the row with the highest Contador Inteiros is kept in column 22.
                    ' No row at all stops the sale with "ABRIR TABLITA !".
                    If Config.Config_Vendas_Habilitar_Controle_Tablita = True Then

                        If ComCLS.ProcuraCampos1("Tablita", Config.ConexaoDados, "SELECT Tablita FROM Movimentação WHERE Mesa = " & TextoDigitado & " ORDER BY [Contador Inteiros] DESC", False) Then
                            EscreveLista(Lista, Terminal, 22, ComCLS.Retorno1, 1)
                        Else

                            MensagemErro = "ABRIR TABLITA ! "
                            EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                               "01" & Config_Fechamento & Config_Transferencia & "1")
                            Exit Function

                        End If

                    End If

                    ' A table whose bill is already closed cannot take new items, and the start
                    ' prompt comes back with "Conta Fechada !".
                    If ComCLS.ValidaNumeroFechado(Config.ConexaoDados, TextoDigitado) = True Then
                        EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, "Conta Fechada ! " & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                           "01" & Config_Fechamento & Config_Transferencia & "1")
                        Exit Function
                    End If

                    ' EntraStatusTerminal ties the table to this terminal number. A False result
                    ' is shown as "EM DIGITACAO !" and the sale stops before any column is
                    ' written.
                    If ComCLS.EntraStatusTerminal(Config.ConexaoDados, TextoDigitado, CStr(Terminal)) = False Then
                        MensagemErro = "EM DIGITACAO !  "
                        EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                          "01" & Config_Fechamento & Config_Transferencia & "1")
                        Exit Function
                    End If

                    ' Card sales (the form name contains CARTAO in any case) load a spending
                    ' limit. When cards are registered at the gate or must be generated
                    ' beforehand, the data comes from the card's own record; otherwise every card
                    ' gets Config_Limite_Homem.
                    If InStr(UCase(ComCLS.FrmVenda), "CARTAO") > 0 Then
                        Dim objDataSet As New DataSet
                        Dim X As Integer

                        If Config.Config_Cartao_Cadastro_Portaria = True Or Config.Config_Cartao_Necessario_Gerar_Cartoes = True Then

                            ' Name, code, limit, consumption and the prepaid and under-age flags
                            ' are taken from one call to Vendas_Seleciona_Infos_Cartao_Gerado. If
                            ' that call fails, the variables keep their defaults and the sale
                            ' still goes on.
                            If ComCLS.ProcuraCampos15("Código Cliente", "Nome Cliente", "Valor Consumação Homem", "Valor Consumação Mulher", "Consumido", _
                                                      "Limite", "Homem", "Consumação", "Loja Cliente", "Pre Pago", "Menor de Idade", "", "", "", "", Config.ConexaoDados, _
                                                      "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & crtNumero(TextoDigitado), False) Then

                                CodCliente = ComCLS.Retorno1
                                NomeCliente = ComCLS.Retorno2
                                ConsumoCliente = ComCLS.Retorno9
                                LimiteCliente = ComCLS.Retorno6
                                ClientePrePago = CBool2(ComCLS.Retorno10)
                                ClienteMenorIdade = CBool2(ComCLS.Retorno11)
                            End If

                            'Verifica se esta tem agrupada para somar o Limite
                            objDataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Mesa Agrupada] FROM [Mesas Agrupadas] WHERE [Mesa Principal] = " & crtNumero(TextoDigitado) & " ORDER BY [Mesa Agrupada]", False, True)
                            ' Each table grouped under this card adds its own card limit, so a
                            ' main card with limit 100 and two grouped cards of 50 each ends at
                            ' 200. LimiteCliente is a String, and + with a number adds numerically
                            ' here instead of joining text.
                            For X = 0 To objDataSet.Tables(0).Rows.Count - 1
                                'Verifica se é cliente com consumacao 
                                If ComCLS.ProcuraCampos("Código Cliente", "Nome Cliente", "Valor Consumação Homem", "Valor Consumação Mulher", "Consumido", _
                                                        "Limite", "Homem", "Consumação", "Loja Cliente", "", Config.ConexaoDados, _
                                                        "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & crtNumero(objDataSet.Tables(0).Rows(X)("Mesa Agrupada")), False) Then
                                    LimiteCliente = LimiteCliente + CDbl2(ComCLS.Retorno6)
                                End If
                            Next
                        Else
                            ' Without registered cards, the limit is the fixed configured value,
                            ' and each grouped table adds the same amount again: with 100
                            ' configured and two grouped tables the total is 300.
                            LimiteCliente = Config.Config_Limite_Homem

                            'Verifica se esta tem agrupada para somar o Limite
                            objDataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Mesa Agrupada] FROM [Mesas Agrupadas] WHERE [Mesa Principal] = " & crtNumero(TextoDigitado) & " ORDER BY [Mesa Agrupada]", False, True)
                            For X = 0 To objDataSet.Tables(0).Rows.Count - 1

                                LimiteCliente = LimiteCliente + CDbl2(Config.Config_Limite_Homem)
                            Next

                        End If

                    End If

                    ' The row is now set up for the item loop: column 2 keeps the table, column 3
                    ' (attendant) is cleared, and the item count in column 4 restarts at 0.
                    EscreveLista(Lista, Terminal, 2, TextoDigitado, 1)

                    EscreveLista(Lista, Terminal, 3, "", 1)

                    EscreveLista(Lista, Terminal, 4, "0", 1)

                    EscreveLista(Lista, Terminal, 12, CodCliente, 1)

                    EscreveLista(Lista, Terminal, 21, ConsumoCliente, 1)

                    EscreveLista(Lista, Terminal, 14, LimiteCliente, 1)

                    ' The prepaid and under-age flags go into columns 25 and 26 as 0 or 1. The
                    ' QTDE stage reads them back with CBool2 for its balance, limit and age
                    ' checks.
                    If ClientePrePago = False Then
                        EscreveLista(Lista, Terminal, 25, 0, 1)
                    Else
                        EscreveLista(Lista, Terminal, 25, 1, 1)
                    End If

                    If ClienteMenorIdade = False Then
                        EscreveLista(Lista, Terminal, 26, 0, 1)
                    Else
                        EscreveLista(Lista, Terminal, 26, 1, 1)
                    End If

                    Dim MesaPrincipalAgrupada As String
                    ' The value from ProcuraMaximoContador seeds column 10, the item counter that
                    ' the QTDE stage raises by 1 per new item and sends to the price-swap and
                    ' fraction calls. An empty result seeds 0.
                    MesaPrincipalAgrupada = ProcuraMaximoContador(TextoDigitado)

                    If MesaPrincipalAgrupada = "" Then
                        EscreveLista(Lista, Terminal, 10, "0", 1)
                    Else
                        EscreveLista(Lista, Terminal, 10, CDbl2(MesaPrincipalAgrupada), 1)
                    End If

                    Codigo = LeLista(Lista, Terminal, 2)

                    ' Padding for the attendant prompt's header, for example a 16-character width
                    ' with a 9-character "form:table" text gives 7 spaces.
                    divisores = CompletaDigitoMesaArz - Len(ComCLS.FrmVenda & ":" & Codigo)

                    ' "Pede Atendente" in the terminal's section of the terminals ini file
                    ' defaults to "1", so unless it is changed the next stage is ATENDENTE. Any
                    ' other value skips the attendant and jumps to the product-code prompt at
                    ' Inicio.
                    If ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("OPERACOES TERMINAL " & CStr(Terminal), "Pede Atendente", "1", "c:\ms\misterchefnet\Terminais.ini") = "1" Then
                        EscreveLista(Lista, Terminal, 1, "ATENDENTE", 1)

                        ' COLLETER terminals get the plain header. Other models also show the
                        ' client name; when there is none, they show up to 12 characters of the
                        ' last attendant on this table. The header is fixed at 21 characters and
                        ' the name is cut to 18.
                        If ConfigModeloTerminal = "COLLETER" Then
                            EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, ComCLS.FrmVenda & ":" & Codigo & Space(divisores) & Chr(13) & "Atend:", 1, 4, "0100" & Config_Solicita_Conferencia, , , 0, 1)
                        Else
                            If NomeCliente = "" Then
                                If ComCLS.LocalizaAtendenteMesa(Codigo) = True Then

                                    If ComCLS.Retorno2 <> "" Then
                                        NomeCliente = "Ult. At:" & Mid(ComCLS.Retorno2, 1, 12)
                                    End If
                                End If
                            End If

                            EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, Formata_Texto_Fixo(ComCLS.FrmVenda & ":" & Codigo, 21, 1) & " " & Left(NomeCliente, 18) & Chr(13) & "Atend:", 1, 4, "0100" & Config_Solicita_Conferencia, , , 0)
                        End If

                        Exit Function
                    End If

                    ' GoTo Inicio enters the ATENDENTE case just after attendant handling, which
                    ' sets stage CODIGO and asks for the first product code.
                    GoTo Inicio

                Case "SAIDA ENTREGADORES"

                    Dim SQLEntrega As String
                    SQLEntrega = ""
                    ' Seleciona_Pedido_Entrega receives, in this order, the fixed values -8888 and
                    ' 0, the store from ConfigLoja and the typed order number, each passed through
                    ' crtNumero.
                    SQLEntrega = SQLEntrega & "Execute Seleciona_Pedido_Entrega "
                    SQLEntrega = SQLEntrega & crtNumero(-8888)
                    SQLEntrega = SQLEntrega & "," & crtNumero(0)
                    SQLEntrega = SQLEntrega & "," & crtNumero(ConfigLoja)
                    SQLEntrega = SQLEntrega & "," & crtNumero(TextoDigitado)

                    ' A failed lookup and a lookup whose first field comes back empty are both
                    ' reported as "NAO ENCONTRADO", and the order prompt stays.
                    If ComCLS.ProcuraCampoBD15("Nº Cupom Entrega", "Forma Pagamento", "Data Entrega", "Nome Funcionário", "Horário Saída", "Garçom", "Retirada Balcão", "", "", "", "", "", "", "", "", Config.ConexaoDados, SQLEntrega, False) = False Then
                        MensagemErro = "NAO ENCONTRADO  "
                        EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & "Pedido:", 1, 14, "01001")
                        Exit Function
                    End If

                    If ComCLS.Retorno1 = "" Then
                        MensagemErro = "NAO ENCONTRADO  "
                        EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & "Pedido:", 1, 14, "01001")
                        Exit Function
                    End If

                    ' An order whose exit time is already filled has left, and a counter-pickup
                    ' order never goes out with a driver; both are refused with their own message.
                    If ComCLS.Retorno5 <> "" Then
                        MensagemErro = "JA EXPEDIDO !   "
                        EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & "Pedido:", 1, 14, "01001")
                        Exit Function
                    End If

                    If CBool2(ComCLS.Retorno7) Then
                        MensagemErro = "RETIRADA BALCAO "
                        EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & "Pedido:", 1, 14, "01001")
                        Exit Function
                    End If

                    ' The order number is kept in column 2, where the ENTREGADOR and TEMPO
                    ' ENTREGADOR stages read it back for their headers and for SaiEntregador.
                    EscreveLista(Lista, Terminal, 2, TextoDigitado, 1)
                    EscreveLista(Lista, Terminal, 1, "ENTREGADOR", 1)

                    ' "Pedido:" plus order 1234 is 11 characters, so with a width of 16 five
                    ' spaces follow before the "Entregador:" line.
                    divisores = CompletaDigitoMesaArz - Len("Pedido:" & TextoDigitado)
                    MensagemErro = "Pedido:" & TextoDigitado & Space(divisores)
                    EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, MensagemErro & Chr(13) & "Entregador:", 1, 4, "01000", , , 0)

                Case "CONSULTA DE PRECOS"

                    Dim LinhaProduto As String
                    Dim LinhaPreco As String

                    ' Non-numeric text was already turned away by the first Select, so this check
                    ' only repeats it; its message is never sent.
                    If IsNumeric(TextoDigitado) = False Then
                        MensagemErro = "SO NUMEROS !"
                        EnviaInputTerminal(0, Lista, 1, 2, Hub, Terminal, 1, 2, 1, "NAO ENCONTRADO  " & Chr(13) & "Passe o produto:", 1, 13, "01000")
                        Exit Function
                    End If

                    ' An unknown product shows "NAO ENCONTRADO" and asks for the next product in
                    ' the same mode.
                    If ProcuraProduto(TextoDigitado) = False Then
                        EnviaInputTerminal(0, Lista, 1, 2, Hub, Terminal, 1, 2, 1, "NAO ENCONTRADO  " & Chr(13) & "Passe o produto:", 1, 13, "01000")
                        Exit Function
                    End If

                    ' The first line shows the product name cut to 15 characters inside a
                    ' 16-character field. The second line shows the FormatNumber price plus one
                    ' space, laid out with the other alignment of Formata_Texto_Fixo.
                    LinhaProduto = Formata_Texto_Fixo(Left(ComCLS.Retorno1, 15), 16, 1)
                    LinhaPreco = Formata_Texto_Fixo(FormatNumber(ComCLS.Retorno5) & Space(1), 16, 3)

                    EnviaInputTerminal(0, Lista, 1, 2, Hub, Terminal, 1, 1, 1, LinhaProduto & Chr(13) & LinhaPreco, 1, 13, "01000")

                    ' Only when ConfigTempoLimpa is positive, the time the price was put on screen
                    ' goes to column 27.
                    If ConfigTempoLimpa > 0 Then
                        EscreveLista(Lista, Terminal, 27, DateTime.Now.ToString, 1)
                    End If

            End Select

        Else

            Select Case Etapa

                Case "ENTREGADOR"

                    ' A non-numeric entry and a bare Enter both redraw the order and driver prompt
                    ' and clear column 3, so a half-typed driver is never kept.
                    If IsNumeric(TextoDigitado) = False Then

                        Codigo = LeLista(Lista, Terminal, 2)

                        divisores = CompletaDigitoMesaArz - Len("Pedido:" & Codigo)
                        EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, "Pedido:" & Codigo & Space(divisores) & Chr(13) & "Entregador:", 1, 4, _
                                           "01000", , , 0)
                        EscreveLista(Lista, Terminal, 3, "")
                        Exit Function
                    End If

                    If Mid(TextoDigitado, 1, 1) = Chr(0) Then

                        Codigo = LeLista(Lista, Terminal, 2)

                        divisores = CompletaDigitoMesaArz - Len("Pedido:" & Codigo)
                        EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, "Pedido:" & Codigo & Space(divisores) & Chr(13) & "Entregador:", 1, 4, _
                                           "01000", , , 0)
                        EscreveLista(Lista, Terminal, 3, "")
                        Exit Function
                    End If


                    ' The driver number is checked with ProcuraAtendente, the same lookup used
                    ' here for attendants, promoters and operators.
                    If ProcuraAtendente(TextoDigitado) = False Then
                        Codigo = LeLista(Lista, Terminal, 2)

                        divisores = CompletaDigitoMesaArz - Len("Pedido:" & Codigo)
                        EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, "Pedido:" & Codigo & Space(divisores) & Chr(13) & "Entregador:", 1, 4, _
                                           "01000", , , 0)
                        EscreveLista(Lista, Terminal, 3, "")
                        Exit Function
                    End If

                    ' The driver goes to column 3 both before and after the time prompt is sent,
                    ' and the stage becomes TEMPO ENTREGADOR, which reads it back.
                    EscreveLista(Lista, Terminal, 3, TextoDigitado)

                    Codigo = LeLista(Lista, Terminal, 2)
                    divisores = CompletaDigitoMesaArz - Len("Pedido:" & Codigo)
                    EscreveLista(Lista, Terminal, 1, "TEMPO ENTREGADOR")
                    EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, "Pedido:" & Codigo & Space(divisores) & Chr(13) & "Tempo:", 1, 4, "01000", , , 0)
                    EscreveLista(Lista, Terminal, 3, TextoDigitado)
                    Exit Function

                Case "TEMPO ENTREGADOR"

                    ' Any invalid time sends the terminal back to ENTREGADOR with column 3
                    ' cleared, so the driver must be typed again.
                    If IsNumeric(TextoDigitado) = False Then

                        Codigo = LeLista(Lista, Terminal, 2)
                        EscreveLista(Lista, Terminal, 1, "ENTREGADOR")

                        divisores = CompletaDigitoMesaArz - Len("Pedido:" & Codigo)
                        EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, "Pedido:" & Codigo & Space(divisores) & Chr(13) & "Entregador:", 1, 4, _
                                           "01000", , , 0)
                        EscreveLista(Lista, Terminal, 3, "")
                        Exit Function
                    End If

                    If Mid(TextoDigitado, 1, 1) = Chr(0) Then

                        Codigo = LeLista(Lista, Terminal, 2)

                        divisores = CompletaDigitoMesaArz - Len("Pedido:" & Codigo)
                        EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, "Pedido:" & Codigo & Space(divisores) & Chr(13) & "Entregador:", 1, 4, _
                                           "01000", , , 0)
                        EscreveLista(Lista, Terminal, 3, "")
                        Exit Function
                    End If

                    If TextoDigitado = "" Then TextoDigitado = "0"

                    Dim Atendente As String

                    ' The driver stored in column 3 is looked up again before SaiEntregador
                    ' records the dispatch with it.
                    Atendente = LeLista(Lista, Terminal, 3)

                    If ProcuraAtendente(Atendente) = False Then

                        Codigo = LeLista(Lista, Terminal, 2)
                        EscreveLista(Lista, Terminal, 1, "ENTREGADOR")

                        divisores = CompletaDigitoMesaArz - Len("Pedido:" & Codigo)
                        EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, "Pedido:" & Codigo & Space(divisores) & Chr(13) & "Entregador:", 1, 4, _
                                           "01000", , , 0)
                        EscreveLista(Lista, Terminal, 3, "")
                        Exit Function
                    End If

                    'grava os pedidos desta sessao
                    Codigo = LeLista(Lista, Terminal, 2)

                    ' SaiEntregador receives the order, the driver and the typed time. On failure
                    ' the driver column is cleared and the stage returns to asking for the order.
                    If SaiEntregador(Codigo, Atendente, TextoDigitado) = False Then
                        EscreveLista(Lista, Terminal, 1, "INICIO", 1)
                        EscreveLista(Lista, Terminal, 2, "", 1)


                        MensagemErro = "ERRO NA SAIDA ! "
                        EnviaInputTerminal(1, Lista, 0, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & "Pedido:", 1, 14, _
                                           "0001")
                        EscreveLista(Lista, Terminal, 3, "")

                        Exit Function

                    Else
                        ' After a successful dispatch the row is cleared and the terminal is
                        ' restarted by model. PASSO and TERMOPRINTER get no restart call and
                        ' therefore no new prompt.
                        LimpaTudo(Lista, Terminal)

                    End If

                    divisores = CompletaDigitoMesaArz - Len("Pedido:")

                    Select Case UCase(ConfigModeloTerminal)
                        Case "COLLETER"
                            IniciaTerminalColleter(Lista, Terminal, Hub, 1)
                        Case "GRADUAL", "GRADUAL TCP/IP"
                            IniciaTerminalGradual(Lista, Terminal, Hub, 1)
                        Case "PASSO"

                        Case "TERMOPRINTER"

                    End Select

                ' Records a driver's return. Input is checked exactly as in ENTREGADOR, but only
                ' the order code from column 2 reaches ComCLS.EntradaEntregador; the typed driver
                ' number is validated and not stored.
                Case "ENTREGADOR RETORNO"

                    If IsNumeric(TextoDigitado) = False Then

                        Codigo = LeLista(Lista, Terminal, 2)

                        divisores = CompletaDigitoMesaArz - Len("Pedido:" & Codigo)
                        EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, "Pedido:" & Codigo & Space(divisores) & Chr(13) & "Entregador:", 1, 4, _
                                           "01000", , , 0)
                        EscreveLista(Lista, Terminal, 3, "")
                        Exit Function
                    End If

                    If Mid(TextoDigitado, 1, 1) = Chr(0) Then

                        Codigo = LeLista(Lista, Terminal, 2)

                        divisores = CompletaDigitoMesaArz - Len("Pedido:" & Codigo)
                        EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, "Pedido:" & Codigo & Space(divisores) & Chr(13) & "Entregador:", 1, 4, _
                                           "01000", , , 0)
                        EscreveLista(Lista, Terminal, 3, "")
                        Exit Function
                    End If

                    If ProcuraAtendente(TextoDigitado) = False Then
                        Codigo = LeLista(Lista, Terminal, 2)

                        divisores = CompletaDigitoMesaArz - Len("Pedido:" & Codigo)
                        EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, "Pedido:" & Codigo & Space(divisores) & Chr(13) & "Entregador:", 1, 4, _
                                           "01000", , , 0)
                        EscreveLista(Lista, Terminal, 3, "")
                        Exit Function
                    End If

                    'grava os pedidos desta sessao
                    Codigo = LeLista(Lista, Terminal, 2)

                    ' On failure the stage and order stay, column 3 is cleared and "ERRO NA SAIDA
                    ' !" is shown over the order prompt. On success the row is cleared and the
                    ' terminal restarted by model.
                    If ComCLS.EntradaEntregador(Codigo) = False Then

                        MensagemErro = "ERRO NA SAIDA ! "
                        EnviaInputTerminal(1, Lista, 0, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & "Pedido:", 1, 14, _
                                           "0001")
                        EscreveLista(Lista, Terminal, 3, "")
                        Exit Function

                    Else
                        LimpaTudo(Lista, Terminal)

                    End If

                    divisores = CompletaDigitoMesaArz - Len("Pedido:")

                    Select Case UCase(ConfigModeloTerminal)
                        Case "COLLETER"
                            IniciaTerminalColleter(Lista, Terminal, Hub, 1)
                        Case "GRADUAL", "GRADUAL TCP/IP"
                            IniciaTerminalGradual(Lista, Terminal, Hub, 1)
                        Case "PASSO"

                        Case "TERMOPRINTER"

                    End Select

                Case "ATENDENTE"

                    ' A bare Enter, non-numeric text and an unknown attendant all redraw the
                    ' attendant prompt without changing any column.
                    If Mid(TextoDigitado, 1, 1) = Chr(0) Then

                        Codigo = LeLista(Lista, Terminal, 2)

                        divisores = CompletaDigitoMesaArz - Len(ComCLS.FrmVenda & ":" & Codigo)
                        EnviaInputTerminal(0, Lista, 1, 3, Hub, Terminal, 1, 1, 1, ComCLS.FrmVenda & ":" & Codigo & Space(divisores) & Chr(13) & "Atend:", 1, 4, "0100" & Config_Solicita_Conferencia, , , , 1)
                        Exit Function
                    End If

                    If IsNumeric(TextoDigitado) = False Then
                        Codigo = LeLista(Lista, Terminal, 2)
                        divisores = CompletaDigitoMesaArz - Len(ComCLS.FrmVenda & ":" & Codigo)
                        EnviaInputTerminal(0, Lista, 1, 3, Hub, Terminal, 1, 1, 1, ComCLS.FrmVenda & ":" & Codigo & Space(divisores) & Chr(13) & "Atend:", 1, 4, "0100" & Config_Solicita_Conferencia, , , , 1)
                        Exit Function
                    End If

                    If ProcuraAtendente(TextoDigitado) = False Then
                        Codigo = LeLista(Lista, Terminal, 2)
                        divisores = CompletaDigitoMesaArz - Len(ComCLS.FrmVenda & ":" & Codigo)
                        EnviaInputTerminal(0, Lista, 1, 3, Hub, Terminal, 1, 1, 1, ComCLS.FrmVenda & ":" & Codigo & Space(divisores) & Chr(13) & "Atend:", 1, 4, "0100" & Config_Solicita_Conferencia, , , , 1)
                        Exit Function
                    End If

                    ' The attendant goes to column 3. When "Senha Atendente" in the terminal's ini
                    ' section is "1" (default "0"), the stage becomes SENHA ATENDENTE, column 19
                    ' is emptied and the password prompt is sent.
                    EscreveLista(Lista, Terminal, 3, TextoDigitado)

                    If ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("OPERACOES TERMINAL " & CStr(Terminal), "Senha Atendente", "0", "c:\ms\misterchefnet\Terminais.ini") = "1" Then
                        EscreveLista(Lista, Terminal, 1, "SENHA ATENDENTE")
                        EscreveLista(Lista, Terminal, 19, "")

                        Codigo = LeLista(Lista, Terminal, 2)

                        divisores = CompletaDigitoMesaArz - Len(ComCLS.FrmVenda & ":" & Codigo)
                        EnviaInputTerminal(0, Lista, 1, 19, Hub, Terminal, 1, 1, 1, ComCLS.FrmVenda & ":" & Codigo & Space(divisores) & Chr(13) & "Senha:", 1, 4, "01000", , , , 1)
                        Exit Function
                    End If

' Inicio is reached from here, from VENDA when no attendant is asked for, and from SENHA ATENDENTE
' after a valid password. It sets stage CODIGO and clears the product code in column 5.
Inicio:
                    EscreveLista(Lista, Terminal, 1, "CODIGO")
                    EscreveLista(Lista, Terminal, 5, "")
' Inicio2 only redraws the code prompt with the table in its header; CODIGO jumps here on Enter
' when no item has been read yet.
Inicio2:
                    Codigo = LeLista(Lista, Terminal, 2)

                    divisores = CompletaDigitoMesaArz - Len(ComCLS.FrmVenda & ":" & Codigo)
                    EnviaInputTerminal(0, Lista, 0, 3, Hub, Terminal, 1, 1, 1, ComCLS.FrmVenda & ":" & Codigo & Space(divisores) & Chr(13) & "Cod:", 1, 13, "01010", , , 0)
                    Exit Function

                Case "PROMOTER"

                    ' PROMOTER is entered from CODIGO for products whose ProdutoPromoter is above
                    ' 0. A bare Enter or non-numeric text redraws the prompt with the product name
                    ' kept in column 6.
                    If Mid(TextoDigitado, 1, 1) = Chr(0) Then
                        NomeProduto = LeLista(Lista, Terminal, 6)
                        divisores = CompletaDigitoMesaArz - Len(Mid(NomeProduto, 1, 16))
                        EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeProduto, 1, 16) & Space(divisores) & Chr(13) & "PROM:", 1, 4, "01000", , , 0)
                    Else
                        If IsNumeric(TextoDigitado) = False Then
                            NomeProduto = LeLista(Lista, Terminal, 6)
                            divisores = CompletaDigitoMesaArz - Len(Mid(NomeProduto, 1, 16))
                            EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeProduto, 1, 16) & Space(divisores) & Chr(13) & "PROM:", 1, 4, "01000", , , 0)
                        Else
                            ' An unknown promoter shows "PROM INVALIDO!" and keeps the stage, so
                            ' the promoter can be typed again.
                            If ProcuraAtendente(TextoDigitado) = False Then
                                EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, "PROM INVALIDO!  " & Chr(13) & "PROM:", 1, 2, "01000", , , 0)
                            Else

                                ' A valid promoter goes to column 24 and the stage moves to QTDE;
                                ' the header shows NomeAtendente as left by ProcuraAtendente.
                                ' GRADUAL models show a 20-character name padded plus two spaces,
                                ' then "$ " and the price in ComCLS.Retorno5: a 12-character name
                                ' gets 8 + 2 spaces.
                                EscreveLista(Lista, Terminal, 24, TextoDigitado, 1)
                                EscreveLista(Lista, Terminal, 1, "QTDE", 1)
                                divisores = CompletaDigitoMesaArz - Len(Mid(NomeAtendente, 1, 16))


                                Select Case UCase(ConfigModeloTerminal)

                                    Case "COLLETER"

                                        EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeAtendente, 1, 16) & Space(divisores) & Chr(13) & "QTDE:", 1, 2, "01011", , , 0)

                                    Case "GRADUAL", "GRADUAL TCP/IP"

                                        divisores = 20 - Len(Mid(NomeAtendente, 1, 20))
                                        EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeAtendente, 1, 20) & Space(divisores + 2) & "$ " & FormatNumber(ComCLS.Retorno5, 2) & Chr(13) & "QTDE:", 1, 2, "01011", , , 0)

                                    Case Else

                                        EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeAtendente, 1, 16) & Space(divisores) & Chr(13) & "QTDE:", 1, 2, "01011", , , 0)

                                End Select

                            End If
                        End If
                    End If

                Case "CODIGO"

                    ' A bare Enter or empty text on the code prompt ends the order when items were
                    ' read (column 4 above 0). An unfinished fraction in column 11 blocks it with
                    ' "Ped. Incompleto". Otherwise the order goes to the table-delivery stage or
                    ' is closed at once with EncerraRegistros for table "0". With no items read,
                    ' only the code prompt is redrawn.
                    If Mid(TextoDigitado, 1, 1) = Chr(0) Or TextoDigitado = "" Then

                        ValorLido = LeLista(Lista, Terminal, 4)
                        If ValorLido = "" Then ValorLido = "0"

                        Dim ProdutosLidos As String = CDbl2(ValorLido)

                        If ProdutosLidos > 0 Then
                            If LeLista(Lista, Terminal, 11) <> "" Then

                                EnviaInputTerminal(0, Lista, 1, 5, Hub, Terminal, 1, 1, 1, "Ped. Incompleto " & Chr(13) & "Cod:", 1, 13, "01010", , , 1)
                                Exit Function

                            End If

                            Codigo = LeLista(Lista, Terminal, 2)

                            ' With Config_Cartao_Entregar_NaMesa on, closing waits for a delivery
                            ' table typed in ENTREGAR MESA, where EncerraRegistros runs instead.
                            If Config.Config_Cartao_Entregar_NaMesa = True Then
                                EscreveLista(Lista, Terminal, 1, "ENTREGAR MESA", 2)
                                EscreveLista(Lista, Terminal, 18, "", 2)
                                EnviaInputTerminal(0, Lista, 0, 1, Hub, Terminal, 1, 1, 1, "Entr Mesa:", 1, 6, "01010", , , 0)
                                Exit Function
                            Else

                                ' EncerraRegistros closes the items typed on this terminal for the
                                ' table. On failure its message stays on screen and the stage
                                ' remains CODIGO, so Enter can be pressed again to retry.
                                If EncerraRegistros(Terminal, Codigo, "0") = False Then
                                    EnviaInputTerminal(0, Lista, 1, 5, Hub, Terminal, 1, 1, 1, ComCLS.MENSAGEM_ERRO & Chr(13) & "Cod:", 1, 13, "01010", , , 1)
                                    Exit Function
                                End If

                            End If

                            ' After closing, the row is cleared and the start prompt is drawn
                            ' through Re_Inicio.
                            LimpaTudo(Lista, Terminal)

                            GoTo Re_Inicio

                        Else
                            GoTo Inicio2
                        End If

                    End If

                    If IsNumeric(TextoDigitado) = False Then
                        EnviaInputTerminal(0, Lista, 1, 5, Hub, Terminal, 1, 1, 1, "SO NUMEROS!     " & Chr(13) & "Cod:", 1, 13, "01010")
                        Exit Function
                    End If

                    Dim Valido As Boolean = False

                    ' Chr(0) characters are removed and spaces trimmed before the code is used
                    ' anywhere.
                    TextoDigitado = Trim(RetiraCHR(TextoDigitado, Chr(0), ""))

                    ' Codes of 13 or more characters are tried as labelled barcodes. When
                    ' VerificaCodigoBarrasEtiqueta accepts one, CodigoBarras replaces the typed
                    ' text, and Valido makes the quantity come from QuantidadeBarras instead of a
                    ' prompt.
                    If Len(TextoDigitado) >= 13 Then
                        If VerificaCodigoBarrasEtiqueta(TextoDigitado) = True Then
                            TextoDigitado = CodigoBarras
                            Valido = True
                        End If
                    End If

                    ' The values read after this call (NomeProduto, ProdutoPreco,
                    ' QuantidadeMaximaProduto, ProdutoPromoter, ProdutoPesavel, ProdutoMenorIdade)
                    ' are not declared in this function and are shared outside it.
                    If ProcuraProduto(TextoDigitado) = False Then
                        EnviaInputTerminal(0, Lista, 1, 5, Hub, Terminal, 1, 1, 1, "Nao encontrado! " & Chr(13) & "Cod:", 1, 13, "01010")
                        Exit Function
                    End If

                    ' VendaCalculoDesconto receives ProdutoPreco both as the price and as the last
                    ' argument. A False result is reported as "Fora Horario!" and the item is
                    ' refused.
                    If ComCLS.VendaCalculoDesconto(Config.ConexaoDados, TextoDigitado, ProdutoPreco, ConfigLoja, Licenca_Promo, ProdutoPreco) = False Then
                        EnviaInputTerminal(0, Lista, 1, 5, Hub, Terminal, 1, 1, 1, "Fora Horario!   " & Chr(13) & "Cod:", 1, 13, "01010")
                        Exit Function
                    End If

                    ' Columns 5, 6 and 8 keep the product code, name and maximum quantity, because
                    ' the QTDE and PROMOTER stages run on later keystrokes and read them back from
                    ' the row.
                    EscreveLista(Lista, Terminal, 5, TextoDigitado)
                    EscreveLista(Lista, Terminal, 6, NomeProduto)
                    EscreveLista(Lista, Terminal, 8, QuantidadeMaximaProduto)

                    ' Products that need a promoter go to PROMOTER first, with columns 24 and 7
                    ' cleared; the quantity is asked only after a valid promoter.
                    If ProdutoPromoter > 0 Then
                        EscreveLista(Lista, Terminal, 24, "")
                        EscreveLista(Lista, Terminal, 1, "PROMOTER")
                        EscreveLista(Lista, Terminal, 7, "")
                        divisores = CompletaDigitoMesaArz - Len(Mid(NomeProduto, 1, 16))

                        Select Case UCase(ConfigModeloTerminal)

                            Case "COLLETER"

                                EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeProduto, 1, 16) & Space(divisores) & Chr(13) & "PROM:", 1, 4, "01000", , , 0)
                            Case "GRADUAL", "GRADUAL TCP/IP"

                                divisores = 20 - Len(Mid(NomeProduto, 1, 20))

                                EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeProduto, 1, 20) & Space(divisores + 2) & "$ " & FormatNumber(ProdutoPreco, 2) & Chr(13) & "PROM:", 1, 4, "01000", , , 0)

                            Case Else

                                EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeProduto, 1, 16) & Space(divisores) & Chr(13) & "PROM:", 1, 4, "01000", , , 0)

                        End Select

                    Else
                        ' Column 7 (quantity) is cleared before the quantity stage. A barcode that
                        ' carried its quantity skips the prompt: TextoDigitado becomes
                        ' QuantidadeBarras and control jumps into QTDE at SubModuloQtde within
                        ' this same call.
                        EscreveLista(Lista, Terminal, 1, "QTDE")
                        EscreveLista(Lista, Terminal, 7, "")



                        If Valido = True Then
                            TextoDigitado = QuantidadeBarras
                            GoTo SubModuloQtde
                        Else
                            ' Column 29 keeps whether the product is weighable. A weighable
                            ' product with no fraction pending gets a quantity prompt with
                            ' different input parameters (2 and 5, mask "01111", ProdutoPesavel
                            ' passed on); every other product gets the ordinary one.
                            EscreveLista(Lista, Terminal, 29, ProdutoPesavel)
                            divisores = CompletaDigitoMesaArz - Len(Mid(NomeProduto, 1, 16))

                            If ProdutoPesavel = 1 And LeLista(Lista, Terminal, 11) = "" Then

                                Select Case UCase(ConfigModeloTerminal)

                                    Case "COLLETER"
                                        EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeProduto, 1, 16) & Space(divisores) & Chr(13) & "QTDE:", 2, _
                                                           5, "01111", ProdutoPesavel, 0, 0)
                                    Case "GRADUAL", "GRADUAL TCP/IP"

                                        divisores = 20 - Len(Mid(NomeProduto, 1, 20))

                                        EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeProduto, 1, 20) & Space(divisores + 2) & "$ " & FormatNumber(ProdutoPreco, 2) & Chr(13) & "QTDE:", 2, _
                                                     5, "01111", ProdutoPesavel, 0, 0)
                                    Case Else

                                        EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeProduto, 1, 16) & Space(divisores) & Chr(13) & "QTDE:", 2, 5, _
                                                           "01111", ProdutoPesavel, 0, 0)

                                End Select
                            Else
                                Select Case UCase(ConfigModeloTerminal)

                                    Case "COLLETER"
                                        EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeProduto, 1, 16) & Space(divisores) & Chr(13) & "QTDE:", 1, _
                                                     2, "01011", , , 0)
                                    Case "GRADUAL", "GRADUAL TCP/IP"

                                        divisores = 20 - Len(Mid(NomeProduto, 1, 20))

                                        EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeProduto, 1, 20) & Space(divisores + 2) & "$ " & FormatNumber(ProdutoPreco, 2) & Chr(13) & "QTDE:", 1, _
                                                     2, "01011", , , 0)

                                    Case Else
                                        EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, Mid(NomeProduto, 1, 16) & Space(divisores) & Chr(13) & "QTDE:", 1, _
                                                     2, "01011", , , 0)

                                End Select


                            End If

                        End If

                    End If

                Case "QTDE"

' SubModuloQtde is where CODIGO enters when a labelled barcode supplied the quantity.
SubModuloQtde:

                    ' A bare Enter or empty text means 1 for ordinary products but stays empty for
                    ' weighable ones. Empty text then fails IsNumeric, so a weighable product
                    ' always needs a typed quantity.
                    If Mid(TextoDigitado, 1, 1) = Chr(0) Then
                        If ProdutoPesavel = 1 Then
                            TextoDigitado = ""
                        Else
                            TextoDigitado = "1"
                        End If
                    End If

                    If Mid(TextoDigitado, 1, 1) = "" Then
                        If ProdutoPesavel = 1 Then
                            TextoDigitado = ""
                        Else
                            TextoDigitado = "1"
                        End If
                    End If

                    If IsNumeric(TextoDigitado) = False Then
                        EnviaInputTerminal(0, Lista, 1, 7, Hub, Terminal, 1, 1, 1, "QTDE INVALIDA ! " & Chr(13) & "QTDE:", 1, 2, "01011", , 0, 1)
                        Exit Function
                    End If

                    ' Zero is refused with the same message as non-numeric text, and the stage
                    ' stays QTDE.
                    If CDbl2(TextoDigitado) = 0 Then
                        divisores = CompletaDigitoMesaArz - Len("Maximo:" & QuantidadeMaximaProduto)
                        EnviaInputTerminal(0, Lista, 1, 7, Hub, Terminal, 1, 1, 1, "QTDE INVALIDA ! " & Chr(13) & "QTDE:", 1, 2, "01011", , 0, 1)
                        Exit Function
                    End If

                    ' The maximum comes from column 8, as written when the product was read.
                    QuantidadeMaximaProduto = LeLista(Lista, Terminal, 8)

                    'substitui o . por ,
                    TextoDigitado = Replace(TextoDigitado, ".", ",", , , CompareMethod.Binary)

                    ' Dots were turned into commas just above, before the numeric checks below. An
                    ' empty maximum counts as 0, which turns the maximum check off.
                    If QuantidadeMaximaProduto = "" Then QuantidadeMaximaProduto = "0"

                    ' Fraction codes 92, 93 and 94 are not quantities and skip the maximum check.
                    ' Any other value above a positive maximum is refused with "Maximo:" and the
                    ' limit: with a maximum of 5, typing 6 is refused and typing 92 passes.
                    If CDbl2(QuantidadeMaximaProduto) > 0 And CDbl2(TextoDigitado) <> 92 And CDbl2(TextoDigitado) <> 93 And CDbl2(TextoDigitado) <> 94 Then

                        If CDbl2(TextoDigitado) > CDbl2(QuantidadeMaximaProduto) Then
                            divisores = CompletaDigitoMesaArz - Len("Maximo:" & QuantidadeMaximaProduto)
                            EnviaInputTerminal(0, Lista, 1, 7, Hub, Terminal, 1, 1, 1, "Maximo:" & QuantidadeMaximaProduto & Space(divisores) & Chr(13) & "QTDE:", 1, 2, "01011", ProdutoPesavel, 0, 1)
                            Exit Function
                        End If
                    End If

                    Dim FracaoCompletar As Boolean = False
                    Dim FracaoEscolhida As String

                    ' Column 11 holds the fraction total of an item still being completed. While
                    ' it is not empty, only another fraction code is accepted, and
                    ' VerificarFracoes must accept that code against the running total.
                    FracaoEscolhida = LeLista(Lista, Terminal, 11)

                    If FracaoEscolhida <> "" Then
                        If CDbl2(TextoDigitado) <> 92 And CDbl2(TextoDigitado) <> 93 And CDbl2(TextoDigitado) <> 94 Then
                            EnviaInputTerminal(0, Lista, 1, 7, Hub, Terminal, 1, 1, 1, "COMPLETE O ITEM " & Chr(13) & "QTDE:", 1, 2, "01011", , 0, 1)
                            Exit Function

                        Else

                            If VerificarFracoes(Trim(FracaoEscolhida), CDbl2(TextoDigitado)) = False Then
                                EnviaInputTerminal(0, Lista, 1, 7, Hub, Terminal, 1, 1, 1, "QTDE INCORRETA  " & Chr(13) & "QTDE:", 1, 2, "01011", , 0, 1)
                                Exit Function

                            End If
                        End If
                    End If

                    ' Fraction codes need the product's "Permitir Venda Fracionada" flag. A failed
                    ' lookup shows "ERRO NO CODIGO" and a cleared flag shows "NAO PODE FRACAO".
                    If CDbl2(TextoDigitado) = 92 Or CDbl2(TextoDigitado) = 93 Or CDbl2(TextoDigitado) = 94 Then

                        If ComCLS.ProcuraCampos1("Permitir Venda Fracionada", Config.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda " & Formata_Texto_Dados(LeLista(Lista, Terminal, 5)) & "," & crtNumero(ConfigLoja), False) = False Then
                            EnviaInputTerminal(0, Lista, 1, 7, Hub, Terminal, 1, 1, 1, "ERRO NO CODIGO  " & Chr(13) & "QTDE:", 1, 2, "01011")
                            Exit Function
                        End If

                        If CBool2(ComCLS.Retorno1) = False Then
                            EnviaInputTerminal(0, Lista, 1, 7, Hub, Terminal, 1, 1, 1, "NAO PODE FRACAO " & Chr(13) & "QTDE:", 1, 2, "01011")
                            Exit Function
                        End If

                    Else
                        ' A non-integer quantity such as 1,5 (Int gives 1) also needs the flag,
                        ' unless the product is weighable (ProdutoPesavel = 1).
                        If CDbl2(TextoDigitado) <> CDbl2(Int(TextoDigitado)) Then
                            If ComCLS.ProcuraCampos1("Permitir Venda Fracionada", Config.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda " & Formata_Texto_Dados(LeLista(Lista, Terminal, 5)) & "," & crtNumero(ConfigLoja), False) = False Then
                                EnviaInputTerminal(0, Lista, 1, 7, Hub, Terminal, 1, 1, 1, "ERRO NO CODIGO  " & Chr(13) & "QTDE:", 1, 2, "01011")
                                Exit Function
                            End If

                            If CBool2(ComCLS.Retorno1) = False And ProdutoPesavel <> 1 Then
                                EnviaInputTerminal(0, Lista, 1, 7, Hub, Terminal, 1, 1, 1, "NAO PODE FRACAO " & Chr(13) & "QTDE:", 1, 2, "01011")
                                Exit Function
                            End If
                        End If
                    End If

                    Dim FracaoConvertida As String
                    Dim PrecoUnitario As String
                    Dim PrecoComFracao As String

                    If CDbl2(TextoDigitado) = 92 Or CDbl2(TextoDigitado) = 93 Or CDbl2(TextoDigitado) = 94 Then
                        ' For a fraction code, the first part of an item (column 11 empty or 0)
                        ' sets FracaoCompletar and stores the converted fraction. Later parts add
                        ' their value to the running total. FracaoCompletar is handed to
                        ' Grava_Pedido.
                        FracaoConvertida = ConverteFracaoQtde(CDbl2(TextoDigitado))

                        If FracaoEscolhida = "" Then
                            FracaoCompletar = True
                            EscreveLista(Lista, Terminal, 11, ComCLS.ConverteQTDE(FracaoConvertida, True), 1)
                        ElseIf CDbl2(FracaoEscolhida) = 0 Then
                            FracaoCompletar = True
                            EscreveLista(Lista, Terminal, 11, ComCLS.ConverteQTDE(FracaoConvertida, True), 1)
                        Else
                            FracaoCompletar = False
                            EscreveLista(Lista, Terminal, 11, CDbl2(ComCLS.ConverteQTDE(FracaoConvertida, False)) + CDbl2(FracaoEscolhida), 1)
                        End If


                        'Seleciona o preço
                        PrecoUnitario = ProcuraPreco(LeLista(Lista, Terminal, 5))

                        'seleciona o preço com fracao
                        PrecoComFracao = LeLista(Lista, Terminal, 13)

                        'grava o preco com fração
                        If PrecoComFracao = "" Then
                            ' Column 13 keeps the price charged for the fractioned item. The first
                            ' part stores its own price, and with higher-price charging off each
                            ' part overwrites it. With it on, the larger price wins: parts priced
                            ' 30 then 40 leave 40, while 40 then 30 keep 40 and set PrecoUnitario
                            ' to 40 for the price swap below.
                            EscreveLista(Lista, Terminal, 13, Trim(PrecoUnitario))

                        ElseIf Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = False Then
                            EscreveLista(Lista, Terminal, 13, Trim(PrecoUnitario))

                        Else
                            If CDbl2(PrecoUnitario) > CDbl2(PrecoComFracao) Then

                                EscreveLista(Lista, Terminal, 13, Trim(PrecoUnitario))
                            Else
                                PrecoUnitario = PrecoComFracao
                            End If

                        End If

                        ' Column 23 records whether this line was a fraction (1) or a plain
                        ' quantity (0). It decides whether the fraction bookkeeping runs once the
                        ' item is complete.
                        EscreveLista(Lista, Terminal, 23, 1, 1)
                    Else

                        EscreveLista(Lista, Terminal, 23, 0, 1)

                    End If

                    Dim ValorConsumido As String
                    Dim PrecoProduto As String

                    ' Card sales check the card before the item is added, using the limit,
                    ' consumption and flags stored in the row when the card was opened in VENDA.
                    If InStr(UCase(ComCLS.FrmVenda), "CARTAO") > 0 Then

                        Dim LimiteCartao As String
                        Dim QtdeLida As String
                        Dim CartaoPrePago As Boolean
                        Dim CartaoMenorIdade As Boolean

                        LimiteCartao = LeLista(Lista, Terminal, 14)
                        ValorConsumido = LeLista(Lista, Terminal, 15)
                        PrecoProduto = ProcuraPreco(LeLista(Lista, Terminal, 5))
                        QtdeLida = LeLista(Lista, Terminal, 7)
                        CartaoPrePago = CBool2(LeLista(Lista, Terminal, 25))
                        CartaoMenorIdade = CBool2(LeLista(Lista, Terminal, 26))

                        ' Under-age control applies only when cards are registered at the gate and
                        ' the control setting is on. An under-age card cannot buy a product whose
                        ' ProdutoMenorIdade is False, and column 7 is cleared.
                        If Config.Config_Cartao_Cadastro_Portaria = True Then
                            If Config.Config_Cartao_Controle_Menor_Idade = True And CartaoMenorIdade = True Then
                                If ProdutoMenorIdade = False Then
                                    EscreveLista(Lista, Terminal, 7, "")
                                    EnviaInputTerminal(0, Lista, 0, 7, Hub, Terminal, 1, 1, 1, "MENOR DE IDADE !" & Chr(13) & "QTDE:", 1, 2, "01011", , 0, 1)
                                    Exit Function
                                End If
                            End If
                        End If

                        ' A card that is not prepaid and has a positive limit is checked with
                        ' ConsultaLimiteDisponivel against price times the converted quantity; a
                        ' limit of 0 skips that check. A prepaid card, when prepaid cards are
                        ' enabled, is checked against its balance instead, with columns 12 and 21
                        ' and the service-charge settings.
                        If Config.Config_Cartao_Limite = True And CDbl2(LimiteCartao) > 0 And CartaoPrePago = False Then
                            Dim MesaConsulta As String
                            MesaConsulta = LeLista(Lista, Terminal, 2)
                            If ComCLS.ConsultaLimiteDisponivel(MesaConsulta, CDbl2(PrecoProduto) * CDbl2(ConverteFracaoQtde(CDbl2(TextoDigitado))), LimiteCartao, False, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior) = False Then
                                EscreveLista(Lista, Terminal, 7, "")
                                EnviaInputTerminal(0, Lista, 0, 7, Hub, Terminal, 1, 1, 1, "EXCEDE LIMITE ! " & Chr(13) & "QTDE:", 1, 2, "01011", , 0, 1)
                                Exit Function
                            End If
                        ElseIf Config.Config_Cartao_Pre_Pago = True And CartaoPrePago = True Then

                            Dim Local_Selecionado As String
                            Local_Selecionado = LeLista(Lista, Terminal, 2)

                            If ComCLS.ConsultaSaldoDisponivel(Local_Selecionado, CDbl2(PrecoProduto) * CDbl2(ConverteFracaoQtde(CDbl2(TextoDigitado))), LeLista(Lista, Terminal, 12), LeLista(Lista, Terminal, 21), False, ArmazenaCobrarServico, False, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.Config_Vendas_Valor_Servico, Config.Config_Vendas_Cobrar_Servico) = False Then

                                EscreveLista(Lista, Terminal, 7, "")
                                EnviaInputTerminal(0, Lista, 0, 7, Hub, Terminal, 1, 1, 1, "EXCEDE SALDO  ! " & Chr(13) & "QTDE:", 1, 2, "01011", , 0, 1)
                                Exit Function
                            End If
                        End If

                        ' Column 15 holds the running value of the order: with 50 already
                        ' consumed, a price of 12.50 and a converted quantity of 2, it becomes 75.
                        ' It is written before the order is saved and put back if saving fails.
                        EscreveLista(Lista, Terminal, 15, CDbl2(ValorConsumido) + CDbl2(PrecoProduto) * CDbl2(ConverteFracaoQtde(CDbl2(TextoDigitado))))

                    Else
                        ValorConsumido = LeLista(Lista, Terminal, 15)
                        PrecoProduto = ProcuraPreco(LeLista(Lista, Terminal, 5))
                        EscreveLista(Lista, Terminal, 15, CDbl2(ValorConsumido) + CDbl2(PrecoProduto) * CDbl2(ConverteFracaoQtde(CDbl2(TextoDigitado))))

                    End If

                    Dim ValorParcial As String
                    Dim QtdeProduto As String
                    Dim SQLProd As String

                    ValorParcial = ""

                    ' ValorParcial is the running total with two decimals, shown on GRADUAL models
                    ' after the item count.
                    ValorParcial = FormatNumber(CDbl2(LeLista(Lista, Terminal, 15)), 2)

                    EscreveLista(Lista, Terminal, 7, CDbl2(TextoDigitado))

                    ' Only a new item (no fraction pending when this keystroke began) raises the
                    ' item counter in column 10 and the item count in column 4 by one. A fraction
                    ' that completes an earlier item reuses its counter and leaves the count
                    ' alone.
                    If FracaoEscolhida = "" Then

                        EscreveLista(Lista, Terminal, 10, CDbl2(LeLista(Lista, Terminal, 10)) + 1)

                        QtdeProduto = CDbl2(LeLista(Lista, Terminal, 4)) + 1

                        EscreveLista(Lista, Terminal, 4, QtdeProduto, 1)
                    Else

                        QtdeProduto = LeLista(Lista, Terminal, 4)

                        If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = True Then
                            ' With higher-price charging on, Vendas_Geral_Troca_Preco_Maior
                            ' reprices the item under the current counter in column 10 on this
                            ' table to PrecoUnitario, which by now is the highest price among its
                            ' parts.
                            SQLProd = "Execute Vendas_Geral_Troca_Preco_Maior "
                            SQLProd = SQLProd & crtNumero(LeLista(Lista, Terminal, 2))
                            SQLProd = SQLProd & "," & crtNumero(LeLista(Lista, Terminal, 10))
                            SQLProd = SQLProd & "," & crtNumero(PrecoUnitario)

                            If InserirAtualizaRegistro(Config.ConexaoDados, SQLProd, False) = False Then
                                EnviaInputTerminal(0, Lista, 1, 7, Hub, Terminal, 1, 1, 1, "ERRO AO GRAVAR  " & Chr(13) & "QTDE:", 1, 2, "01011", , 0, 1)
                                Exit Function
                            End If
                        End If

                    End If

                    ' The table number in column 2 is converted to an integer for GetGuidVenda.
                    ' The returned text is used by both Grava_Pedido and
                    ' AtualizaAcrescimoFracionado.
                    Dim IdGuid As String = ComCLS.GetGuidVenda(CInt(CDbl2(LeLista(Lista, Terminal, 2)))).ToString()

                    ' When Grava_Pedido fails, column 15 and, for a new item, the counter and item
                    ' count go back to their values before this keystroke. "Sem estoque!" is held
                    ' on screen for two seconds and processing then continues to clear the code
                    ' and show the code prompt. Any other message, or the generic one, stops here
                    ' with the stage still QTDE.
                    If Grava_Pedido(Lista, Terminal, FracaoCompletar, IdGuid) = False Then

                        EscreveLista(Lista, Terminal, 15, ValorConsumido)
                        ValorParcial = FormatNumber(CDbl2(ValorConsumido), 2)
                        If FracaoEscolhida = "" Then
                            EscreveLista(Lista, Terminal, 10, CDbl2(LeLista(Lista, Terminal, 10)) - 1)
                            QtdeProduto = CDbl2(LeLista(Lista, Terminal, 4)) - 1
                            EscreveLista(Lista, Terminal, 4, QtdeProduto, 1)
                        End If

                        If MensagemErro = "" Then
                            EnviaInputTerminal(0, Lista, 1, 7, Hub, Terminal, 1, 1, 1, "ERRO AO GRAVAR! " & Chr(13) & "QTDE:", 1, 2, "01011", , 0, 1)
                            Exit Function
                        Else

                            EnviaInputTerminal(0, Lista, 1, 7, Hub, Terminal, 1, 1, 1, MensagemErro & Chr(13) & "QTDE:", 1, 2, "01011", , 0, 1)

                            If MensagemErro = "Sem estoque!    " Then
                                Threading.Thread.Sleep(2000)
                            Else
                                Exit Function
                            End If

                        End If

                    End If


                    ' LimpaCodigo clears the product data for the next code. Column 11 is then
                    ' read again, and empty counts as a complete item (1).
                    LimpaCodigo(Lista, Terminal)

                    FracaoEscolhida = LeLista(Lista, Terminal, 11)

                    If FracaoEscolhida = "" Then FracaoEscolhida = 1

                    ' At 0.99 or more the item counts as complete, so a total that rounding leaves
                    ' just below 1 still closes it. For a fraction line (column 23 truthy), the
                    ' parts are linked with SetIdProdutosFracionados and the price from column 13
                    ' is applied with AtualizaAcrescimoFracionado. Columns 11 and 13 are then
                    ' cleared for the next item.
                    If CDbl2(FracaoEscolhida) >= 0.99 Then

                        If LeLista(Lista, Terminal, 23) Then
                            ComCLS.SetIdProdutosFracionados(CInt(LeLista(Lista, Terminal, 2)), ComCLS.C_intCampo(LeLista(Lista, Terminal, 10)))

                            ComCLS.AtualizaAcrescimoFracionado(IdGuid, ComCLS.C_intCampo(LeLista(Lista, Terminal, 10)), LeLista(Lista, Terminal, 13))
                        End If

                        EscreveLista(Lista, Terminal, 11, "")
                        EscreveLista(Lista, Terminal, 13, "")
                    End If

                    ' "No. Itens:" plus the count is padded to the display width. GRADUAL models
                    ' add six spaces and the running total, PASSO and TERMOPRINTER get no prompt,
                    ' and the stage returns to CODIGO in all cases.
                    divisores = CompletaDigitoMesaArz - Len("No. Itens:" & QtdeProduto)

                    Select Case UCase(ConfigModeloTerminal)

                        Case "COLLETER"
                            EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, "No. Itens:" & QtdeProduto & Space(divisores) & Chr(13) & "Cod:", 1, 13, "01010", , , 0)

                        Case "GRADUAL", "GRADUAL TCP/IP"

                            If ValorParcial <> "" Then

                                EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, "No. Itens:" & QtdeProduto & Space(divisores) & Space(6) & "$ " & ValorParcial & Chr(13) & "Cod:", 1, 13, "01010", , , 0)
                            Else
                                EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, "No. Itens:" & QtdeProduto & Space(divisores) & Chr(13) & "Cod:", 1, 13, "01010", , , 0)
                            End If

                        Case "PASSO"

                        Case "TERMOPRINTER"

                        Case Else

                            EnviaInputTerminal(0, Lista, 0, 5, Hub, Terminal, 1, 1, 1, "No. Itens:" & QtdeProduto & Space(divisores) & Chr(13) & "Cod:", 1, 13, "01010", , , 0)

                    End Select

                    EscreveLista(Lista, Terminal, 1, "CODIGO")

                Case "OBSERVACAO"

                    Dim ObsGrava As String
                    Dim RetornoProcuraObs As String

                    ' A comma in the typed note number jumps back to the quantity prompt, and so
                    ' does a bare Enter once at least one note is stored in column 9.
                    If InStr(TextoDigitado, ",") > 0 Then GoTo Re_Qtde

                    If Mid(TextoDigitado, 1, 1) = Chr(0) Then
                        ValorLido = LeLista(Lista, Terminal, 9)
                        If ValorLido <> "" Then GoTo Re_Qtde

                        ' With no note stored, a bare Enter only redraws the note prompt, and
                        ' ObsGrava is empty here.
                        ObsGrava = LeLista(Lista, Terminal, 9)
' Re_Obs redraws the note prompt with the first 16 characters of ObsGrava; the not-registered path
' jumps here carrying its message instead of the notes.
Re_Obs:
                        divisores = CompletaDigitoMesaArz - Len(Mid(ObsGrava, 1, 16))
                        EnviaInputTerminal(0, Lista, 0, 9, Hub, Terminal, 1, 1, 1, Mid(ObsGrava, 1, 16) & Space(divisores) & Chr(13) & "OBS:", 1, 4, "01001", ProdutoPesavel, 0, 1)

                        Exit Function

' Re_Qtde sets stage QTDE and shows the product name from column 6 with the quantity prompt.
Re_Qtde:
                        EscreveLista(Lista, Terminal, 1, "QTDE")
                        NomeProduto = LeLista(Lista, Terminal, 6)
                        divisores = CompletaDigitoMesaArz - Len(Mid(NomeProduto, 1, 16))
                        EnviaInputTerminal(0, Lista, 0, 9, Hub, Terminal, 1, 1, 1, Mid(NomeProduto, 1, 16) & Space(divisores) & Chr(13) & "QTDE:", 1, 5, "01011", ProdutoPesavel, 0, 0)

                        Exit Function

                    Else
                        If IsNumeric(TextoDigitado) = False Then
                            ObsGrava = LeLista(Lista, Terminal, 9)
                            divisores = CompletaDigitoMesaArz - Len(Mid(ObsGrava, 1, 16))
                            EnviaInputTerminal(0, Lista, 0, 9, Hub, Terminal, 1, 1, 1, Mid(ObsGrava, 1, 16) & Space(divisores) & Chr(13) & "OBS:", 1, 4, "01001", ProdutoPesavel, 0, 1)
                            Exit Function
                        Else

                            'PROCURA AS OBSERVACOES
                            RetornoProcuraObs = ProcuraObservacao(TextoDigitado)

                            ' ProcuraObservacao gives the note text for the typed number, or an
                            ' empty string when there is none. An unknown number shows "NAO
                            ' CADASTRADA" and clears column 17.
                            If RetornoProcuraObs = "" Then

                                ObsGrava = "NAO CADASTRADA  "
                                EscreveLista(Lista, Terminal, 17, "", 2)
                                GoTo Re_Obs

                            End If

                            ' Notes build up in column 9, separated by commas: with "A" stored and
                            ' note "B" found, column 9 becomes "A,B". Only the first 16 characters
                            ' appear on screen.
                            ObsGrava = LeLista(Lista, Terminal, 9)

                            If ObsGrava <> "" Then
                                ObsGrava = LeLista(Lista, Terminal, 9) & "," & RetornoProcuraObs
                            Else
                                ObsGrava = RetornoProcuraObs
                            End If

                            EscreveLista(Lista, Terminal, 9, Trim(ObsGrava))

                            divisores = CompletaDigitoMesaArz - Len(Mid(ObsGrava, 1, 16))
                            EnviaInputTerminal(0, Lista, 0, 9, Hub, Terminal, 1, 1, 1, Mid(ObsGrava, 1, 16) & Space(divisores) & Chr(13) & "OBS:", 1, 4, _
                                               "01001", ProdutoPesavel, 0, 0)
                            EscreveLista(Lista, Terminal, 17, "", 1)

                        End If
                    End If


                Case "CONTA"

                    'SE FOR ENTER SETA PARA UMA CONTA
                    If Mid(TextoDigitado, 1, 1) = Chr(0) Then
                        ' The typed number is how many bills to ask for; a bare Enter and 0 both
                        ' mean 1. Non-numeric text gets no reply at all.
                        TextoDigitado = "1"
                    End If

                    'enviando uma conta
                    If IsNumeric(TextoDigitado) = True Then
                        If CDbl2(TextoDigitado) = 0 Then TextoDigitado = "1"

                        ' Without operator closing, ContaSolicita runs at once with an empty
                        ' operator. Both outcomes clear the row with CancelaTudo; failure shows
                        ' ComCLS.MENSAGEM_ERRO and success returns to the start prompt. With
                        ' operator closing on, the count is kept in column 20 and the stage
                        ' becomes CONTA OPERADOR.
                        If Config.Config_Conta_Fechar_Para_Operador = False Then
                            If ContaSolicita(LeLista(Lista, Terminal, 2), CDbl2(TextoDigitado), Trim(CStr(Terminal)), "") = False Then
                                CancelaTudo(Lista, Terminal)
                                EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, ComCLS.MENSAGEM_ERRO & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                                    "01" & Config_Fechamento & Config_Transferencia & "1")
                            Else
                                CancelaTudo(Lista, Terminal)

                                GoTo Re_Inicio
                            End If
                        Else
                            EscreveLista(Lista, Terminal, 1, "CONTA OPERADOR")
                            divisores = CompletaDigitoMesaArz - Len(Mid("OPERADOR:", 1, 16))
                            EnviaInputTerminal(0, Lista, 0, 20, Hub, Terminal, 1, 1, 1, Mid("OPERADOR:", 1, 16), 1, 4, "01000", , , 0)
                            EscreveLista(Lista, Terminal, 20, TextoDigitado)
                        End If
                    End If

                Case "CONTA OPERADOR"

                    ' Asks for the operator who closes the bill; a bare Enter, non-numeric text or
                    ' an unknown operator redraws the same prompt.
                    If Mid(TextoDigitado, 1, 1) = Chr(0) Then
                        EscreveLista(Lista, Terminal, 1, "CONTA OPERADOR")
                        divisores = CompletaDigitoMesaArz - Len(Mid("OPERADOR:", 1, 16))
                        EnviaInputTerminal(0, Lista, 0, 20, Hub, Terminal, 1, 1, 1, Mid("OPERADOR:", 1, 16), 1, 4, "01000", , , 0)
                        Exit Function
                    End If


                    If IsNumeric(TextoDigitado) = False Then
                        EscreveLista(Lista, Terminal, 1, "CONTA OPERADOR")
                        divisores = CompletaDigitoMesaArz - Len(Mid("OPERADOR:", 1, 16))
                        EnviaInputTerminal(0, Lista, 0, 20, Hub, Terminal, 1, 1, 1, Mid("OPERADOR:", 1, 16), 1, 4, "01000", , , 0)
                        Exit Function
                    End If

                    If ProcuraAtendente(TextoDigitado) = False Then
                        EscreveLista(Lista, Terminal, 1, "CONTA OPERADOR")
                        divisores = CompletaDigitoMesaArz - Len(Mid("OPERADOR:", 1, 16))
                        EnviaInputTerminal(0, Lista, 0, 20, Hub, Terminal, 1, 1, 1, Mid("OPERADOR:", 1, 16), 1, 4, "01000", , , 0)
                        Exit Function
                    End If

                    'seleciona conta sem fechar
                    If ContaSolicita(LeLista(Lista, Terminal, 2), CDbl(LeLista(Lista, Terminal, 20)), Trim(CStr(Terminal)), CDbl2(TextoDigitado)) = False Then
                        ' ContaSolicita received the count from column 20 (read with CDbl, not
                        ' CDbl2) and the operator number. CancelaTudo clears the row before either
                        ' the error or the start prompt is shown.
                        CancelaTudo(Lista, Terminal)
                        EnviaInputTerminal(0, Lista, 1, 2, Hub, Terminal, 1, 2, 1, ComCLS.MENSAGEM_ERRO & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                           "01" & Config_Fechamento & Config_Transferencia & "1")
                    Else
                        CancelaTudo(Lista, Terminal)
                        GoTo Re_Inicio
                    End If

                Case "TRANSFERENCIA"

                    Dim MesaOrigem As String
                    Dim MesaOri As String
                    Dim MesaDest As String

                    ' The typed number is the destination and the origin comes from column 20. A
                    ' bare Enter cancels to the start prompt. Every refusal resets the stage to
                    ' INICIO, clears column 2 and shows its reason above the start prompt.
                    If Mid(TextoDigitado, 1, 1) = Chr(0) Then GoTo Re_Inicio


                    If IsNumeric(TextoDigitado) = False Then
                        MensagemErro = "ZERO NAO ACEITO "
                        EscreveLista(Lista, Terminal, 1, "INICIO", 1)
                        EscreveLista(Lista, Terminal, 2, "", 1)
                        EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                           "01" & Config_Fechamento & Config_Transferencia & "1")
                    Else
                        ' Non-numeric text and values of 0 or less are both reported as "ZERO NAO
                        ' ACEITO"; Val reads only the leading numeric part.
                        If Val(TextoDigitado) > 0 Then
                            MesaOrigem = LeLista(Lista, Terminal, 20)
                        Else
                            MensagemErro = "ZERO NAO ACEITO "
                            EscreveLista(Lista, Terminal, 1, "INICIO", 1)
                            EscreveLista(Lista, Terminal, 2, "", 1)
                            EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, MensagemErro & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                               "01" & Config_Fechamento & Config_Transferencia & "1")
                            Exit Function
                        End If

                        ' The origin must be open, not a group's main table and not in a group,
                        ' and must have movement. The destination must not be closed. Only then
                        ' does TransferenciaMesa run.
                        If ProcuraMesaFechada(Trim(MesaOrigem)) = True Then
                            EscreveLista(Lista, Terminal, 1, "INICIO", 1)
                            EscreveLista(Lista, Terminal, 2, "", 1)
                            EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, "Origem Fechada  " & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                                       "01" & Config_Fechamento & Config_Transferencia & "1")
                        ElseIf ComCLS.ValidaNumeroAgrupada(Config.ConexaoDados, Trim(MesaOrigem)) <> "" Then
                            EscreveLista(Lista, Terminal, 1, "INICIO", 1)
                            EscreveLista(Lista, Terminal, 2, "", 1)
                            EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, "Origem Agrupada " & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                                    "01" & Config_Fechamento & Config_Transferencia & "1")

                        ElseIf ComCLS.ValidaEmAgrupamento(Config.ConexaoDados, Trim(MesaOrigem)) <> "" Then
                            EscreveLista(Lista, Terminal, 1, "INICIO", 1)
                            EscreveLista(Lista, Terminal, 2, "", 1)
                            EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, "Origem Agrupada " & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                                    "01" & Config_Fechamento & Config_Transferencia & "1")
                        Else

                            If ProcuraMesa(Trim(MesaOrigem), True) = False Then
                                EscreveLista(Lista, Terminal, 1, "INICIO", 1)
                                EscreveLista(Lista, Terminal, 2, "", 1)
                                EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, "Sem movimento ! " & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                                    "01" & Config_Fechamento & Config_Transferencia & "1")

                            Else
                                If ProcuraMesaFechada(TextoDigitado) = True Then
                                    EscreveLista(Lista, Terminal, 1, "INICIO", 1)
                                    EscreveLista(Lista, Terminal, 2, "", 1)
                                    EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, "Destino Fechada " & Chr(13) & ComCLS.FrmVenda & ":", 1, _
                                                       DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1")

                                Else
                                    MesaOri = Trim(MesaOrigem)

                                    MesaDest = RetiraCHR(Trim(TextoDigitado), Chr(0), "")

                                    If TransferenciaMesa(MesaOri, MesaDest) = False Then
                                        EscreveLista(Lista, Terminal, 1, "INICIO", 1)
                                        EscreveLista(Lista, Terminal, 2, "", 1)
                                        EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, "Erro na transf! " & Chr(13) & ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                                             "01" & Config_Fechamento & Config_Transferencia & "1")

                                    Else

                                        ' With happy hour on, the destination's group products and
                                        ' discount are recalculated after the move. If either
                                        ' fails, a transfer error is shown even though
                                        ' TransferenciaMesa has already succeeded.
                                        If Config.Config_Cartao_Happy_Hour = True Then

                                            If ComCLS.HappyGroupProduto(Config.ConexaoDados, TextoDigitado, ConfigLoja) = False Then
                                                EscreveLista(Lista, Terminal, 1, "INICIO", 1)
                                                EscreveLista(Lista, Terminal, 2, "", 1)

                                                EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, "Erro na transf! " & Chr(13) & ComCLS.FrmVenda & ":", 1, _
                                                                   DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1")

                                                Exit Function
                                            End If

                                            If ComCLS.HappyCalculaDesconto(Config.ConexaoDados, TextoDigitado, ConfigLoja) = False Then
                                                EscreveLista(Lista, Terminal, 1, "INICIO", 1)
                                                EscreveLista(Lista, Terminal, 2, "", 1)

                                                EnviaInputTerminal(1, Lista, 1, 2, Hub, Terminal, 1, 2, 1, "Erro na transf! " & Chr(13) & ComCLS.FrmVenda & ":", 1, _
                                                                   DigitoMaximoMesaArz, "01" & Config_Fechamento & Config_Transferencia & "1")

                                                Exit Function
                                            End If
                                        End If

                                        ' Success returns to INICIO with a clean start prompt.
                                        EscreveLista(Lista, Terminal, 1, "INICIO", 1)
                                        EscreveLista(Lista, Terminal, 2, "", 1)

                                        EnviaInputTerminal(0, Lista, 0, 2, Hub, Terminal, 1, 1, 1, ComCLS.FrmVenda & ":", 1, DigitoMaximoMesaArz, _
                                                           "01" & Config_Fechamento & Config_Transferencia & "1", , , 0)

                                    End If
                                End If

                            End If
                        End If
                    End If

                Case "ENTREGAR MESA"

                    ' A bare Enter or 0 is accepted as table 0 only when "Entregar Mesa Zero" is
                    ' "1" in the terminal's ini section (default "0"); otherwise it is refused and
                    ' the stage stays.
                    If Mid(TextoDigitado, 1, 1) = Chr(0) Or CDbl2(TextoDigitado) = 0 Then

                        If ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("OPERACOES TERMINAL " & CStr(Terminal), "Entregar Mesa Zero", "0", "C:\Ms\Misterchefnet\Terminais.ini") = "1" Then
                            TextoDigitado = 0
                        Else

                            EscreveLista(Lista, Terminal, 1, "ENTREGAR MESA", 2)
                            EscreveLista(Lista, Terminal, 18, "", 2)
                            EnviaInputTerminal(1, Lista, 0, 1, Hub, Terminal, 1, 1, 1, "MESA INVALIDA ! " & Chr(13) & "Entr Mesa:", 1, 6, "01000", , , 0)
                            Exit Function

                        End If
                    End If

                    ' A non-numeric table is reported with the save-error text, the stage kept and
                    ' column 18 cleared.
                    If IsNumeric(TextoDigitado) = False Then
                        EscreveLista(Lista, Terminal, 1, "ENTREGAR MESA", 2)
                        EscreveLista(Lista, Terminal, 18, "", 2)
                        EnviaInputTerminal(1, Lista, 0, 1, Hub, Terminal, 1, 1, 1, "ERRO AO GRAVAR! " & Chr(13) & "Entr Mesa:", 1, 6, "01000", , , 0)

                        Exit Function
                    End If

                    ValorLido = LeLista(Lista, Terminal, 18)

                    Codigo = LeLista(Lista, Terminal, 2)

                    ' Pdv.EntregarMesa records the delivery table first. Only if it succeeds are
                    ' the terminal's items closed with EncerraRegistros for that table. Either
                    ' failure keeps stage ENTREGAR MESA and clears column 18.
                    If ClassesMisterChefNet.Pdv.Pdv.EntregarMesa(Config.ConexaoDados, Codigo, CStr(Terminal), TextoDigitado) = False Then

                        EscreveLista(Lista, Terminal, 1, "ENTREGAR MESA", 2)
                        EscreveLista(Lista, Terminal, 18, "", 2)
                        EnviaInputTerminal(1, Lista, 0, 1, Hub, Terminal, 1, 1, 1, "ERRO AO GRAVAR! " & Chr(13) & "Entr Mesa:", 1, 6, "01000", , , 0)


                        Exit Function

                    End If

                    If EncerraRegistros(Terminal, Codigo, TextoDigitado) = False Then
                        EscreveLista(Lista, Terminal, 1, "ENTREGAR MESA", 2)
                        EscreveLista(Lista, Terminal, 18, "", 2)
                        EnviaInputTerminal(1, Lista, 0, 1, Hub, Terminal, 1, 1, 1, ComCLS.MENSAGEM_ERRO & Chr(13) & "Entr Mesa:", 1, 6, "01000", , , 0)

                        Exit Function
                    End If
                    'sai todos os produtos da mesa
                    LimpaTudo(Lista, Terminal)

                    ' After closing, the row is cleared and the start prompt follows through
                    ' Re_Inicio.
                    GoTo Re_Inicio

                Case "SENHA ATENDENTE"

                    ' The password must be numeric. ChecaInicioPrograma checks the attendant in
                    ' column 3 and the typed password for the terminal-entry program, and any
                    ' refusal redraws the password prompt.
                    If Mid(TextoDigitado, 1, 1) = Chr(0) Or TextoDigitado = "" Then

                        Codigo = LeLista(Lista, Terminal, 2)

                        divisores = CompletaDigitoMesaArz - Len(ComCLS.FrmVenda & ":" & Codigo)
                        EnviaInputTerminal(0, Lista, 1, 19, Hub, Terminal, 1, 1, 1, ComCLS.FrmVenda & ":" & Codigo & Space(divisores) & Chr(13) & "Senha:", 1, 4, "01000", , , , 1)
                        Exit Function
                    End If

                    If IsNumeric(TextoDigitado) = False Then
                        Codigo = LeLista(Lista, Terminal, 2)
                        divisores = CompletaDigitoMesaArz - Len(ComCLS.FrmVenda & ":" & Codigo)
                        EnviaInputTerminal(0, Lista, 1, 19, Hub, Terminal, 1, 1, 1, ComCLS.FrmVenda & ":" & Codigo & Space(divisores) & Chr(13) & "Senha:", 1, 4, "01000", , , , 1)
                        Exit Function
                    End If

                    If ChecaInicioPrograma("LANÇAMENTO MICROTERMINAIS", LeLista(Lista, Terminal, 3), TextoDigitado, False, Nothing, "Visualizar") = False Then
                        Codigo = LeLista(Lista, Terminal, 2)
                        divisores = CompletaDigitoMesaArz - Len(ComCLS.FrmVenda & ":" & Codigo)
                        EnviaInputTerminal(0, Lista, 1, 19, Hub, Terminal, 1, 1, 1, ComCLS.FrmVenda & ":" & Codigo & Space(divisores) & Chr(13) & "Senha:", 1, 4, "01000", , , , 1)
                        Exit Function
                    End If

                    ' Column 19 is cleared and control jumps to Inicio, which continues as if no
                    ' password had been asked.
                    EscreveLista(Lista, Terminal, 19, "", 2)
                    GoTo Inicio

            End Select

        End If

    End Function


End Module
