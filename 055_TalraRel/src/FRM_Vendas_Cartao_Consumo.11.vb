' Drives item sales at the card and consumption sales screen, keyed from the single input box
' txtInputDado, whose meaning is set by the mode text in PBOperacoes (for example "Código",
' "Quantidade", "Atendente" or "Nº Pessoas"). Keystrokes in KeyDown and KeyUp are routed to the
' Analisa* handlers, to live product or employee lookups that show a name in PBExibicao, or to
' letter shortcuts that can sell an item directly. Product data found by lookup is kept in
' form-level Armazena* fields, which VendeItemProduto later reads to check price, fractions, age,
' limit or balance and stock. It then registers the item on the fiscal printer when configured,
' writes the sale movement and recalculates totals. The bill-closing menus share one two-step
' routine: the first call asks for the bill and a later call, in "Nº Pessoas" mode, closes it.
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Threading.Thread
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Vendendo"

#Region "Vende Item"
    ''' <summary>
    ''' Returns True only when every step passes, whatever the name of the Cancela flag suggests;
    ''' any failed check or exception jumps to Sai and leaves it False. Quantity, code and price
    ''' come from the Armazena* fields filled earlier by the lookup and quantity steps.
    ''' </summary>
    Private Function VendeItemProduto(ByVal Apaga As Boolean) As Boolean
        Dim Cancela As Boolean = False
        Try
            ' The result columns come back in UsarCLS.Retorno1 to Retorno18, in the order the
            ' field names are listed, and the lines below read them by slot number. Reordering or
            ' inserting a name here shifts every later assignment. If the product is not found,
            ' the quantity is cleared and the sale stops.
            If Not UsarCLS.ProcuraCampos20("Imposto", "Tributo", "Cobrar Serviço", "Cobrar Consumação", "Quantidade Estoque", "Produto Composto", "Processado", "Estoque OnLine",
                "Local Impressão", "Menor de Idade", "Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada",
                "Subgrupo", "Exige Observação", Nothing, Nothing, ConexaoFuncoesDados,
                "Execute Produto_Seleciona_Dados " & FuncoesDados.Formata_Numerico_Dados(ArmazenaCodigo) & "," & FuncoesDados.Formata_Numerico_Dados(UsarCLS.ConfigLoja), False) Then FrmClearQTDE() : GoTo Sai

            ' Service is counted for this item only when the terminal charges service at all;
            ' otherwise it is False whatever the product row says.
            Dim Serv As Boolean = If(Not UsarCLS.Config_Vendas_Cobrar_Servico, False, CBool2(UsarCLS.Retorno3))
            Dim UmTerco As String = UsarCLS.Retorno1
            Dim Imposto As String = UsarCLS.Retorno2
            Dim EstoqueOnLine As Boolean
            Dim BaixaEstoque As Boolean
            Dim Impresso As String
            Dim MenorIdade As String
            Dim Produto As String
            Dim Pesavel As Boolean
            Dim Consumacao As Boolean
            Dim Composto As Boolean
            Dim Aceita As Boolean

            Consumacao = CBool2(UsarCLS.Retorno4)
            Impresso = UsarCLS.Retorno5
            Composto = CBool2(UsarCLS.Retorno6)
            BaixaEstoque = CBool2(UsarCLS.Retorno7)
            EstoqueOnLine = CBool2(UsarCLS.Retorno8)
            MenorIdade = UsarCLS.Retorno9
            Aceita = CBool2(UsarCLS.Retorno10)
            Produto = UsarCLS.Retorno11
            Pesavel = UsarCLS.Retorno12
            ArmazenaQtdeMaxima = UsarCLS.Retorno13
            ArmazenaPermitirVendaFracionada = UsarCLS.Retorno16
            ArmazenaSubgrupo = UsarCLS.Retorno17
            ArmazenaExigeObservacao = CBool2(UsarCLS.Retorno18)
            ArmazenaProduto = Produto
            ArmazenaPesavel = Pesavel

            ' When ArmazenaUmTerco is not set, the price is worked out by VendaCalculoDesconto
            ' from the row's slot 15 value and the promotion rules. A False result means the
            ' product may only be sold during its promotional hours.
            If Not ArmazenaUmTerco Then
                If Not UsarCLS.VendaCalculoDesconto(UsarCLS.ConexaoDados, ArmazenaCodigo, UsarCLS.Retorno15, UsarCLS.ConfigLoja, ComPromo, ArmazenaPreco) Then MsgBox("O produto só pode ser vendido em seu horário promocional !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : GoTo Sai
            End If
            ' This guards the arithmetic below, since a blank price would make the limit and
            ' balance totals meaningless.
            If Trim(ArmazenaPreco) = "" Then MsgBox("Ocorreu um erro no calculo do preço do produto !", MsgBoxStyle.Critical, UsarCLS.paf_nome) : GoTo Sai

            ' Whole-quantity checking applies only when the product neither allows fractions nor
            ' is weighable. On failure the input switches back to "Quantidade" mode so the
            ' operator can retype it.
            If Not ArmazenaPermitirVendaFracionada And Not ArmazenaPesavel Then
                If Not UsarCLS.VerificaVendaFracionada(ArmazenaQuantidade) Then
                    FrmClearQTDE()
                    MsgBox("Este produto não permite quantidade fracionada !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    FuncoesDados.MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade", 6, "")
                    GoTo Sai
                End If
            End If

            ' Age control is enforced only for card sales with gate registration enabled, and only
            ' when the card belongs to a minor and the product row does not allow sale to minors.
            If UsarCLS.FrmVenda = "Cartão" And UsarCLS.Config_Cartao_Cadastro_Portaria Then
                If UsarCLS.Config_Cartao_Controle_Menor_Idade And ArzFuncaoMenorIdade And Not Aceita Then FrmClearQTDE() : MsgBox("A venda deste produto não é permitido para menor de idade !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : GoTo Sai
            End If

            ' Post-paid cards are checked against their credit limit and pre-paid cards against
            ' their balance, never both. Total is the line value converted to a string, for
            ' example price 12.50 times quantity 2 gives "25".
            If UsarCLS.Config_Cartao_Limite And Not ArmazenaFuncaoPrePago Then
                Dim Total As String
                Total = CDbl2(ArmazenaPreco) * CDbl2(ArmazenaQuantidade)
                If Not UsarCLS.ConsultaLimiteDisponivel(txtMesa.Text, Total, ArmazenaFuncaoLimite, True, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior) Then FrmClearQTDE() : GoTo Sai
            ElseIf UsarCLS.FrmVenda = "Cartão" And UsarCLS.Config_Cartao_Pre_Pago And ArmazenaFuncaoPrePago Then
                Dim Total As String
                Total = CDbl2(ArmazenaPreco) * CDbl2(ArmazenaQuantidade)
                If Not UsarCLS.ConsultaSaldoDisponivel(txtMesa.Text, Total, ArmazenaCodigoCliente, ArmazenaLojaCliente, True, Serv, False,
                    UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, UsarCLS.Config_Vendas_Valor_Servico, UsarCLS.Config_Vendas_Cobrar_Servico) Then FrmClearQTDE() : GoTo Sai
            End If

            ' Online stock is taken only when both the product and the terminal configuration ask
            ' for it. Otherwise the flag is forced to False so that VendeProdutoMovimento does not
            ' treat the item as already deducted.
            If EstoqueOnLine = True And UsarCLS.Config_Vendas_Baixar_Estoque_OnLine Then
                If Not UsarCLS.VerificaBaixaEstoque(UsarCLS.ConexaoDados, True, ArmazenaCodigo, ArmazenaQuantidade, UsarCLS.TerminalNumero, MenorIdade, UsarCLS.ConfigLoja) Then FrmClearQTDE() : GoTo Sai
            Else
                EstoqueOnLine = False
            End If

            If UsarCLS.Config_Perifericos_Display_Torre <> "" Then PreparaDisplay(ArmazenaProduto, ArmazenaPreco, ArmazenaQuantidade)

            ' This is reset for every item so a previous item's fiscal registration cannot carry
            ' over into this movement.
            ArmazenaImpressoFiscal = False

            ' The item goes to the fiscal printer before the movement is written, and only in
            ' restaurant printer mode outside the special regime. A refusal aborts before the item
            ' counter or movement changes.
            If UsarCLS.UsandoECF Then
                If UsarCLS.Config_Perifericos_ECF_Restaurante And Not UsarCLS.Config_Vendas_Regime_Especial Then
                    ArmazenaSerieFiscal = UsarCLS.Config_Perifericos_Serie_ECF
                    If UsarECF.PreparaItemECF(UsarCLS.Config_Perifericos_Modelo_ECF, txtMesa.Text.Trim, UsarCLS.ConfigLoja, ArmazenaCodigo, ArmazenaQuantidade, ArmazenaPreco, _
                        "0", "", UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, True, UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, _
                        UsarCLS.Config_Vendas_Regime_Especial, NomeClienteECF, EnderecoClienteECF, UsarCLS.ComPAF, UsarCLS.ConexaoDados, _
                        UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal, , , , False) Then
                        ArmazenaImpressoFiscal = True
                    Else
                        MsgBox("Este produto não foi registrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        GoTo Sai
                    End If
                End If
            End If

            ' The item count is raised first because the new value is passed below as this item's
            ' sequence number.
            txtNumeroItens.Text = CDbl2(txtNumeroItens.Text) + 1

            ' When no attendant was chosen, the sale is credited to the logged-in user.
            If ArmazenaAtendente = "" Then ArmazenaAtendente = UsarCLS.ConfigUsuarioCodigo

            ' This writes the sale line for the table or card in txtMesa with status "MESA
            ' ABERTA", carrying the fiscal, stock, client and store flags gathered above.
            If Not UsarCLS.VendeProdutoMovimento(UsarCLS.ConexaoDados, False, txtMesa.Text, ArmazenaAtendente, ArmazenaCodigo, ArmazenaQuantidade,
            ArmazenaPreco, ArmazenaEntregarNaMesa, "MESA ABERTA", ArmazenaObservacao, UsarCLS.ConfigPeriodo, "", "", ArmazenaNomeCliente, "", UsarCLS.ConfigUsuarioNome,
            UsarCLS.TerminalNumero, ArmazenaUmTerco, txtNumeroItens.Text, , ArmazenaPromotor, , ArmazenaImpressoFiscal, ArmazenaSerieFiscal, ArmazenaCodigoCliente, , , , False, ,
            EstoqueOnLine, ArmazenaTablita, UsarCLS.ConfigLoja, , ArmazenaLojaCliente, UsarCLS.UsandoECF, False, UsarCLS.Config_Data_Movimento_ECF, True, UsarCLS.Config_Cartao_Happy_Hour, UsarCLS.Config_Vendas_Cobrar_Servico) Then Cancela = False : GoTo Sai

            ' After reloading the item list, the shared counter is synced to the on-screen item
            ' count so both agree on the next sequence number.
            If ProdutoCarregaNumero(lstProduto, txtMesa.Text) = True Then
                FuncoesDados.NumeroContadorGlobal = txtNumeroItens.Text
            Else
                Cancela = False
                GoTo Sai
            End If

            ' If recalculating the totals fails, the table's on-screen state is erased for this
            ' terminal instead of leaving partial totals shown.
            If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, UsarCLS.FrmVenda, txtTaxaEntrega, 0) Then FrmErase(txtMesa.Text, UsarCLS.TerminalNumero) : GoTo Sai

            ' Callers pass True to clear the pending product entry once the item is sold.
            If Apaga Then CancelaProduto()

            Cancela = True

Sai:
        Catch ex As Exception
            ' Errors are shown and logged, and the function then returns False.
            UsarCLS.MontaMsgErro(ex.Message)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Cancela
    End Function
#End Region

    Private Sub txtInputDado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInputDado.TextChanged
        Try
            Select Case PBOperacoes.Text
                Case "Código", "Atendente", "Promotor", "Fechar p/ Operador"
                    ' Emptying the box in these lookup modes also blanks the name shown for the
                    ' previous entry.
                    If txtInputDado.Text = "" Then PBExibicao.Text = Nullo
            End Select
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keys are matched by Windows virtual-key code: 27 Esc, 13 Enter, 187 and 189 the
    ''' main-keyboard plus and minus, 106 and 111 numpad multiply and divide, and 33, 34, 35, 36 and
    ''' 45 PageUp, PageDown, End, Home and Insert. Each branch exits, so at most one action runs per
    ''' key press.
    ''' </summary>
    Private Sub txtInputDado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyDown
        UsarCLS.RotinaErro = "txtInputDado_KeyDown1"
        Try
            ' Esc is ignored while a card payment (TEF) is in progress, so the operator cannot
            ' back out of it.
            If e.KeyValue = 27 And Not TefAtivado Then
                ' The box is disabled before the action runs so keystrokes typed meanwhile do not
                ' reach it; LimpaeFoco is then called to restore the input.
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaEsc()
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            ' Space opens the menu instead of typing a blank into the code.
            If e.KeyCode = Keys.Space Then
                e.Handled = False
                AbreCardapio()
                Exit Sub
            End If

            If e.KeyValue = 13 Then
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaEnter()
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            ' Plus and slash run their action before the box is disabled, unlike the other keys,
            ' which disable it first.
            If e.KeyValue = 187 Or e.KeyCode = Keys.Add Then
                AnalisaMais()
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If e.KeyValue = 189 Or e.KeyCode = Keys.Subtract Then
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaMenos()
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If e.KeyValue = 106 Then
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaAsterisco()
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If e.KeyValue = 111 Then
                AnalisaBarra()
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            ' The navigation keys do no work here; they are swallowed and the input is reset.
            If e.KeyValue = 34 Then
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If e.KeyValue = 33 Then
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If e.KeyValue = 36 Then
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If e.KeyValue = 35 Then
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If e.KeyValue = 45 Then
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

#Region "Atalho"
    ''' <summary>
    ''' Sells or selects a product bound to a letter key. It acts only in "Código" mode with an
    ''' empty box and returns False in any other mode. An empty Atalho is skipped and counts as
    ''' success.
    ''' </summary>
    Private Function AnalisaTeclaAtalho(ByVal Atalho As String) As Boolean
        Dim Cancela As Boolean = False
        Try
            If PBOperacoes.Text = "Código" And txtInputDado.Text = "" Then
                If Atalho <> "" Then
                    ' Single quotes are doubled so the key letter cannot break the SQL string. A
                    ' key with no product for this store ends the attempt.
                    If Not UsarCLS.ProcuraCampos1("Código Produto", UsarCLS.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Tecla Terminal] = '" & Replace(Atalho, "'", "''") & "' AND [Loja] = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) Then Cancela = False : GoTo sai
                    txtInputDado.Text = UsarCLS.Retorno1
                    ' Lets the form repaint and process the text change before the product lookup
                    ' reads the box.
                    Application.DoEvents()
                    If Not SelecionaProdutoDigitado() Then Cancela = False : GoTo sai

                    ' In quick mode a non-weighable product is sold at once. Weighable products,
                    ' or terminals without quick mode, go through the normal Enter flow so weight
                    ' or quantity can be entered.
                    If UsarCLS.Config_Vendas_Atalho_Sem_Quantidade And Not ArmazenaPesavel Then
                        ArmazenaCodigo = txtInputDado.Text
                        ' With no quantity typed, one unit is sold. A typed quantity above a
                        ' positive maximum is refused, for example maximum 5 and quantity 6, and
                        ' the box returns to quantity entry. A maximum of 0 means no limit.
                        If ArmazenaQuantidade = "" Then
                            ArmazenaQuantidade = "1"
                        ElseIf CDbl(ArmazenaQtdeMaxima) > 0 Then
                            If CDbl(ArmazenaQuantidade) > CDbl(ArmazenaQtdeMaxima) Then
                                MontaMsgBox("Qtde máxima permitida: " & ArmazenaQtdeMaxima, 2, UsarCLS.paf_nome)
                                MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade", 6)
                                ArmazenaQuantidade = ""
                                Cancela = False : GoTo sai
                            End If
                        End If
                        If Not VendeItemProduto(True) Then Cancela = False : GoTo sai
                        ' After a quick sale the box goes back to code entry for the next item,
                        ' and the order is marked as started.
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13)
                        InicioPedido = True
                    Else
                        AnalisaEnter()
                    End If
                End If
            Else
                Cancela = False : GoTo sai
            End If
            Cancela = True
