' Handles item entry and payment on the counter-sale form. Keys typed into txtInputDado are routed
' according to the mode shown in PBOperacoes. A letter pressed in "Código" mode is looked up as a
' product shortcut. A typed code is resolved into the form-level Armazena* fields.
' VendeItemProduto then checks price, fractional quantity, online stock and the fiscal printer
' before it records the movement, appends the row to lstProduto and recalculates the totals.
' Lookups return their results through the positional UsarCLS.RetornoN slots, so each one must be
' read right after its own ProcuraCampos call and before any other lookup runs. ContaRecebimento
' passes the totals to FRM2 for payment, and a timer keeps the clock field current.
Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

#Region "modFuncoes"


    ''' <summary>
    ''' Sells the product already held in ArmazenaCodigo and ArmazenaQuantidade, which the caller
    ''' sets first. It returns True only if every step succeeds: the product lookup, the price, the
    ''' fraction and stock checks, the fiscal printing, the movement record, the list insert and the
    ''' totals. Any early exit keeps the False assigned on the first line, and so does any
    ''' exception. LimparTudo only decides whether ZeraCampoProduto runs at the end.
    ''' </summary>
    Private Function VendeItemProduto(ByVal LimparTudo As Boolean) As Boolean
        VendeItemProduto = False
        Try
            Dim Imposto As String
            Dim Tributo As String
            Dim ServicoCobrar As Boolean
            Dim ConsumacaoCobrar As Boolean
            Dim QuantidadeEstoque As Boolean
            Dim ProdutoComposto As String
            Dim Processado As Boolean
            Dim EstoqueOnLine As Boolean
            Dim TextoFiscal As String
            Dim LocalImpressao As String
            Dim Unidade As String

            'Fixo torre em 0 quando no Caixa
            If CDbl2(txtContadorInteiros.Text) = 0 Then
                ' Only checked before the first item of a sale. If no user is connected, the form
                ' closes and the method returns False.
                If usuarioConectado(True, True) = False Then
                    Me.FrmClose(True)
                    Exit Function
                End If
            End If

            ' The field names map by position onto Retorno1 to Retorno19, so any change to this
            ' list must match the assignments below. Retorno14 ("Créditos") is fetched but not
            ' read here. On a failed lookup the quantity is cleared and nothing is sold.
            If UsarCLS.ProcuraCampos20("Imposto", "Tributo", "Cobrar Serviço", "Cobrar Consumação", "Quantidade Estoque", "Produto Composto", "Processado", "Estoque OnLine", "Texto Fiscal", "Local Impressão", "Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "Subgrupo", "Exige Observação", "Unidade", "", ConexaoFuncoesDados, "Execute Produto_Seleciona_Dados " & crtNumero(ArmazenaCodigo) & "," & crtNumero(UsarCLS.ConfigLoja), False) = False Then
                FrmClearQTDE()
                Exit Function
            Else
                Imposto = UsarCLS.Retorno1
                Tributo = UsarCLS.Retorno2
                ServicoCobrar = UsarCLS.Retorno3
                ConsumacaoCobrar = UsarCLS.Retorno4
                QuantidadeEstoque = UsarCLS.Retorno5
                ProdutoComposto = UsarCLS.Retorno6
                Processado = UsarCLS.Retorno7
                EstoqueOnLine = UsarCLS.Retorno8
                TextoFiscal = UsarCLS.Retorno9
                LocalImpressao = UsarCLS.Retorno10

                'Variaveis de Compatibilidade
                ArmazenaProduto = UsarCLS.Retorno11
                ArmazenaPesavel = UsarCLS.Retorno12
                ArmazenaQtdeMaxima = UsarCLS.Retorno13
                ArmazenaPermitirVendaFracionada = UsarCLS.Retorno16
                ArmazenaSubgrupo = UsarCLS.Retorno17
                ArmazenaExigeObservacao = CBool2(UsarCLS.Retorno18)
            End If

            ' This line is only reached when the lookup above succeeded, so Retorno19 still holds
            ' this product's "Unidade".
            Unidade = UsarCLS.Retorno19
            ' The price calculation is skipped when ArmazenaUmTerco is True, so the price already
            ' in ArmazenaPreco is kept. Otherwise the list price from Retorno15 goes to
            ' VendaCalculoDesconto. A False result there is always reported as the product being
            ' sellable only in its promotional hours.
            If ArmazenaUmTerco = False Then
                If UsarCLS.VendaCalculoDesconto(UsarCLS.ConexaoDados, ArmazenaCodigo, UsarCLS.Retorno15, UsarCLS.ConfigLoja, ComPromo(), ArmazenaPreco) = False Then
                    MsgBox("O produto só pode ser vendido em seu horário promocional !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            'Verifica se o preco foi calculado
            If Trim(ArmazenaPreco) = "" Then
                MsgBox("Ocorreu um erro no calculo do preço do produto !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Weighed products, and products flagged for fractional sale, skip this check. For
            ' other products a failed check sends the user back to "Quantidade" mode to type a
            ' whole amount.
            If ArmazenaPermitirVendaFracionada = False And ArmazenaPesavel = False Then
                If UsarCLS.VerificaVendaFracionada(ArmazenaQuantidade) = False Then
                    FrmClearQTDE()
                    MsgBox("Este produto não permite quantidade fracionada !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade", 6, "")
                    Exit Function
                End If
            End If

            ' Stock is deducted online only when both the product flag and the store setting are
            ' on.
            If EstoqueOnLine = True And UsarCLS.Config_Vendas_Baixar_Estoque_OnLine = True Then
                If UsarCLS.VerificaBaixaEstoque(UsarCLS.ConexaoDados, True, ArmazenaCodigo, ArmazenaQuantidade, UsarCLS.TerminalNumero, LocalImpressao, UsarCLS.ConfigLoja, False, False) = False Then
                    FrmClearQTDE()
                    Exit Function
                End If
            Else
                ' Forcing the flag to False here means VendeProdutoMovimento is never told that
                ' stock was deducted online unless the deduction check above actually ran and
                ' passed.
                EstoqueOnLine = False
            End If

            'Chamada do Display Torre
            If UsarCLS.Config_Perifericos_Display_Torre <> "" Then
                PreparaDisplay(ArmazenaProduto, ArmazenaPreco, ArmazenaQuantidade)
            End If

            'Inicia Impressão Fiscal
            If UsarCLS.UsandoECF Then
                ' Fiscal printing is skipped entirely under the special regime setting.
                If UsarCLS.Config_Vendas_Regime_Especial = False Then
                    ' The coupon is opened only for the first item, while lstProduto is still
                    ' empty. Later items reuse the ECF_OK value set at that moment.
                    If lstProduto.Items.Count = 0 Then
                        If UsarCLS.Config_Pedir_Dados_Consumidor_ECF Then
                            If TelaProcuraClienteECFNFD() = False Then
                                Return False
                            End If
                        End If

                        ' If the coupon fails to open, the sale continues only when TemBNF is
                        ' true; then ECF_OK is False and the sale runs in emergency mode. Even
                        ' then, a "ERRO VENDA BRUTA" error, a No answer to the prompt, or a failed
                        ' TelaNotaFiscalNumero aborts the item and returns False.
                        If UsarECF.CupomFiscalAbreValida(UsarCLS.Config_Perifericos_Modelo_ECF, CPFClienteECF, UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Checar_Venda_Bruta, NomeClienteECF, EnderecoClienteECF, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, True, False) = False Then
                            If TemBNF() Then
                                ECF_OK = False
                            Else
                                Return False
                            End If
                            If UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then
                                Return False
                            End If
                            If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                                Return False
                            End If
                            If TelaNotaFiscalNumero() = False Then
                                Return False
                            End If
                        Else
                            ECF_OK = True
                            frmAlerta()
                        End If
                    End If

                    ' The item goes to the printer only when ECF_OK is set. A successful print
                    ' marks the item as fiscally printed and stores the printer series, and both
                    ' values are passed on to VendeProdutoMovimento.
                    If ECF_OK = True Then
                        If UsarECF.PreparaItemECF(UsarCLS.Config_Perifericos_Modelo_ECF, "", UsarCLS.ConfigLoja, ArmazenaCodigo, ArmazenaQuantidade, ArmazenaPreco, "0", CPFClienteECF, UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, True, UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, NomeClienteECF, EnderecoClienteECF, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal, 0, 0, 0, False) = False Then
                            Exit Function
                        End If
                        ArmazenaImpressoFiscal = True
                        ArmazenaSerieFiscal = UsarCLS.Config_Perifericos_Serie_ECF
                    End If
                End If
            End If

            ' The incremented counter is the item's sequence number. It is passed to
            ' VendeProdutoMovimento and ProdutoListaADD. For example, the first item of a sale
            ' goes from 0 to 1.
            txtContadorInteiros.Text = CDbl2(txtContadorInteiros.Text) + 1
            txtNumeroItens.Text = CDbl2(txtNumeroItens.Text) + 1

            ' When no attendant was chosen, the sale is credited to the logged-in user's code.
            If Trim(ArmazenaAtendente) = "" Then
                ArmazenaAtendente = UsarCLS.ConfigUsuarioCodigo
            End If

            ' Records the item with the fixed origin "BALCÃO", using the price, fiscal flags and
            ' online-stock flag worked out above.
            If UsarCLS.VendeProdutoMovimento(UsarCLS.ConexaoDados, False, arzMesa, ArmazenaAtendente, ArmazenaCodigo, ArmazenaQuantidade, ArmazenaPreco, ArmazenaEntregarMesa, "BALCÃO", ArmazenaObservacao, UsarCLS.ConfigPeriodo, "", "", ArmazenaNomeCliente, "", UsarCLS.ConfigUsuarioNome, UsarCLS.TerminalNumero, ArmazenaUmTerco, txtContadorInteiros.Text, "", ArmazenaPromotor, "", ArmazenaImpressoFiscal, ArmazenaSerieFiscal, ArmazenaCodigoCliente, "", "", "", False, "", EstoqueOnLine, ArmazenaTablita, UsarCLS.ConfigLoja, False, ArmazenaLojaCliente, UsarCLS.UsandoECF, False, UsarCLS.Config_Data_Movimento_ECF, True, UsarCLS.Config_Cartao_Happy_Hour, UsarCLS.Config_Vendas_Cobrar_Servico, False, 0) = False Then
                Exit Function
            End If

            'Adiciona o produto ao lstProduto
            If ProdutoListaADD(lstProduto, ArmazenaCodigo, ArmazenaProduto, ArmazenaQuantidade, ArmazenaPreco, ArmazenaNomeAtendente, txtContadorInteiros.Text, Now.ToShortTimeString, ArmazenaPromotor, "", 2, False, Cor_Linha, VazioTxt, False, Unidade) = True Then
                NumeroContadorGlobal = txtContadorInteiros.Text
            Else
                Exit Function
            End If

            ' Recalculates the subtotal, service, discount and total fields. If that fails, the
            ' screen is reset and the method returns False.
            If PropertyCalculaNumero(arzMesa, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, 0) = False Then
                ZeraTela(arzBalcaoPendente)
                Exit Function
            End If

            If LimparTudo Then
                ZeraCampoProduto()
            End If

            Return True
        Catch ex As Exception
            ' The exception text is shown and the method returns False, because the return value
            ' was never changed to True.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' In the code and person lookup modes, clearing the input also clears the name shown in
    ''' PBExibicao. In every other mode the display is left alone.
    ''' </summary>
    Private Sub txtInputDado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInputDado.TextChanged
        Try
            Select Case PBOperacoes.Text
                Case "Código", "Atendente", "Promotor", "Fechar p/ Operador"
                    If txtInputDado.Text = "" Then
                        PBExibicao.Text = ""
                        Exit Sub
                    End If
            End Select
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches special keys, tagging RotinaErro so that logged errors name this handler. Most
    ''' branches disable the input while their handler runs and then call LimpaeFoco. Esc is ignored
    ''' while TefAtivado is set. Plus and minus are matched both by KeyValue 187/189 and by KeyCode
    ''' 107/109. For plus and slash the handler runs before the input is disabled. Space opens the
    ''' menu without disabling anything. The navigation keys only disable the input and refocus it.
    ''' </summary>
    Private Sub txtInputDado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyDown
        UsarCLS.RotinaErro = "txtInputDado_KeyDown1"
        Try
            If e.KeyValue = 27 And TefAtivado = False Then 'Esc
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaEsc()
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = 13 Then 'Enter
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaEnter()
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = 187 Or e.KeyCode = 107 Then 'Mais
                AnalisaMais()
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = 189 Or e.KeyCode = 109 Then 'Menos
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaMenos()
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyCode = 32 Then 'Cardapio
                e.Handled = False
                AbreCardapio()
                Exit Sub
            ElseIf e.KeyValue = 106 Then ' Asterisco
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaAsterisco()
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = 111 Then ' Barra
                AnalisaBarra()
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = 34 Then ' Page Down
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = 33 Then ' Page Up
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = 36 Then ' Home
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = 35 Then ' End
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            ElseIf e.KeyValue = 45 Then ' Insert
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sells a product through a single-letter shortcut. It only acts in "Código" mode with an
    ''' empty input; otherwise it returns False. An empty Atalho returns True without selling
    ''' anything.
    ''' </summary>
    Private Function AnalisaTeclaAtalho(ByVal Atalho As String) As Boolean
        AnalisaTeclaAtalho = False
        Try
            If PBOperacoes.Text = "Código" And txtInputDado.Text = "" Then
                If Atalho <> "" Then
                    ' Single quotes in the key are doubled before the key is placed in the SQL
                    ' text. The product code is found by the terminal key for this store.
                    If UsarCLS.ProcuraCampos1("Código Produto", UsarCLS.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Tecla Terminal] = '" & Replace(Atalho, "'", "''") & "' AND [Loja] = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                        Exit Function
                    End If
                    txtInputDado.Text = UsarCLS.Retorno1
                    ' Puts the shortcut's product code into the input and lets pending UI messages
                    ' run before the product is resolved into the Armazena* fields.
                    Application.DoEvents()
                    If SelecionaProdutoDigitado() = False Then
                        Return False
                    End If
                    ' The item goes through the normal Enter flow, which asks for a quantity, when
                    ' the store setting requires a quantity or the product is weighed. Otherwise
                    ' the product is sold at once.
                    If UsarCLS.Config_Vendas_Atalho_Sem_Quantidade = False Or ArmazenaPesavel = True Then
                        AnalisaEnter()
                    Else
                        ArmazenaCodigo = txtInputDado.Text
                        ' With no quantity typed, 1 is sold.
                        If ArmazenaQuantidade = "" Then
                            ArmazenaQuantidade = "1"
                        Else
                            ' A maximum of 0 means no limit. With a maximum of 5 and a quantity of
                            ' "6", the user sees the limit, returns to "Quantidade" mode and
                            ' nothing is sold.
                            If ArmazenaQtdeMaxima > 0 AndAlso CDbl(ArmazenaQuantidade) > CDbl(ArmazenaQtdeMaxima) Then
                                MontaMsgBox("Qtde máxima permitida: " & ArmazenaQtdeMaxima, 2, UsarCLS.paf_nome)
                                MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade", 6, "")
                                FrmClearQTDE()
                                Exit Function
                            End If
                        End If
                        If VendeItemProduto(True) = False Then
                            Return False
                        End If
                        ' After a direct sale, the input goes back to "Código" mode and the order
                        ' is marked as started.
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                        ComecoPedido = True
                    End If
                End If
                Return True
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs the lookup on every key release, so PBExibicao shows the matching name as the user
    ''' types.
    ''' </summary>
    Private Sub txtInputDado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyUp
        Try
            Dim arzStatus As String
            arzStatus = PBOperacoes.Text
            Select Case arzStatus
                Case "Código"   'Seleciona o código do produto digitado
                    ' Letters A to Z (key values 65 to 90) pressed without Ctrl or Shift are
                    ' treated as product shortcuts rather than as code text.
                    If e.KeyValue >= 65 And e.KeyValue <= 90 And e.Control = False And e.Shift = False Then
                        txtInputDado.Enabled = False
                        e.Handled = False
                        AnalisaTeclaAtalho(Chr(e.KeyValue))
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If
                    ' Any other key re-resolves the typed code.
                    SelecionaProdutoDigitado()
                Case "Atendente", "Promotor"
                    SelecionaAtendenteDigitado()
            End Select
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the typed product code into the Armazena* fields and shows the product name. It
    ''' returns False on empty input, on a lookup exception, or when no name comes back. In each of
    ''' those cases the name field and the display are cleared.
    ''' </summary>
    Private Function SelecionaProdutoDigitado() As Boolean
        SelecionaProdutoDigitado = False
        UsarCLS.RotinaErro = "SelecionaProdutoDigitado"
        Try
            If txtInputDado.Text = "" Then
                Return False
            Else
                Try
                    ' Uses a different stored procedure from VendeItemProduto. Its eight fields
                    ' map onto Retorno1 to Retorno8 in this order.
                    UsarCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "Subgrupo", "Exige Observação", "", "", UsarCLS.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda " & Formata_Texto_Dados(txtInputDado.Text) & "," & crtNumero(UsarCLS.ConfigLoja), False)
                Catch ex As Exception
                    ArmazenaProduto = Nothing
                    PBExibicao.Text = ArmazenaProduto
                    Return False
                End Try

                If UsarCLS.Retorno1 = "" Then
                    ArmazenaProduto = Nothing
                    PBExibicao.Text = ArmazenaProduto
                    Return False
                Else
                    ArmazenaProduto = UsarCLS.Retorno1
                    PBExibicao.Text = ArmazenaProduto
                    ArmazenaPesavel = UsarCLS.Retorno2
                    ArmazenaQtdeMaxima = UsarCLS.Retorno3
                    ' ArmazenaPromotor is filled from the fourth field, "Créditos", converted with
                    ' CDbl2.
                    ArmazenaPromotor = CDbl2(UsarCLS.Retorno4)

                    ' This price is provisional: VendeItemProduto recalculates ArmazenaPreco
                    ' unless ArmazenaUmTerco is set.
                    ArmazenaPreco = UsarCLS.Retorno5
                    ArmazenaPermitirVendaFracionada = UsarCLS.Retorno6
                    ArmazenaSubgrupo = UsarCLS.Retorno7
                    ArmazenaExigeObservacao = CBool2(UsarCLS.Retorno8)

                    Return True
                End If
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Shows the name of the employee whose numeric code was typed and returns whether a name was
    ''' found. Empty input or a lookup exception returns False, and an exception also clears the
    ''' display.
    ''' </summary>
    Private Function SelecionaAtendenteDigitado() As Boolean
        SelecionaAtendenteDigitado = False
        UsarCLS.RotinaErro = "SelecionaAtendenteDigitado"
        Try
            If txtInputDado.Text = "" Then Exit Function
            Dim AtendenteNome As String
            Try
                UsarCLS.ProcuraCampos1("Nome Funcionário", ConexaoFuncoesDados, "Execute Funcionario_Seleciona_Nome " & _
                            crtNumero(txtInputDado.Text) & "," & crtNumero(UsarCLS.ConfigLoja), False)
            Catch ex As Exception
                PBExibicao.Text = ""
                Exit Function
            End Try

            AtendenteNome = UsarCLS.Retorno1
            PBExibicao.Text = AtendenteNome
            ' An empty name means no employee matched that code.
            Return AtendenteNome <> ""
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Exit Function
    End Function
#End Region

#Region "Recebimento"

    ''' <summary>
    ''' Errors are discarded and the result of ContaRecebimento is ignored.
    ''' </summary>
    Private Sub PbMenuRecebimento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuRecebimento.Click
        Try
            ContaRecebimento()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the payment dialog for the current sale. When TemProduto is false, nothing happens and
    ''' the method still returns True. With the fiscal printer in use, a zero total returns False. A
    ''' denied "RECEBER CONTA" right also returns False.
    ''' </summary>
    Private Function ContaRecebimento() As Boolean
        ContaRecebimento = False
        Try
            If TemProduto() Then
                If UsarCLS.UsandoECF And CDbl2(txtTotal.Text) = 0 Then
                    Return False
                End If

                If UsarCLS.ChecaDireitoAcesso("RECEBER CONTA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1) = False Then
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If

                ' The customer name is asked for only when the sale is not a pending counter order
                ' and the store setting requires it. Cancelling that prompt refocuses the input
                ' and stops the payment.
                If arzBalcaoPendente = False And UsarCLS.Config_Balcao_Perguntar_Nomes_Recebimento Then
                    If TelaNomePendente("Nome_Recebimento") Then
                        FrmEvento()
                    Else
                        LimpaeFoco(txtInputDado, False)
                        Exit Function
                    End If
                End If
                ArmazenaTextoMesa = "RECEBIMENTO BALCÃO"
                ' FRM2 is loaded and then given the totals. Its service field is hidden, so the
                ' service value is passed along but not shown.
                FRM2.FrmLoad()
                FRM2.nPessoasCartao = 0
                FRM2.arzNumero = arzMesa
                FRM2.txtSubtotal.Text = txtSubtotal.Text
                FRM2.txtServico.Text = txtServico.Text
                FRM2.lblServico.Visible = False
                FRM2.txtServico.Visible = False
                FRM2.txtDesconto.Text = txtDesconto.Text
                FRM2.txtTotal.Text = txtTotal.Text
                FRM2.ShowDialog()
                ' The screen is cleared and a new order can start only when PedidoRecebidoOk is
                ' True after the dialog closes. Otherwise the sale stays on screen.
                If PedidoRecebidoOk = True Then
                    ComecoPedido = False
                    ZeraTela(arzBalcaoPendente)
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Timer"

    ''' <summary>
    ''' Refreshes the clock field on each timer tick, in the day/month/two-digit-year hour:minute
    ''' format. Any error is ignored.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Try
            txtHora.Text = Format(Now, "dd/MM/yy HH:mm")
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
