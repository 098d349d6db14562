' Handles keyboard entry of items into a delivery order and, when this terminal works as a
' delivery central, asks the store before an item is added. KeyDown (action keys) and KeyUp
' (letter shortcuts and live lookup) dispatch keys typed in txtInputDado. Both lead to
' VendeItemProduto, which loads the product, applies price, fraction, stock and zero-price rules,
' records the movement, and refreshes the list and the totals. ValidaCentral inserts a central
' operation row and polls the database for the store's answer for a configurable number of
' seconds; on every exit path it tries to remove that row through EntregaCentral. Form state
' carries data between these steps: the Armazena* fields, PedidoComecou, itemNumero, and
' PBOperacoes.Text as the current input mode.
Imports System.Data.OleDb
Imports ClassesMisterChefNet.Conexao
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports SegurancaMisterChef
Imports Pelvatra.Componentes.ACBr
Imports Util

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm


    '********************************** Function ValidaCentral ****************************************
    Private Function ValidaCentral(ByVal MsgErro As Integer) As Boolean
        ' Asks the store whether the current order (txtPedido.Tag) may still be changed and
        ' returns True when it may. MsgErro picks the wording of a refusal: 1 for adding a
        ' product, 2 for cancelling the order, 3 for cancelling a product. Other values show no
        ' refusal and polling goes on. Returns False when the row cannot be inserted, when the
        ' store refuses, when the user answers No after the timeout, or after an exception is
        ' shown.
        Dim Retorno As Boolean = False
        ' Cleared only when the timeout path has already removed the operation row, so the Finally
        ' block does not remove it again.
        Dim ValidaExecuta As Boolean = True
        Try
            Dim Contador As Integer
            Dim Intervalo As Integer
            Dim TempoResposta As String
            Dim Executar As String


            ' Registers the request for the store in the central operation table. If this fails
            ' the function ends with False, and the Finally block still tries to remove the row
            ' and hides the wait indicator.
            If UsarCLS.OperacaoCEInsert(UsarCLS.ConexaoDados, txtPedido.Tag, EntregaCentralLoja, False, False, False, False, True, False, False, False, False) = False Then
                Retorno = False
                Exit Function
            End If


            ' Shows the wait indicator and lets the form update, then gives the store one second
            ' before the first query.
            PwbAguarde.Visible = True
            FrmEvento()
            Sleep(1000)

            Contador = 0
            Intervalo = 0

            ' Seconds to wait for the store's answer, read from the Entregas section of the
            ' configuration file; "15" when absent.
            TempoResposta = ReadConfig("Entregas", "TempoResposta", "15", UsarCLS.arqConfig)


            ' Matches only rows where the store has set at least one of the three flags, so a row
            ' that is found always carries an answer.
            Executar = "SELECT * FROM [Operacao Central de Entrega] WHERE [Nº Cupom] = " & UsarCLS.C_numCampo(txtPedido.Tag, False) & " AND ([Pedido Bloqueado] = 1 OR [Pedido Nao Bloqueado] = 1 OR [Pedido Expedido] = 1)"


            ' With the default 15 the loop runs 14 times. Each pass without an answer sleeps one
            ' second, which together with the sleep above gives about 15 seconds of waiting. A
            ' non-numeric setting makes Int throw, and the Catch block shows the message.
            For Contador = 2 To Int(TempoResposta)
                ' Reads Pedido Expedido, Pedido Nao Bloqueado and Pedido Bloqueado into Retorno1,
                ' Retorno2 and Retorno3 in that order. While no answer row exists yet, waits a
                ' second and tries again.
                If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, Executar, False, False, "Pedido Expedido", "Pedido Nao Bloqueado", "Pedido Bloqueado", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then
                    Sleep(1000)
                    GoTo Loop1
                End If
                ' First flag (Pedido Expedido) set means the store has already dispatched the
                ' order, and the change is refused with a warning; 48 is the exclamation icon.
                If CBool2(UsarCLS.Retorno1) = True Then
                    Select Case MsgErro
                        Case 1
                            MsgBox("O produto não pode ser adicionado no pedido porque a loja já fez sua expedição !", 48, UsarCLS.paf_nome)
                            GoTo Sair
                        Case 2
                            MsgBox("O pedido não pode ser cancelado porque a loja já fez sua expedição !", 48, UsarCLS.paf_nome)
                            GoTo Sair
                        Case 3
                            MsgBox("O produto não pode ser cancelado do pedido porque a loja já fez sua expedição !", 48, UsarCLS.paf_nome)
                            GoTo Sair
                    End Select
                End If


                ' Second flag (Pedido Nao Bloqueado) set means the order is reported as in use at
                ' the store, and the change is refused.
                If CBool2(UsarCLS.Retorno2) = True Then
                    Select Case MsgErro
                        Case 1
                            MsgBox("O produto não pode ser adicionado no pedido porque ele está sendo usado pela loja no momento !", 48, UsarCLS.paf_nome)
                            GoTo Sair
                        Case 2
                            MsgBox("O pedido não pode ser cancelado porque ele está sendo usado pela loja no momento !", 48, UsarCLS.paf_nome)
                            GoTo Sair
                        Case 3
                            MsgBox("O produto não pode ser cancelado do pedido porque ele está sendo usado pela loja no momento !", 48, UsarCLS.paf_nome)
                            GoTo Sair
                    End Select
                End If


                ' Third flag (Pedido Bloqueado) set is the only answer that allows the change.
                If CBool2(UsarCLS.Retorno3) = True Then
                    Retorno = True
                    GoTo Sair
                End If
