' Handles the payment step of the touch counter sale form. FrmRecebimento validates the order for
' the current sale mode (counter or contingency, versus table or card) and closes a card account
' when required. It then works out the consumption complement and the service, copies state,
' totals and the product list into FRM1, and shows FRM1 modally. While that dialog is open, Timer3
' polls FRM1's discount field and recomputes the discount and total, writing both back into FRM1.
' CalculaSubtotal supplies the subtotal without service for the consumption calculation, and it
' rewrites txtTotal as a side effect.
#Region "Imports"

Imports System.Linq
Imports System.ServiceModel
Imports System.Data.SqlClient
Imports Fidelidade
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Controles
Imports TorneVan
Imports RenroNex
#End Region

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region " Declaracao de variaveis "

#End Region

#Region " Temporizadores "

    ''' <summary>
    ''' Acts only when FRM1's discount text differs from this form's text. A zero discount clears
    ''' both the combo counter and the discount-screen counter. Any other value records one
    ''' discount-screen discount worth ComCLS.DescontoNormal. FuncoesDados.CalculaDescontoCombo then
    ''' recalculates the combo discount. Any exception in the tick is caught and ignored.
    ''' </summary>
    Public Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Try

            If FRM1.txtDesconto.Text <> txtDesconto.Text Then

                txtDesconto.Text = FRM1.txtDesconto.Text
                If CDec(txtDesconto.Text) = 0 Then

                    contadorDescontoProdutoCombo = 0
                    contadorDescontoTelaDeDesconto = 0
                    valorDescontoProdutoCombo = 0
                    valorDescontoTelaDeDesconto = 0


                Else
                    contadorDescontoProdutoCombo = 0
                    contadorDescontoTelaDeDesconto = 1
                    valorDescontoProdutoCombo = 0
                    valorDescontoTelaDeDesconto = ComCLS.DescontoNormal


                End If

                FuncoesDados.CalculaDescontoCombo(Me.comboDesconto, Me.lstProduto, Me.contadorDescontoTelaDeDesconto, Me.valorDescontoTelaDeDesconto, Me.contadorDescontoProdutoCombo, Me.valorDescontoProdutoCombo, lblDesconto, txtDesconto, txtTotal.Text, Me.GuidVendaGravar)
                Touch_Pode_Cancelar_Desconto = False
                ' Writes the recalculated discount back into FRM1 so both texts match again. The
                ' next tick then does nothing until FRM1's discount changes.
                FRM1.txtDesconto.Text = txtDesconto.Text
                Dim ValorServico As Double = 0

                ' Takes the service from ArmazenaServicoFuncao when fractions are charged at the
                ' higher price on a touch card or table sale. FrmRecebimento fills that field from
                ' CalculaTaxaServicoConsumacao. Otherwise the service comes from txtServico. InStr
                ' returns a position, so any nonzero match counts as true.
                If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior And ComCLS.UsandoTouch And (InStr(ComCLS.FrmVenda, "Cartão") Or InStr(ComCLS.FrmVenda, "Mesa")) Then
                    ValorServico = CDec(ArmazenaServicoFuncao)

                Else
                    ValorServico = CDec(txtServico.Text)
                End If
                ' Service is left out of the total for counter and touch contingency sales. The
                ' consumption complement is added last, e.g. subtotal 100, discount 10, service 9,
                ' complement 5 gives 104.
                FRM1.txtTotal.Text = FormataPreco(CDec(txtSubtotal.Text) - CDec(txtDesconto.Text) + CDec(IIf(InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(ComCLS.FrmVenda, "Contingência Touch") <> 0, "0", ValorServico)) + ValorComplementoConsumo)
                ' The new total is mirrored into this form before FRM1.FrmTroco is called, so FRM1
                ' works from the updated value.
                txtTotal.Text = FRM1.txtTotal.Text
                FRM1.FrmTroco()

            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Returns chechepg, which becomes True only when the code reaches the end of the Try after
    ''' FRM1 has been shown. Every validation failure uses Exit Try and leaves it False. The ECF
    ''' check returns False directly. A True result does not by itself mean the sale was paid; that
    ''' is decided by PedidoRecebidoOk.
    ''' </summary>
    Private Function FrmRecebimento() As Boolean
        Dim Descontos As Decimal
        ' The ECF status blocks the receipt screen only in counter mode.
        If ComCLS.UsandoECF And ECF_OK = False And ComCLS.FrmVenda.ToUpper.Contains("BALCÃO") Then
            MessageBox.Show(Me, "ECF com problemas, não será possível abrir a tela de recebimento.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Dim chechepg As Boolean = False
        Dim cod_produto As String = ""
        Dim cod_produto2 As String = ""
        Dim desc_produto As String = ""
        Dim quant_produto As String = ""
        Dim Preco_Produto As String = ""
        Dim Valor_Produto As String = ""
        Dim impresso As String = ""
        Dim complemento As String = ""
        Dim local_impressao As String = ""
        Dim servico As String = ""
        Dim planoConta As String = ""
        Dim precoCheio As String = ""
        Dim preco_promocional_venda As String = ""
        Dim TipoProduto As Integer = 0
        Dim Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior As Boolean = Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior

        Try
            ' Each Exit Try skips straight to Finally, which switches Timer3 off, and the function
            ' returns False.
            If Config.Config_Conta_NaoPermitir_Fechamento_F5 Then
                MsgBox("Não permitido !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                Exit Try
            End If
            If Not ComCLS.acessoConfirma("RECEBER CONTA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, True) Then
                chechepg = False
                Exit Try
            End If
            ' While arzParteFracao is positive, payment is refused as an incomplete order.
            If arzParteFracao > 0 Then
                MsgBox("Pedido incompleto !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Pagamento")
                Exit Try
            End If
            ' A pending observation is saved onto the last item before payment and then cleared.
            ' If there is no observation but the last product requires one, payment is blocked.
            If lblObservacao.Text.Length = 0 Then
                If arzExigeCondimento Then
                    MsgBox("O último produto da lista exige observação !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    Exit Try
                End If
            Else
                If Not ProdutoCondimentoUpdate(txtMesa.Text, ItemContadorLast(False), lblObservacao.Text, ItemCodigoLast(False, True), True) Then
                    chechepg = False
                    Exit Try
                End If
                EmBranco(lblObservacao)
                arzExigeCondimento = False
            End If
            ' Counter and contingency sales take this branch. Table and card sales go to the Else
            ' branch, which needs a number and possibly closing the account.
            If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or ModoContingencia Then
                If Config.Config_Fidelidade_AbrirTeladeFidelidadeWebAutomaticamente And Config.Config_Fidelidade_FidelidadeWeb And Not (String.IsNullOrEmpty(ClienteEcfNfe.CPF)) Then
                    TrataItensFidelidadeWeb(False)
                End If
                If lstProduto.Items.Count = 0 Then
                    MsgBox("Nenhum produto na lista !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Pagamento")
                    Exit Try
                End If
                If Not FidelidadeWeb.ValidarTrocaFidelidade(GuidVendaGravar) Then
                    Exit Try
                End If
                ' Accumulates Descontos over items whose ImageIndex is 2 or less, or exactly 4,
                ' and whose column 1 is filled. The first step applies when column 8 differs from
                ' column 12: it adds column 2 minus column 1 times column 12. For example, 30 - 2
                ' × 12 adds 6. The second step applies when column 5 is "1" and column 7 is
                ' numeric: it adds column 2 minus column 7 times column 12. The total is later
                ' added to FRM1's service field.
                For indiceProduto As Integer = 0 To lstProduto.Items.Count - 1
                    If (lstProduto.Items(indiceProduto).ImageIndex <= 2 Or lstProduto.Items(indiceProduto).ImageIndex = 4) And IIf(lstProduto.Items(indiceProduto).SubItems(1).Text.ToString <> "", lstProduto.Items(indiceProduto).SubItems(1).Text.ToString, "") <> "" Then
                        If CDec(lstProduto.Items(indiceProduto).SubItems(8).Text.ToString) <> CDbl(lstProduto.Items(indiceProduto).SubItems(12).Text.ToString) Then
                            Descontos += CDec(lstProduto.Items(indiceProduto).SubItems(2).Text.ToString)
                            Descontos -= CDec(lstProduto.Items(indiceProduto).SubItems(1).Text.ToString) * CDec(lstProduto.Items(indiceProduto).SubItems(12).Text.ToString)
                            cod_produto = lstProduto.Items(indiceProduto).SubItems(0).Text.ToString
                            cod_produto2 = lstProduto.Items(indiceProduto).SubItems(1).Text.ToString
                            desc_produto = lstProduto.Items(indiceProduto).SubItems(2).Text.ToString
                            quant_produto = lstProduto.Items(indiceProduto).SubItems(3).Text.ToString
                            Preco_Produto = lstProduto.Items(indiceProduto).SubItems(4).Text.ToString
                            Valor_Produto = lstProduto.Items(indiceProduto).SubItems(5).Text.ToString
                            impresso = lstProduto.Items(indiceProduto).SubItems(6).Text.ToString
                            complemento = lstProduto.Items(indiceProduto).SubItems(7).Text.ToString
                            local_impressao = lstProduto.Items(indiceProduto).SubItems(8).Text.ToString
                            servico = lstProduto.Items(indiceProduto).SubItems(9).Text.ToString
                            planoConta = lstProduto.Items(indiceProduto).SubItems(10).Text.ToString
                            precoCheio = lstProduto.Items(indiceProduto).SubItems(11).Text.ToString
                            preco_promocional_venda = lstProduto.Items(indiceProduto).SubItems(12).Text.ToString
                            TipoProduto = lstProduto.Items(indiceProduto).ImageIndex
                            If (TipoProduto <= 2 Or TipoProduto = 4) And IsNumeric(complemento) Then
                                If Valor_Produto = "1" And CDec(local_impressao) <> CDec(preco_promocional_venda) Then
                                    Descontos += CDec(desc_produto)
                                    Descontos -= CDec(complemento) * CDec(preco_promocional_venda)
                                End If
                            End If
                        End If
                    End If
                Next

                ' When a name is required at receipt, cancelling the name screen aborts payment.
                If Config.Config_Balcao_Perguntar_Nomes_Recebimento Then
                    If TelaNomePendente("Nome_Recebimento") Then
                        FuncoesDados.FrmEvento()
                    Else
                        Exit Try
                    End If
                End If

            Else
                If Licenca_Terminal_Lancamento Then
                    MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    Exit Try
                End If

                ' A table or card number is mandatory. An empty product list is accepted only when
                ' card consumption is charged.
                If SeVazio(txtMesa.Text) Then
                    If InStr(ComCLS.FrmVenda, "Mesa") Then
                        MsgBox("Escolha o numero da mesa para o recebimento !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                        Exit Try
                    Else
                        MsgBox("Escolha o numero do cartão para o recebimento !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                        Exit Try
                    End If
                ElseIf Me.lstProduto.Items.Count = 0 And Not Config.Config_Cartao_Cobrar_Consumacao Then
                    MsgBox(ComCLS.FrmVenda & " sem movimento !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Pagamento")
                    Exit Try
                End If

                If Not FidelidadeWeb.ValidarTrocaFidelidade(GuidVendaGravar) Then
                    Exit Try
                End If

                ' When the account is still open and card sales may be received without printing,
                ' any unprinted items are sent for printing first. A printing failure only shows a
                ' message and does not stop the flow.
                If Not Me.NumeroClosed Then
                    If Config.Config_Conta_Receber_Sem_Imprimir_Produtos And Config.Config_Conta_Deseja_Imprimir_Produtos_Ponto_Produção And InStr(UCase(ComCLS.FrmVenda), "CART") <> 0 Then
                        Dim strSql As String
                        ' The table number passes through Val and CLng, so only its numeric prefix
                        ' reaches the query. For example, "12A" becomes 12.
                        strSql = "SELECT DISTINCT COUNT([Local Impressão]) AS TotalPendente " & _
                        "FROM [Movimentação] WITH(NOLOCK) " & _
                        "WHERE [Mesa] = " & CLng(Val(txtMesa.Text)) & _
                        " AND [Impresso] = 0 " & _
                        " AND [Local Impressão] <> 'NENHUM'"
                        Dim totalimpresso As String

                        If ComCLS.ProcuraCampos1("TotalPendente", Config.ConexaoDados, strSql, False) Then
                            totalimpresso = ComCLS.Retorno1.Trim
                        End If

                        If CInt(totalimpresso) > 0 Then
                            If Not ComCLS.FinalizaImprimePedido(Config.ConexaoDados, txtMesa.Text, True, 6, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, Config.Config_Vendas_Nao_Imprimir_ProdutosF3, Config.TerminalNumero, ComCLS.FrmVenda, ComCLS.UsandoTouch, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, False, False, Config.ConfigUsuarioNome, ClasseFuncoesGerais.ConfigLoja, False, ComCLS.ComPrint, 0, txtEntregarMesa.Text, 0, String.Empty, String.Empty, GlobaisSetores.SetorSelecionado, False, "") Then
                                MsgBox("A conta ainda não foi fechada !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                            End If
                        End If
                    End If

                    ' In card mode with receive-without-printing enabled, the order is closed with
                    ' EncerrarPedido and reloaded with CarregaCompleto, and failure of either
                    ' aborts. Every other open account is refused.
                    If InStr(UCase(ComCLS.FrmVenda), "CART") <> 0 And Config.Config_Conta_Receber_Sem_Imprimir_Produtos Then
                        If Config.Config_Fidelidade_AbrirTeladeFidelidadeWebAutomaticamente And Config.Config_Fidelidade_FidelidadeWeb And Not (String.IsNullOrEmpty(ClienteEcfNfe.CPF)) Then
                            TrataItensFidelidadeWeb(False)
                        End If

                        If Not Pdv.Pdv.EncerrarPedido(Config.ConexaoDados, txtMesa.Text, Config.TerminalNumero) Then
                            chechepg = False
                            Exit Try
                        Else
                            If Not CarregaCompleto(False, False) Then
                                chechepg = False
                                Exit Try
                            End If
                        End If
                    Else
                        MsgBox("A conta ainda não foi fechada !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                        Exit Try
                    End If
                End If
            End If
            ' A zero total is rejected except in card mode, where a consumption charge can still
            ' apply.
            If InStr(ComCLS.FrmVenda, "Cartão") = 0 Then
                If CDec(txtTotal.Text) = 0 Then
                    MsgBox("Valor não pode ser igual a zero !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Pagamento")
                    Exit Try
                End If
            End If

            ' Timer2 stays off while FRM1 is open. It is re-enabled afterwards only for sales that
            ' are neither counter nor contingency.
            TempoParado = 0
            Timer2.Enabled = False

            ' A TextoLado of "DESTRO" sets FRM1.TelaCanhoto to True; any other value sets it to
            ' False.
            If TextoLado = "DESTRO" Then
                FRM1.TelaCanhoto = True
            Else
                FRM1.TelaCanhoto = False
            End If

            ' The complement is reset on every call and computed only for card sales with
            ' consumption charged. CalculaSubtotal also overwrites txtTotal here.
            ValorComplementoConsumo = 0
            If Config.Config_Cartao_Cobrar_Consumacao And InStr(ComCLS.FrmVenda, "Cartão") Then

                Dim subtotalsemservico As Decimal = CalculaSubtotal()

                ValorComplementoConsumo = ComCLS.CalculaDIFF_CONSUMO( _
                Config.Config_Cartao_Cobrar_Consumacao, _
                ComCLS.FrmVenda, _
                Config.Config_Happy_Hour_Hora_Inicio, _
                Config.Config_Happy_Hour_Hora_Fim, _
                Config.Config_Cartao_Consumacao_Individual_Por_Cartao, _
                txtMesa.Text, _
                Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, _
                txtServico.Text, _
                Config.ConexaoDados, _
                totalServicoSemConsumacao, _
                subtotalsemservico, _
                False, _
                False, _
                "", _
                True, _
                ComCLS.VerificaCartaoComConsumacao(txtMesa.Text), _
                "")


                ' Builds the label passed to CalculaTaxaServicoConsumacao. With zero or one
                ' grouped entries it has the form "FrmVenda: first". With more it becomes, for
                ' example, "Cartões: 5, 7", or "Mesas: 5, 7" when the sale mode is exactly "Mesa",
                ' ignoring case.
                If ListaAgrupadas.Items.Count <= 1 Then
                    ArmazenaTextoMesa = ComCLS.FrmVenda & ": " & GetLstTexto(ListaAgrupadas, 0, -1)
                Else
                    For indice As Integer = 0 To ListaAgrupadas.Items.Count - 1
                        If indice = 0 Then
                            ArmazenaTextoMesa = GetLstTexto(ListaAgrupadas, indice, -1)
                        Else
                            ArmazenaTextoMesa = ArmazenaTextoMesa & ", " & GetLstTexto(ListaAgrupadas, indice, -1)
                        End If
                    Next
                    If UCase(ComCLS.FrmVenda) = UCase("Mesa") Then
                        ArmazenaTextoMesa = "Mesas: " & ArmazenaTextoMesa
                    Else
                        ArmazenaTextoMesa = "Cartões: " & ArmazenaTextoMesa
                    End If
                End If

                Dim strMesa = String.Empty

                ' For individual consumption per card with several grouped cards, the service,
                ' complement and subtotal are replaced by the TaxasConsumacao result. The service
                ' goes to ArmazenaServicoFuncao when fractions use the higher price, which matches
                ' how it is read later and in Timer3_Tick.
                If Config.Config_Cartao_Consumacao_Individual_Por_Cartao And ListaAgrupadas.Items.Count > 1 Then

                    Dim taxaServico As ClassesMisterChefNet.TaxasConsumacao
                    taxaServico = ComCLS.CalculaTaxaServicoConsumacao(totalServicoComConsumacao + totalServicoSemConsumacao, totalServicoComConsumacao, totalServicoSemConsumacao, txtMesa.Text, ArmazenaTextoMesa, ListaAgrupadas.Items.Count)

                    If Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Then
                        ArmazenaServicoFuncao = taxaServico.TaxaServico
                    Else

                        txtServico.Text = taxaServico.TaxaServico

                    End If

                    ValorComplementoConsumo = taxaServico.ComplementoValorConsumacao
                    txtSubtotal.Text = taxaServico.ValorSubTotal
                End If

            End If

            Dim nPessoas As String

            ' nPessoas is the number of grouped cards, with a minimum of one, and is set only when
            ' the sale mode is exactly "Cartão".
            If ComCLS.FrmVenda = "Cartão" Then
                If ListaAgrupadas.Items.Count = 0 Then
                    nPessoas = 1
                Else
                    nPessoas = ListaAgrupadas.Items.Count
                End If
            End If
            ArmazenaTextoMesa = Nullo
            FRM1.txtExibeMesa.Caption = Nullo
            ' Hands the sale identity, combo discount, number and sale type to FRM1 before it is
            ' shown.
            FRM1.ModoContingencia = Me.ModoContingencia
            FRM1.GuidVendaGravar = Me.GuidVendaGravar
            FRM1.Combo = Me.comboDesconto
            FRM1.arzNumero = txtMesa.Text
            FRM1.TipoVenda = Me.TipoVenda

            ' FRM1's subtotal includes the consumption complement, for example 80 + 20 gives 100.
            FRM1.txtSubtotal.Text = FormataPreco(CDec(txtSubtotal.Text) + ValorComplementoConsumo)
            FRM1.ValorAcrescimoFracionado = ComCLS.GetAcrescimoFracionado(GuidVendaGravar.ToString)

            Dim ValorServico2 As Double = 0

            If Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior And ComCLS.UsandoTouch And (InStr(ComCLS.FrmVenda, "Cartão") Or InStr(ComCLS.FrmVenda, "Mesa")) Then
                ValorServico2 = CDec(ArmazenaServicoFuncao)

            Else
                ValorServico2 = CDec(txtServico.Text)

            End If

            ' FRM1's service field shows the service plus the Descontos accumulated in the loop,
            ' for example 9 + 6 gives 15. The total on the next line uses the service alone.
            FRM1.txtServico.Text = FormataPreco(ValorServico2 + CDbl(Descontos))
            FRM1.txtDesconto.Text = txtDesconto.Text

            ' Uses the same total formula as Timer3_Tick, so the first value FRM1 shows matches
            ' what the timer produces later.
            FRM1.txtTotal.Text = FormataPreco(CDec(txtSubtotal.Text) - CDec(txtDesconto.Text) + CDec(IIf(InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(ComCLS.FrmVenda, "Contingência Touch") <> 0, "0", ValorServico2)) + ValorComplementoConsumo)

            FRM1.nPessoasCartao = nPessoas
            FRM1.FRM_Balcao_Touch = Me
            ' Loyalty points are based on the subtotal minus the discount, without service or
            ' complement.
            If ClienteEcfNfe.PontosFidelidade Then
                Dim valorTotal As Decimal
                valorTotal = FormataPreco(txtSubtotal.Text) - ComCLS.FormataPreco(txtDesconto.Text)
                FidelidadeWeb.CalcularPontosGanhos(valorTotal)
            End If



            ComCLS.ChecaStatusEntrega(Config.ConexaoDados, Me.txtMesa.Text, "-8888")
            ' Timer3 runs only while FRM1 is modal. FRM1 receives the same ListView object, not a
            ' copy of its items.
            Timer3.Enabled = True
            FRM1.Visible = False
            FRM1.lstProduto = lstProduto
            FRM1.ShowDialog()
            Timer3.Enabled = False
            If InStr(ComCLS.FrmVenda, "Balcão") = 0 And ModoContingencia = False Then
                Timer2.Enabled = True
            End If

            ' Only when PedidoRecebidoOk is true does the form check the cash limit, clear the
            ' sale and reset the combo discount.
            If PedidoRecebidoOk Then

                If Config.Config_Controle_Solicitar_Sangria Then
                    ' When cash on hand reaches or exceeds the configured limit, the user is
                    ' warned and the cash removal screen is opened.
                    Dim valorNoCaixa As Double = ComCLS.VerificaSaldoParaSangria(Config.ConexaoDados)
                    If valorNoCaixa >= Config.Config_Controle_Valor_Sangria Then
                        MsgBox("O Valor em recebimento em dinheiro no caixa é superior ao permitido !" & vbCr & vbCr & _
                               "O Valor Máximo de Recebimento em Dinheiro Permitido no Caixa é de R$ " & Replace(Config.Config_Controle_Valor_Sangria, ".", ",") & vbCr & vbCr & _
                               "Realize a RETIRADA DE CAIXA e deposite o dinheiro no cofre.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome & " ..:: Retirada de Caixa ::..")
                        TelaCaixaRemove()
                    End If
                End If
                FrmErase(False)
                ZeraValorCombo()
            End If
            chechepg = True

        Catch ex As Exception
            ' Unexpected errors are shown to the user, and the function then returns False.
            MsgBox(ex.Message)
        Finally
            ' Guarantees Timer3 is off on every exit path, including early exits and exceptions.
            Timer3.Enabled = False
        End Try

        Return chechepg
    End Function

    ''' <summary>
    ''' Computes the subtotal without the consumption part. An empty txtSubtotal2 is written back as
    ''' "0". When txtSubtotal2 is nonzero, the difference from txtSubtotal is subtracted from a
    ''' positive service. For example, subtotal 100, txtSubtotal2 80, service 10 and discount 5 give
    ''' a difference of 20, so the service becomes -10 and the result is 80 + 20 - 10 - 5 = 85.
    ''' </summary>
    Private Function CalculaSubtotal() As Decimal
        If txtSubtotal2.Text = "" Then
            txtSubtotal2.Text = "0"
        End If

        Dim vlrProduto As Decimal = CDec(txtSubtotal.Text)
        Dim vlrComplemento As Decimal = CDec(txtSubtotal2.Text)
        Dim totalComplemento As Decimal = 0

        If vlrComplemento <> 0 Then
            totalComplemento = vlrProduto - vlrComplemento
        End If
        Dim txtServicoValor As Decimal = CDec(txtServico.Text)
        If txtServicoValor > 0 Then
            txtServicoValor = txtServicoValor - totalComplemento
        End If

        Dim txtTotalValor As Decimal = CDec(txtTotal.Text)
        Dim totalvalor As Decimal = 0
        If vlrComplemento > 0 Then
            totalvalor = (vlrComplemento + totalComplemento + txtServicoValor) - C_decCampo(txtDesconto.Text)
        Else
            ' With no positive txtSubtotal2 the result is subtotal plus service minus discount,
            ' for example 100 + 10 - 5 = 105.
            totalvalor = (vlrProduto + txtServicoValor) - C_decCampo(txtDesconto.Text)
        End If

        ' The result is also written to txtTotal, so calling this function changes the visible
        ' total.
        txtTotal.Text = FormataPreco(totalvalor)

        Return totalvalor
    End Function

End Class