sai:
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Cancela
    End Function
#End Region

    Private Sub txtInputDado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyUp
        Try
            Select Case PBOperacoes.Text
                Case "Código"
                    If txtInputDado.Enabled = True Then
                        ' In code mode, a plain letter A to Z (codes 65 to 90) without Ctrl or
                        ' Shift is a shortcut key. Any other key refreshes the product name for
                        ' what has been typed so far.
                        If e.KeyValue >= 65 And e.KeyValue <= 90 And e.Control = False And e.Shift = False Then
                            txtInputDado.Enabled = False
                            e.Handled = False
                            AnalisaTeclaAtalho(Chr(e.KeyValue))
                            LimpaeFoco(txtInputDado)
                            Exit Sub
                        Else
                            SelecionaProdutoDigitado()
                        End If
                    End If
                Case "Atendente", "Promotor", "Fechar p/ Operador", "Atendente Repique"
                    ' In the employee modes, each key press refreshes the name shown for the code
                    ' typed so far.
                    SelecionaAtendenteDigitado()
            End Select
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the typed code for the current store and returns True only when a product name
    ''' comes back. The found values are kept in the Armazena* fields for the later sale.
    ''' </summary>
    Private Function SelecionaProdutoDigitado() As Boolean
        Dim Cancela As Boolean = False
        UsarCLS.RotinaErro = "SelecionaProdutoDigitado"
        Try
            If txtInputDado.Text = "" Then Cancela = False : GoTo Sai

            ' A failing lookup, such as a code the procedure rejects, clears the shown name and
            ' returns False without showing an error.
            Try
                UsarCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda",
                "Permitir Venda Fracionada", "Subgrupo", "Exige Observação", "", "", UsarCLS.ConexaoDados,
                "Execute Produto_Seleciona_Dados_Venda " & FuncoesDados.Formata_Texto_Dados(txtInputDado.Text) & "," & FuncoesDados.Formata_Numerico_Dados(UsarCLS.ConfigLoja))
            Catch EX As Exception
                ArmazenaProduto = Nothing
                PBExibicao.Text = ArmazenaProduto
                GoTo sai
            End Try

            If UsarCLS.Retorno1 = "" Then
                ArmazenaProduto = Nothing
                PBExibicao.Text = ArmazenaProduto
                Cancela = False : GoTo Sai
            End If

            ' Values are read by slot in the order of the field names above, so these lines must
            ' follow that order.
            ArmazenaProduto = UsarCLS.Retorno1
            PBExibicao.Text = ArmazenaProduto
            ArmazenaPesavel = UsarCLS.Retorno2
            ArmazenaQtdeMaxima = UsarCLS.Retorno3
            ArmazenaPromotor = CDbl2(UsarCLS.Retorno4)
            ArmazenaPreco = UsarCLS.Retorno5
            ArmazenaPermitirVendaFracionada = UsarCLS.Retorno6
            ArmazenaSubgrupo = UsarCLS.Retorno7
            ArmazenaExigeObservacao = CBool2(UsarCLS.Retorno8)
            Cancela = True