Loop1:
            Next
            ' On timeout the operation row is removed here; if that works, FrmNullo runs and the
            ' Finally block skips the second removal.
            If EntregaCentral() = True Then
                FrmNullo()
                ValidaExecuta = False
            End If
            ' 292 is Yes/No with a question icon and No as the default button, and 6 is the Yes
            ' answer, so the operator can still go ahead after the warning.
            If MsgBox("Não foi possível obter resposta da loja, verifique a conexão de internet em ambas as partes (loja e central)." & Chr(13) & "Caso ainda queira inserir o produto no pedido, tenha certeza de que o mesmo não foi expedido na loja, caso contrário isso poderá causar problemas, continuar ?", 292, UsarCLS.paf_nome) = 6 Then
                Retorno = True
            Else
                Retorno = False
            End If
Sair:
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, including refusals and exceptions, so the request row does not
            ' stay in the table for the store.
            If ValidaExecuta = True Then
                EntregaCentral()
            End If
            PwbAguarde.Visible = False
            FrmEvento()
        End Try
        Return Retorno
    End Function


#Region " EntregaCentral "


    '********************************** Function EntregaCentral ****************************************
    Private Function EntregaCentral() As Boolean
        ' Removes the current order's request from the central operation table for store
        ' EntregaCentralLoja. Returns the delete result, or False after showing an exception.
        Dim Retorno As Boolean = False
        Try
            If UsarCLS.OperacaoCEDelete(UsarCLS.ConexaoDados, txtPedido.Tag, EntregaCentralLoja, False, False, False, False, True, True, True, True, False) = True Then
                Retorno = True
            Else
                Retorno = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function


    '********************************** Function StatusCentral ****************************************
    Private Function StatusCentral(ByVal NumeroPedido As String, ByVal NumeroLoja As String) As Boolean
        ' Inserts a status request for the given order and store with only the last option flag
        ' set. Returns the insert result, or False after showing an exception.
        Dim Retorno As Boolean = False
        Try
            If UsarCLS.OperacaoCEInsert(UsarCLS.ConexaoDados, NumeroPedido, NumeroLoja, False, False, False, False, False, False, False, False, True) = True Then
                Retorno = True
            Else
                Retorno = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function


#End Region


