' Helpers for order-taking terminals: each terminal has a row in a ListView, and numbered columns
' of that row hold its order state, read and written through LeLista and EscreveLista. LimpaTudo
' resets a row, LimpaCodigo clears only the current item, and SomaItens advances the item counter
' and the guest count. Grava_Pedido reads the row to check stock and schedule, records the item as
' a sale on the table and flags it pending print. IniciaTerminais starts the hardware for the
' configured model, and TransferenciaMesa moves one table's sale to another through ComCLS.
Imports ClassesMisterChefNet
Imports Util.Conversoes.Converters

Partial Module FuncoesTerminais

    ''' <summary>
    ''' Returns Texto with every occurrence of Caracter replaced by Substituir; the ByRef arguments
    ''' are not changed.
    ''' </summary>
    Function RetiraCHR(ByRef Texto As String, ByRef Caracter As String, ByRef Substituir As String) As String
        Dim x As String
        x = Replace(Texto, Caracter, Substituir)
        Return x
    End Function

    Function TransferenciaMesa(ByRef Mesa_1 As String, ByRef Mesa_2 As String) As Boolean
        Dim nomeMesaNova As String
        TransferenciaMesa = False
        ' The sale GUID of the destination table is looked up first and passed as the last
        ' argument, so the moved items are attached to Mesa_2's sale.
        nomeMesaNova = ComCLS.GetGuidVenda(Mesa_2).ToString
        ' Any False result from the transfer leaves the function returning False; exceptions from
        ' ComCLS are not caught here and reach the caller.
        If ComCLS.TransfereNumeroMC(Mesa_1, Mesa_2, Configuracoes.Config.ConexaoDados, False, "1", "MICRO TERMINAL", ComCLS.ConfigLoja, CStr(Now), Configuracoes.Config.TerminalNumero, CStr(Now), False, Configuracoes.Config.ConfigEstado, ComCLS.FrmVenda, Configuracoes.Config.ConexaoDadosLocal, ComCLS.comTempECF, nomeMesaNova) = False Then Exit Function
        TransferenciaMesa = True
    End Function

    ''' <summary>
    ''' Increments the terminal's item counter (column 4) and, depending on column 11, the guest
    ''' count in column 10. Returns the new counter, or 0 if anything throws, because the Catch is
    ''' empty and Short defaults to 0.
    ''' </summary>
    Function SomaItens(ByRef Lista As ListView, ByRef terminal As Short) As Short
        Try
            Dim cont_item
            Dim cont_old
            cont_item = LeLista(Lista, terminal, 4)
            ' An empty counter is read as zero, so the first item on a freshly cleared row returns
            ' 1.
            If cont_item = "" Then cont_item = "0"
            cont_old = CDbl2(cont_item)
            EscreveLista(Lista, terminal, 4, cont_old + 1, 1)

            Dim auito_W
            auito_W = LeLista(Lista, terminal, 11)
            ' With column 11 empty, column 10 is incremented and the function returns at once,
            ' skipping the reset below. For example, counter "3" and column 10 "2" give counter 4
            ' and column 10 "3".
            If auito_W = "" Then
                EscreveLista(Lista, terminal, 10, CDbl2(LeLista(Lista, terminal, 10)) + 1, 1)
                Return cont_old + 1
            ElseIf CDbl2(auito_W) = 0 Then
                EscreveLista(Lista, terminal, 10, CDbl2(LeLista(Lista, terminal, 10)) + 1, 1)
            End If
            ' On the first item, column 10 is forced to 1 whatever was just added. For example,
            ' column 11 "0" and column 10 "0" give 1 after the increment and 1 again here.
            If cont_old = 0 Then
                EscreveLista(Lista, terminal, 10, 1, 1) 'Tipo de Almoço
            End If

            Return cont_old + 1
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Returns the terminal's row to its starting state: step "INICIO", counter and column 10 set
    ''' to "0", all other listed columns emptied. Column 16 is left as it is, and the function
    ''' returns Nothing.
    ''' </summary>
    Function LimpaTudo(ByRef Lista As ListView, ByRef Terminal As Short)
        EscreveLista(Lista, Terminal, 1, "INICIO", 1)
        EscreveLista(Lista, Terminal, 2, "", 1) 'Mesa
        EscreveLista(Lista, Terminal, 3, "", 1) 'Garçon

        EscreveLista(Lista, Terminal, 4, "0", 1) 'contador
        EscreveLista(Lista, Terminal, 5, "", 1) 'codigo item
        EscreveLista(Lista, Terminal, 6, "", 1) 'qtde item
        EscreveLista(Lista, Terminal, 7, "", 1) 'valor item
        EscreveLista(Lista, Terminal, 8, "", 1) 'nome do item
        EscreveLista(Lista, Terminal, 9, "", 1) 'observação
        EscreveLista(Lista, Terminal, 10, "0", 1) 'clientes
        EscreveLista(Lista, Terminal, 11, "", 1) 'auito w
        EscreveLista(Lista, Terminal, 12, "", 1) 'observação final
        EscreveLista(Lista, Terminal, 13, "", 1) 'tipo preço
        EscreveLista(Lista, Terminal, 14, "", 1) 'cartao fidelidade
        EscreveLista(Lista, Terminal, 15, "", 1) 'abre mesa
        EscreveLista(Lista, Terminal, 17, "", 1) 'data
        EscreveLista(Lista, Terminal, 18, "", 1) 'auito_C
        EscreveLista(Lista, Terminal, 19, "", 1) 'cod barra
        EscreveLista(Lista, Terminal, 20, "", 1) 'unidade
        EscreveLista(Lista, Terminal, 21, "", 1) 'auito_A
        EscreveLista(Lista, Terminal, 22, "", 1) 'auito_B
        EscreveLista(Lista, Terminal, 23, "", 1) 'CAMPOS_FUNCIONARIO_6
        EscreveLista(Lista, Terminal, 24, "", 1) 'auito_D
        EscreveLista(Lista, Terminal, 25, "", 1) 'auito_E
        EscreveLista(Lista, Terminal, 26, "", 1) 'CAMPOS_FUNCIONARIO_13
    End Function

    ''' <summary>
    ''' Clears only the current item's columns 5 to 9, keeping the table, waiter and counter, so the
    ''' next item can be entered on the same order.
    ''' </summary>
    Function LimpaCodigo(ByRef Lista As ListView, ByRef terminal As Short)
        EscreveLista(Lista, terminal, 5, "", 1) 'codigo item
        EscreveLista(Lista, terminal, 6, "", 1) 'qtde item
        EscreveLista(Lista, terminal, 7, "", 1) 'valor item
        EscreveLista(Lista, terminal, 8, "", 1) 'nome do item
        EscreveLista(Lista, terminal, 9, "", 1) 'observação
        ' The price type in column 13 survives while column 11 holds a value, so it carries over
        ' to the next item in that case.
        If LeLista(Lista, terminal, 11) = "" Then
            EscreveLista(Lista, terminal, 13, "", 1) 'tipo preço
        End If
    End Function

    ''' <summary>
    ''' Chooses the start-up routine from ConfigModeloTerminal, compared in upper case. Only
    ''' COLLETER and the two GRADUAL models run any start-up; PASSO, TERMOPRINTER and any other
    ''' model return True without touching the ports.
    ''' </summary>
    Function IniciaTerminais(ByRef Porta As Short, ByRef Canais As Short, ByRef Lista As ListView, ByRef Hubs As Short, ByRef EnderecoParalela As String, ByVal Tempo As String) As Boolean


        Select Case UCase(ConfigModeloTerminal)
            Case "COLLETER"
                If IniciarTerminalColleter(Porta, Canais, Lista, Hubs) = False Then
                    IniciaTerminais = False
                    ' A failed start shows a blocking message box before returning False, so
                    ' callers need not report the error again.
                    MsgBox("Erro ao iniciar os terminais, verifique se a serial esta configurada corretamente e o cabo esta conectado.", MsgBoxStyle.Exclamation, "Erro")
                    Exit Function
                End If
            Case "GRADUAL", "GRADUAL TCP/IP"
                If IniciarTerminalGradual(Porta, Canais, Lista, Hubs, EnderecoParalela, Tempo) = False Then
                    IniciaTerminais = False
                    MsgBox("Erro ao iniciar os terminais, verifique se a serial esta configurada corretamente e o cabo esta conectado.", MsgBoxStyle.Exclamation, "Erro")
                    Exit Function
                End If
            Case "PASSO"
            Case "TERMOPRINTER"
        End Select
        IniciaTerminais = True
    End Function

    ''' <summary>
    ''' Records the current item of the terminal's row as a sale on the table in column 2. It
    ''' returns True only after the sale and the pending-print flag are both written. MensagemErro
    ''' is filled for stock and schedule refusals; any other failure returns False with it empty.
    ''' </summary>
    Function Grava_Pedido(ByRef Lista As ListView, ByRef Terminal As Short, ByVal Primeiro_Terco As Boolean, ByVal guidVendaGravar As String) As Boolean

        Grava_Pedido = False
        MensagemErro = ""

        Try
            Dim Codigo_Item As String = CDbl2(LeLista(Lista, Terminal, 2))

            Dim codigo As String = LeLista(Lista, Terminal, 5)
            Dim qtde As String = LeLista(Lista, Terminal, 7)

            ' The lookup's result is ignored, and the Retorno fields below are read whatever it
            ' returned.
            If ComCLS.ProcuraCampos("Imposto", _
                                 "Tributo", _
                                 "Cobrar Serviço", _
                                 "Cobrar Consumação", _
                                 "Quantidade Estoque", _
                                 "Produto Composto", _
                                 "Processado", _
                                 "Estoque OnLine", _
                                 "Local Impressão", _
                                 "Desabilitar Acréscimo em Itens Delivery" _
                                 , Configuracoes.Config.ConexaoDados, "Execute Produto_Seleciona_Dados " + Util.Conversoes.Converters.crtNumero(codigo) + "," + Util.Conversoes.Converters.crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), False) = False Then
            End If

            Dim imposto As String = ComCLS.Retorno1
            Dim tributo As String = ComCLS.Retorno2
            Dim cobrar_servico As Boolean = ComCLS.Retorno3
            Dim cobrar_consumacao As Boolean = ComCLS.Retorno4
            Dim qtde_estoque As String = ComCLS.Retorno5
            Dim produto_composto As Boolean = ComCLS.Retorno6
            Dim processado As Boolean = ComCLS.Retorno7
            Dim estoqueOnline As Boolean = ComCLS.Retorno8
            Dim localimpressao As String = ComCLS.Retorno9

            ' The stock check runs when either the product or the configuration asks for online
            ' stock.
            If (estoqueOnline Or Configuracoes.Config.Config_Vendas_Baixar_Estoque_OnLine) AndAlso Not ComCLS.VerificaBaixaEstoque(Configuracoes.Config.ConexaoDados, True, codigo, qtde, Configuracoes.Config.TerminalNumero, localimpressao, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False, False, Configuracoes.Config.ConfigDataCaixa, False, False, False) Then
                ' The trailing spaces are part of the message text.
                MensagemErro = "Sem estoque!    "
                Grava_Pedido = False : Exit Function
            End If

            Dim tipo_preco As String = LeLista(Lista, Terminal, 13)
            qtde = LeLista(Lista, Terminal, 7)
            ' Quantities 92, 93 and 94 are treated as fraction codes and converted, with
            ' Primeiro_Terco passed to ComCLS.ConverteQTDE; every other quantity is used as
            ' entered.
            If CDbl2(qtde) = 92 Or CDbl2(qtde) = 93 Or CDbl2(qtde) = 94 Then
                qtde = ConverteFracaoQtde(CDbl2(qtde))
                qtde = ComCLS.ConverteQTDE(qtde, Primeiro_Terco)
            End If

            ' VendaCalculoDesconto is only consulted when no price type was set on the row; it
            ' receives tipo_preco and the product's price.
            If (Trim(tipo_preco) = "") AndAlso Not ComCLS.VendaCalculoDesconto(Configuracoes.Config.ConexaoDados, codigo, ProcuraPreco(codigo), ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Licenca_Promo, tipo_preco) Then
                MensagemErro = "Fora Horario!   "
                Exit Function
            End If

            Dim funcionario As String = LeLista(Lista, Terminal, 3)
            If funcionario = "" Then funcionario = "0"

            Dim cliente As String = LeLista(Lista, Terminal, 13)
            ' The note is cut to its first 255 characters before it is saved.
            Dim observacao As String = Left(LeLista(Lista, Terminal, 9), 255)

            Dim modo As String = LeLista(Lista, Terminal, 10)
            Dim unidade As String = LeLista(Lista, Terminal, 12)
            Dim auitoA As String = LeLista(Lista, Terminal, 21)
            Dim AuitoD As String = LeLista(Lista, Terminal, 18)
            Dim nome_produto As String = LeLista(Lista, Terminal, 22)
            ' Column 23 must hold text convertible to Boolean; otherwise the conversion throws and
            ' the Catch returns False.
            Dim abre_mesa As Boolean = LeLista(Lista, Terminal, 23)
            Dim cartao_fidelidade As String = LeLista(Lista, Terminal, 24)

            ' These writes change shared configuration, so later code reading ConfigUsuarioNome or
            ' TerminalNumero sees this terminal's waiter and number.
            Configuracoes.Config.ConfigUsuarioNome = funcionario
            Configuracoes.Config.TerminalNumero = Terminal

            Dim Nome_Usuario As String
            If ComCLS.ProcuraCampos1("Nome Funcionário", Configuracoes.Config.ConexaoDados, "SELECT [Nome Funcionário] FROM [Funcionários] WHERE [Código Funcionário] = " + Util.Conversoes.Converters.crtNumero(funcionario) + " AND [Loja] = " + Util.Conversoes.Converters.crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), False) Then
                Nome_Usuario = ComCLS.Retorno1
            Else
                ' Without a matching employee the seller name falls back to the terminal number,
                ' e.g. terminal 5 gives "TERMINAL 05".
                Nome_Usuario = "TERMINAL " & CDbl2(Terminal).ToString("00")
            End If

            With ComCLS
                ' The item is recorded with status "MESA ABERTA" and a new GUID for each call,
                ' under the sale identified by guidVendaGravar.
                If .VendeProdutoMovimento( _
                                        Configuracoes.Config.ConexaoDados, False, Codigo_Item, funcionario, codigo, qtde, tipo_preco, AuitoD, _
                                        "MESA ABERTA", _
                                         observacao, _
                                        Configuracoes.Config.ConfigPeriodo, "", "", "", "", _
                                        Nome_Usuario, Configuracoes.Config.TerminalNumero, abre_mesa, modo, "", cartao_fidelidade, "", False, "", _
                                        unidade, "", "", "", False, "", estoqueOnline, nome_produto, ClasseFuncoesGerais.ConfigLoja, False, auitoA, False, False, _
                                        Configuracoes.Config.Config_Data_Movimento_ECF, True, Configuracoes.Config.Config_Cartao_Happy_Hour, _
                                        Configuracoes.Config.Config_Vendas_Cobrar_Servico, False, 0, False, "", "" _
                                        , CStr(System.Guid.NewGuid().ToString()) _
                                        , Nothing _
                                        , 0, Nothing, Nothing, guidVendaGravar, 0D, 0D, 0
                                ) _
                Then
                Else
                    Grava_Pedido = False : Exit Function
                End If
            End With
            Dim sql As String = ""
            ' The newest movement row of this table is taken as the item just recorded, so the
            ' pending-print update below targets it.
            sql = "  SELECT max([contador unico]) AS contador FROM [Movimentação] "
            sql = sql + " WHERE [Mesa]=" + Codigo_Item
            ' Throwing here sends control to the Catch, so the function returns False even though
            ' the sale row was already written.
            If ComCLS.ProcuraCampos1("contador", Configuracoes.Config.ConexaoDados, sql, False) = False Then Throw New Exception()

            Dim Contador As Integer = CInt(ComCLS.Retorno1)
            sql = "Execute Movimentacao_Update_ImpressoPendente " & CStr(Contador)
            BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sql, False, True, False)

            Grava_Pedido = True

        Catch ex As Exception

        End Try


    End Function


End Module