Sai:
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Cancela
    End Function

    ''' <summary>
    ''' Returns True only when the typed number matches an employee of this store. The name is only
    ''' displayed and is not stored in the Armazena* fields.
    ''' </summary>
    Private Function SelecionaAtendenteDigitado() As Boolean
        Dim Cancela As Boolean = False
        UsarCLS.RotinaErro = "SelecionaAtendenteDigitado"
        Try
            If txtInputDado.Text = "" Then Cancela = False : GoTo Sai
            Dim Produto As String
            Try
                UsarCLS.ProcuraCampos1("Nome Funcionário", ConexaoFuncoesDados,
                 "Execute Funcionario_Seleciona_Nome " & FuncoesDados.Formata_Numerico_Dados(txtInputDado.Text) & "," & FuncoesDados.Formata_Numerico_Dados(UsarCLS.ConfigLoja))
            Catch EX As Exception
                PBExibicao.Text = ""
                GoTo sai
            End Try

            Produto = UsarCLS.Retorno1

            PBExibicao.Text = Produto
            Cancela = (Produto <> "")
Sai:
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Cancela
    End Function

#End Region

#Region "Menu Fechamento Conta"
    ''' <summary>
    ''' Both bill menus share MenuFechamentoConta; only this one keeps the service charge.
    ''' </summary>
    Private Sub PbMenuFechamento_Conta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFechamento_Conta.Click
        Try
            MenuFechamentoConta(False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFechar_Conta_Sem_Servico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFechar_Conta_Sem_Servico.Click
        Try
            MenuFechamentoConta(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Two-step close: outside "Nº Pessoas" mode it records whether service is waived and asks for
    ''' the bill through pedeConta. In that mode it takes the typed head count (checked with
    ''' ChecaTxtNumerico2 against a limit of 4) and closes through fechaConta.
    ''' </summary>
    Private Sub MenuFechamentoConta(Optional ByVal TaxaNao As Boolean = False)
        UsarCLS.RotinaErro = "MenuFechamentoConta"
        Try
            ' Closing is blocked while the fiscal printer is in use and faulty, unless TemBNF
            ' allows it.
            If UsarCLS.UsandoECF And Not ECF_OK And Not TemBNF() Then MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net") : Exit Sub
            If Not UsarCLS.ChecaDireitoAcesso("FECHAR CONTA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, , , , 1) Then MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Sub
            ' Both menus are locked during the operation so a second click cannot start a parallel
            ' close.
            BloqueiaMenu(PbMenuFechamento_Conta)
            BloqueiaMenu(PbMenuFechar_Conta_Sem_Servico)
            txtInputDado.Enabled = False
            If PBOperacoes.Text <> "Nº Pessoas" Then
                ArmazenaNoTaxa10 = TaxaNao
                If Not pedeConta() Then LimpaeFoco(txtInputDado) : Exit Sub
            Else
                If ChecaTxtNumerico2(txtInputDado.Text, 4) Then
                    ArmazenaNPessoas = txtInputDado.Text
                Else
                    LimpaeFoco(txtInputDado)
                    Exit Sub
                End If
                If fechaConta() = False Then LimpaeFoco(txtInputDado) : Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally also runs after every Exit Sub above, so both menus are always unlocked and
            ' get their F4 and F6 shortcuts back.
            LimpaeFoco(txtInputDado)
            DesbloqueiaMenu(PbMenuFechamento_Conta, Shortcut.F4)
            DesbloqueiaMenu(PbMenuFechar_Conta_Sem_Servico, Shortcut.F6)
        End Try
    End Sub
#End Region

End Class