#Region "txtInputDado"
    ''' <summary>
    ''' Sells the product in ArmazenaCodigo with ArmazenaQuantidade: loads its data, applies price,
    ''' fraction, stock and zero-price rules, records the movement, adds it to lstProduto and
    ''' recalculates the totals. Returns True only when every step succeeds; each Exit Try or Exit
    ''' Function leaves the default False. Deleta clears the stored product fields afterwards, and
    ''' ItemCortesia skips the promotional price check.
    ''' </summary>
    Private Function VendeItemProduto(ByVal Deleta As Boolean, ByVal ItemCortesia As Boolean) As Boolean


        '******************************** Dimensiona&Iguala variaveis ****************************************
        Dim Retorno As Boolean = False

        Dim CobraServico As Boolean
        Dim CobraConsumacao As Boolean
        Dim ProdutoComposto As Boolean
        Dim ItemProcessado As Boolean

        Dim ControleEstoque As Boolean

        Dim ImpostoProduto As String
        Dim TributoProduto As String
        Dim LocalImpressao As String
        Dim QuantidadeEstoque As String
        Dim UnidProduto As String

        Dim ImpProm As String
        Dim AddProdutoDescontos As String
        Dim ImprimeProdutoCortesia As String

        Dim MsgExigeObs As String

        Try
            '*************************** BASE DE DADOS DE PRODUTOS ONLINE ***********************************
            If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado And UsarCLS.Config_Entrega_Central_de_Entrega_Central = True Then
                ' On a central terminal the store is asked only before the order has started and
                ' for items that are not new. A refusal clears the quantity and stops the sale.
                If PedidoComecou = False Then
                    If itemNovo = False Then
                        If ValidaCentral(1) = False Then
                            FrmClearQTDE()
                            Exit Function
                        End If
                    End If
                End If
            End If

            '******************************** Procura Dados do Produto ****************************************
            If UsarCLS.ProcuraCampos20("Imposto", "Tributo", "Cobrar Serviço", "Cobrar Consumação", "Quantidade Estoque", "Produto Composto", "Processado", "Estoque OnLine", "Local Impressão", _
                "", "Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "Subgrupo", _
                "Exige Observação", "Unidade", "", UsarCLS.ConexaoDados, "Execute Produto_Seleciona_Dados " & FuncoesDados.crtNumero(ArmazenaCodigo) & "," & FuncoesDados.crtNumero(UsarCLS.ConfigLoja), False) = False Then
                FrmClearQTDE()
                Exit Try
            End If

            ' Results arrive in Retorno1 to Retorno19 in the order the fields were requested.
            ' Positions 10 and 20 are empty placeholders, 14 (Créditos) is not read, and 15 (Preço
            ' Venda) is passed to the price calculation below.
            ImpostoProduto = UsarCLS.Retorno1

            TributoProduto = UsarCLS.Retorno2

            CobraServico = CBool(UsarCLS.Retorno3)

            CobraConsumacao = CBool(UsarCLS.Retorno4)

            QuantidadeEstoque = UsarCLS.Retorno5

            ProdutoComposto = CBool(UsarCLS.Retorno6)

            ItemProcessado = CBool(UsarCLS.Retorno7)

            ControleEstoque = CBool(UsarCLS.Retorno8)

            LocalImpressao = UsarCLS.Retorno9

            ArmazenaProduto = UsarCLS.Retorno11

            ArmazenaPesavel = CBool(UsarCLS.Retorno12)


            ' AnalisaTeclaAtalho compares the typed quantity with this limit when it is greater
            ' than zero.
            ArmazenaQtdeMaxima = UsarCLS.Retorno13

            ArmazenaVendaFracionada = CBool(UsarCLS.Retorno16)
            ArmazenaSubgrupo = UsarCLS.Retorno17

            ArmazenaExigeObservacao = CBool2(UsarCLS.Retorno18)

            UnidProduto = UsarCLS.Retorno19

            '******************************** Verifica Se Pode Vender o Produto ****************************************
            If (ItemCortesia = False) Then
                ' Courtesy items and one-third items keep the price already in ArmazenaPreco.
                ' Other items pass the list price to VendaCalculoDesconto, and a False result is
                ' reported as the product being sellable only in its promotional hours.
                If (ArmazenaUmTerco = False) Then
                    If UsarCLS.VendaCalculoDesconto(UsarCLS.ConexaoDados, ArmazenaCodigo, UsarCLS.Retorno15, UsarCLS.ConfigLoja, ComPromo, ArmazenaPreco) = False Then
                        MsgBox("O produto só pode ser vendido em seu horário promocional !", 48, UsarCLS.paf_nome)
                        Exit Try
                    End If
                End If
            End If

            '******************************** Verifica Erro Preco Venda ****************************************
            If Trim(ArmazenaPreco) = "" Then
                ' A blank price stops the sale before anything is recorded.
                MsgBox("Ocorreu um erro no calculo do preço do produto !", 16, UsarCLS.paf_nome)
                Exit Try
            End If

            '******************************** Verifica Se Permite Venda Fracionada ****************************************
            If ArmazenaVendaFracionada = False And ArmazenaPesavel = False Then
                ' Products that are neither fractional nor weighable need a whole quantity;
                ' otherwise the input returns to Quantidade mode for a new entry.
                If UsarCLS.VerificaVendaFracionada(ArmazenaQuantidade) = False Then
                    FrmClearQTDE()
                    MsgBox("Este produto não permite quantidade fracionada !", 48, UsarCLS.paf_nome)
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade", 6, "")
                    Exit Try
                End If
            End If


            ' Stock is checked online only when both the product and the configuration ask for it.
            ' Otherwise the flag is cleared, so the value later passed to VendeProdutoMovimento
            ' reflects both conditions.
            If (ControleEstoque = True And UsarCLS.Config_Vendas_Baixar_Estoque_OnLine = True) Then
                If UsarCLS.VerificaBaixaEstoque( _
                    UsarCLS.ConexaoDados, _
                    True, _
                    ArmazenaCodigo, _
                    ArmazenaQuantidade, _
                    UsarCLS.TerminalNumero, _
                    LocalImpressao, _
                    UsarCLS.ConfigLoja, _
                    False, _
                    False) _
                = False Then
                    FrmClearQTDE()
                    Exit Function
                End If
            Else
                ControleEstoque = False
            End If

            '******************************** Verifica Se É Preço Zero ****************************************
            If UsarCLS.UsandoECF And (UsarCLS.Config_Vendas_Regime_Especial = False) And (UsarCLS.Config_Perifericos_ECF_Restaurante = True) Then
                ' Applies only when UsandoECF and Config_Perifericos_ECF_Restaurante are set and
                ' Config_Vendas_Regime_Especial is off; there a price of 0 or below is refused.
                If C_dblCampo(ArmazenaPreco) <= 0 Then
                    MsgBox("Preço zero não é permitido !", 48, UsarCLS.paf_nome)
                    Exit Try
                End If
            End If

            Dim Teste2 As Boolean

            ' Teste2 is True only when Config_Entrega_Imprimir_Cupom_Expedicao is off and
            ' UsandoECF is set. Printing on gives False; printing off with UsandoECF gives True;
            ' printing off without it gives False. The value goes to VendeProdutoMovimento.
            If UsarCLS.Config_Entrega_Imprimir_Cupom_Expedicao = True Then
                Teste2 = False
            Else
                If UsarCLS.UsandoECF Then
                    Teste2 = True
                Else
                    Teste2 = False
                End If
            End If


            ' When the operator is not asked for, the logged-in user is recorded; otherwise
            ' ArmazenaOperador keeps the value entered earlier.
            If UsarCLS.Config_Entrega_Pedir_Operador = False Then
                '******************************** Pega Nome do Operador ****************************************
                ArmazenaOperador = UsarCLS.ConfigUsuarioNome
            End If


            '*************************************** CONTA ITENS *********************************************

            txtContadorInteiros.Text = C_dblCampo(txtContadorInteiros.Text) + 1

            '******************************** Vende Item ****************************************
            If UsarCLS.VendeProdutoMovimento( _
            UsarCLS.ConexaoDados, _
            False, _
            itemNumero, _
            "", _
            ArmazenaCodigo, _
            ArmazenaQuantidade, _
            ArmazenaPreco, _
            ArmazenaEntregarNaMesa, _
            "ENTREGA", _
            ArmazenaObservacao, _
            UsarCLS.ConfigPeriodo, _
            txtObs.Text, _
            txtTelefone.Text, _
            txtNome.Text, _
            "", _
            ArmazenaOperador, _
            UsarCLS.TerminalNumero, _
            ArmazenaUmTerco, _
            txtContadorInteiros.Text, _
            "", _
            ArmazenaPromotor, _
            txtTaxaReal.Text, _
            False, _
            "", _
            itemCodigoCliente, _
            "", _
            "", _
            "", _
            False, _
            "", _
            ControleEstoque, _
            ArmazenaTablita, _
            UsarCLS.ConfigLoja, _
            False, _
            itemLojaCliente, _
            Teste2, _
            False, _
            UsarCLS.Config_Data_Movimento_ECF, _
            False, _
            UsarCLS.Config_Cartao_Happy_Hour, _
            UsarCLS.Config_Vendas_Cobrar_Servico, _
            False, _
            0) _
             = False Then

                ' If the movement cannot be recorded, the item is neither listed nor totalled.
                Return False

            End If


            '******************************** Lista Produto ****************************************

            If ProdutoListaADD(lstProduto, ArmazenaCodigo, ArmazenaProduto, ArmazenaQuantidade, ArmazenaPreco, "", txtContadorInteiros.Text, Now.ToShortTimeString, ArmazenaPromotor, ArmazenaObservacao, 2, False, 1, VazioTxt, False, UnidProduto) = False Then
                ' lstProduto gets the item with the current time as its time column; a failure
                ' here returns False.
                Return False
            End If

            ' The item counter was raised by one before the movement was recorded (3 becomes 4),
            ' and that same value numbers the item in the movement and in the list. It is copied
            ' here to NumeroContadorGlobal.
            NumeroContadorGlobal = txtContadorInteiros.Text

            '******************************** Calcula Numero ****************************************
            If PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, txtTaxaReal.Text) = False Then
                ' Recomputes subtotal, service, discount, delivery fee and total from itemNumero
                ' and txtTaxaReal. On failure the form is cleared with FrmErase and False is
                ' returned.
                FrmErase()
                Exit Function
            End If

            '******************************** Verifica Se Deleta Item ****************************************
            If Deleta = True Then
                '******************************** Apaga Armazena Produto ****************************************
                LimpaArmazenaProdutos()
            End If

            Return True

        Catch ex As Exception
            ' Exceptions are shown and the function ends with its default False.
            MsgBox(ex.Message)
        End Try
    End Function

    '********************************** SUB txtInputDado_TextChanged ****************************************
    Private Sub txtInputDado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInputDado.TextChanged
        ' In the Código, Entregador and Operador modes, emptying the input also clears the
        ' PBExibicao display. Other modes are left alone and exceptions are ignored.
        Try
            Select Case PBOperacoes.Text
                Case "Código", "Entregador", "Operador"

                    If txtInputDado.Text = "" Then
                        PBExibicao.Text = ""
                        Exit Sub
                    End If
            End Select

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Turns special keys in txtInputDado into actions. Each action key disables the box, calls its
    ''' handler, calls LimpaeFoco on the box and exits, so one key press runs at most one action.
    ''' Codes are Windows virtual keys: 37 Left, 32 Space, 13 Enter, 36 Home, 106 keypad multiply,
    ''' 34 PageDown, 33 PageUp, 35 End, 45 Insert.
    ''' </summary>
    Private Sub txtInputDado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyDown
        ' Names this routine for the error message and error log built in the Catch block.
        UsarCLS.RotinaErro = "txtInputDado_KeyDown1"
        Try

            ' Left arrow moves focus to the product list; a failure to focus is ignored.
            If e.KeyCode = 37 Then
                Try
                    lstProduto.Focus()
                Catch ex As Exception
                End Try
                Exit Sub
            End If

            '******************************** Escape ****************************************
            If e.KeyValue = Keys.Escape And TEFAtivado = False Then
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaEsc()
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' Space calls AbreCardapio without disabling the box.
            If e.KeyCode = 32 Then
                e.Handled = False
                AbreCardapio()
                Exit Sub
            End If

            '******************************** Enter ****************************************
            If e.KeyValue = 13 Then
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaEnter()
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' Home opens and reloads the customer through ClienteAlteraDado; its result is not
            ' used.
            If e.KeyValue = 36 Then
                txtInputDado.Enabled = False
                e.Handled = False
                ClienteAlteraDado(False)
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            '******************************** + ****************************************
            If e.KeyValue = Keys.Oemplus Or e.KeyCode = Keys.Add Then
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaMais()
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            '******************************** - ****************************************
            If e.KeyValue = Keys.OemMinus Or e.KeyCode = Keys.Subtract Then
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaMenos()
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            '******************************** * ****************************************
            If e.KeyValue = 106 Then
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaAsterisco()
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            '******************************** / ****************************************
            If e.KeyValue = Keys.Divide Then
                ' Unlike the other action keys, AnalisaBarra runs before the box is disabled.
                AnalisaBarra()
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If


            ' PageDown calls BtAtendimentoEspera; PageUp, End and Insert below only disable the
            ' box and call LimpaeFoco.
            If e.KeyValue = 34 Then
                txtInputDado.Enabled = False
                e.Handled = False
                BtAtendimentoEspera()
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            If e.KeyValue = 33 Then
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            If e.KeyValue = 36 Then
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            If e.KeyValue = 35 Then
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            If e.KeyValue = 45 Then
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If


        Catch ex As Exception
            ' Errors are both shown to the user and logged.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sells a product through a one-letter terminal shortcut. Acts only in Código mode with an
    ''' empty input box, otherwise returns False; an empty Atalho returns True without doing
    ''' anything. Returns False when no product in this store has that shortcut, when
    ''' SelecionaProdutoDigitado rejects it, when the quantity exceeds the limit, or when the sale
    ''' fails.
    ''' </summary>
    Private Function AnalisaTeclaAtalho(ByVal Atalho As String) As Boolean

        Dim Retorno As Boolean = False

        Try
            If PBOperacoes.Text <> "Código" Or txtInputDado.Text <> "" Then Return False

            If Atalho <> "" Then

                ' Single quotes in the letter are doubled before it goes into the SQL text, and
                ' the lookup is limited to the configured store.
                If UsarCLS.ProcuraCampos1("Código Produto", UsarCLS.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Tecla Terminal] = '" & Replace(Atalho, "'", "''") & "' AND [Loja] = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                    Exit Function
                End If

                ' The code found is placed in the input box, and DoEvents lets pending window
                ' messages run before SelecionaProdutoDigitado reads it.
                txtInputDado.Text = UsarCLS.Retorno1

                Application.DoEvents()
                If SelecionaProdutoDigitado() = False Then
                    Exit Function
                End If
                ' Without the "shortcut without quantity" option, or for weighable products, the
                ' normal Enter path takes over; otherwise the product is sold at once.
                If UsarCLS.Config_Vendas_Atalho_Sem_Quantidade = False Or ArmazenaPesavel = True Then
                    AnalisaEnter()
                Else
                    ArmazenaCodigo = txtInputDado.Text
                    ' A blank quantity becomes 1 and skips the limit check. A typed quantity is
                    ' checked only when ArmazenaQtdeMaxima is above zero: 5 against a limit of 3
                    ' is refused and the input returns to Quantidade mode.
                    If ArmazenaQuantidade = "" Then
                        ArmazenaQuantidade = "1"
                    Else
                        If ArmazenaQtdeMaxima > 0 Then
                            If CDbl(ArmazenaQuantidade) > CDbl(ArmazenaQtdeMaxima) Then
                                MontaMsgBox("Qtde máxima permitida: " & ArmazenaQtdeMaxima, 2, UsarCLS.paf_nome)
                                MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade", 6, "")
                                FrmClearQTDE()
                                Exit Function
                            End If
                        End If
                    End If
                    ' Deleta = True clears the stored product after the sale. The input then goes
                    ' back to Código mode, and setting PedidoComecou makes later VendeItemProduto
                    ' calls skip the store check.
                    If VendeItemProduto(True, False) = False Then
                        Return False
                    End If
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                    PedidoComecou = True
                End If
            End If

            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Opens the customer screen for the customer in txtCodigo, then reloads that customer from
    ''' Clientes into the form and recomputes the totals with the customer's delivery fee. Does
    ''' nothing without a customer code, and its caller in KeyDown does not use the result.
    ''' </summary>
    Private Function ClienteAlteraDado(ByVal CampoFaltaArz As Boolean) As Boolean
        UsarCLS.RotinaErro = "ClienteAlteraDado"
        Dim Retorno As Boolean = False
        Try
            If txtCodigo.Text = "" Then Return False

            ' CampoFaltaArz is passed on to TelaClientesEntrega; if that screen returns False,
            ' nothing is reloaded.
            If TelaClientesEntrega(txtTelefone.Text, False, txtCodigo.Text, CampoFaltaArz) = False Then Exit Function
            ' Val turns a non-numeric code into 0, and the search is limited to itemBuscaLoja.
            ' Taxa Entrega and Cartão de Crédito are requested twice, and the fee is read from the
            ' second Taxa Entrega (Retorno14).
            If UsarCLS.ProcuraCampos20("Telefone", "Nome Cliente", "Endereço", "Bairro", "CEP", "Cartão de Crédito", "Observação", "Taxa Entrega", "Código Segurança Cartão", "Validade Cartão", "CPF", "CGC", "Homem", "Taxa Entrega", "Cartão de Crédito", "Numero", "Complemento", "", "", "", UsarCLS.ConexaoDados, "SELECT * FROM Clientes WHERE [Código Cliente] = " & Val(txtCodigo.Text) & " AND Loja = " & itemBuscaLoja, False) = False Then
                MontaMsgBox("Erro ao recarregar os dados do cliente !", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            txtTelefone.Text = UsarCLS.Retorno1
            txtNome.Text = UsarCLS.Retorno2
            txtEndereco.Text = UsarCLS.Retorno3
            txtBairro.Text = UsarCLS.Retorno4
            txtObs.Text = UsarCLS.Retorno7
            txtCartaoCredito.Text = UsarCLS.Retorno6
            ' The formatted fee is copied to txtTaxaReal, the value used by PropertyCalculaNumero
            ' and VendeItemProduto. CDbl throws on a non-numeric fee, and the Catch block reports
            ' it.
            txtTaxaCliente.Text = FormataPreco(CDbl(UsarCLS.Retorno14))
            txtTaxaReal.Text = txtTaxaCliente.Text
            txtCPF.Text = UsarCLS.Retorno11
            txtCNPJ.Text = UsarCLS.Retorno12

            txtNumero.Text = UsarCLS.Retorno16
            txtComplemento.Text = UsarCLS.Retorno17

            ' On success focus returns to the input box; on failure an error message is shown.
            If PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, txtTaxaReal.Text) = True Then
                LimpaeFoco(txtInputDado, False)
                Exit Function
            Else
                MontaMsgBox("Erro ao calcular o total do pedido !", 3, UsarCLS.paf_nome)
                Exit Function
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reacts after a key is released. In Código mode a plain letter A–Z (codes 65–90, without Ctrl
    ''' or Shift) runs its shortcut, and any other key re-runs the product lookup on the typed text.
    ''' In the Entregador, Atendente Repique and Operador modes the typed text is looked up as an
    ''' attendant. Errors are ignored.
    ''' </summary>
    Private Sub txtInputDado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyUp

        Try

            Select Case PBOperacoes.Text
                Case "Código"
                    If e.KeyValue >= 65 And e.KeyValue <= 90 And e.Control = False And e.Shift = False Then
                        txtInputDado.Enabled = False
                        e.Handled = False
                        ' Chr of the key code gives the upper-case letter, so shortcuts are always
                        ' looked up with an upper-case value.
                        AnalisaTeclaAtalho(Chr(e.KeyValue))
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If
                    SelecionaProdutoDigitado()

                Case "Entregador", "Atendente Repique", "Operador"
                    SelecionaAtendenteDigitado()

            End Select


        Catch ex As Exception
        End Try
    End Sub

#End Region


End Class
