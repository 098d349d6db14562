' Menu click handlers for the consumption-card sales form, covering loyalty points, turnstile card
' release and switching between the touch sale screens. Most handlers hand off to FidelidadeWeb or
' FuncoesDados and then return focus to txtInputDado. TrataItensFidelidadeWeb is the main path. It
' makes sure a customer CPF is known, can record that CPF against the open table, and lets the
' operator pick loyalty offers. It then sells each product offer or records a discount redemption
' and recalculates the totals. Along the way it reads and updates the form's shared state:
' ClienteEcfNfe, GuidVendaGravar, txtMesa and the total text boxes.
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors

Imports ClassesDraveDex
Imports ClassesDraveDex.BancoDados.Consulta
Imports ClassesDraveDex.BancoDados.Util
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados.StoredProcedures
Imports MenuPagamentosAPI.Masterchef.API.Retorno

Imports RalreTix.Models


Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Menu"

#Region "Fidelidade"

#Region "Imprimir Saldo de Pontos"
    Private Sub btnMenuImprimirSaldoFidelidade_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimirSaldoFidelidade.ItemClick
        ' The balance is printed only when ValidaEmDigitacao(False) returns True; otherwise the
        ' click has no effect.
        If ValidaEmDigitacao(False) Then
            FidelidadeWeb.ConsultaPontosFidelidade(True, "", True)
        End If
    End Sub
#End Region

#Region "Visualiza Envio Ponto Pendente"
    Private Sub btnMenuVisualizaEnvioPontoPendente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizaEnvioPontoPendente.ItemClick
        Try
            ' If validation fails, the pending-points screen is not opened and focus simply goes
            ' back to the input box.
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
            Else
                FuncoesDados.TelaVisualizaPendenciaEnvioPontoFidelidade(True)
                ' After the screen closes, and also in the error path below, the input is cleared
                ' and refocused so the operator can keep typing.
                FuncoesDados.LimpaeFoco(txtInputDado, False)
            End If
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
            FuncoesDados.LimpaeFoco(txtInputDado, False)
        End Try
    End Sub
#End Region

#Region "FidelidadeWeb"
    Private Sub btnMenuFidelidadeWeb_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFidelidadeWeb.ItemClick
        TrataItensFidelidadeWeb()
    End Sub

    ''' <summary>
    ''' Nothing happens without the FidelidadeWeb licence. Passing exibirMensagem as False skips the
    ''' "not available" guard and is also forwarded to the permission and offer-selection calls.
    ''' </summary>
    Private Sub TrataItensFidelidadeWeb(Optional exibirMensagem As Boolean = True)
        If Config.Licenca_FidelidadeWeb Then
            ' Or evaluates both sides, and the guard applies only when messages are enabled. For
            ' example, with an empty list and exibirMensagem False, execution continues and
            ' reaches the "Pedido não iniciado" message below.
            If (lstProduto.Items.Count = 0 Or lblOperacoes.Text <> "Código") And exibirMensagem Then
                MessageBox.Show(Me, "Função não disponível!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' When no CPF is set but points are flagged, the CPF is looked up by the sale GUID,
            ' and the points are loaded only if one is found.
            If String.IsNullOrEmpty(ClienteEcfNfe.CPF) And ClienteEcfNfe.PontosFidelidade Then
                FidelidadeWeb.GetCpfClienteFidelidade(GuidVendaGravar.ToString)
                If Not String.IsNullOrEmpty(ClienteEcfNfe.CPF) Then
                    FidelidadeWeb.CarregarPontoFidelidade(ClienteEcfNfe.CPF, False)
                End If
            End If
            ' Offers need more than one item in the list. A sale with exactly one item falls
            ' through to "Pedido não iniciado".
            If lstProduto.Items.Count > 1 Then
                If String.IsNullOrWhiteSpace(ClienteEcfNfe.CPF) AndAlso MessageBox.Show("Deseja identificar o cliente?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    FidelidadeWeb.TrataCpfFidelidade(GuidVendaGravar.ToString(), ModoContingencia, 0, False, True)

                    If Not String.IsNullOrWhiteSpace(ClienteEcfNfe.CPF) Then
                        Dim consulta As String
                        ' Builds the stored procedure call as text, with the table number, CPF and
                        ' the two flags formatted by the Util helpers.
                        consulta = "Fidelidade_Identificar_Cliente_Mesa_Aberta " & Util.Numero.banco(txtMesa.Text, False)
                        consulta &= "," & Util.Texto.banco(ClienteEcfNfe.CPF, 0, False)
                        consulta &= "," & Util.Booleano.banco(ClienteEcfNfe.CpfNoCupomFiscal)
                        consulta &= "," & Util.Booleano.banco(ClienteEcfNfe.PontosFidelidade)
                        DBUtil.QueryExecuteBD(Config.ConexaoDados, consulta, False, True, False)
                    End If
                End If

                If FidelidadeWeb.VerificarPermissao(ClienteEcfNfe.CPF, exibirMensagem) Then
                    If FidelidadeWeb.AbrirTelaSelecaoOfertaFidelidade(exibirMensagem, GuidVendaGravar, txtTotal.Text, False) Then
                        ' An offer with CodigoProduto greater than 0 is sold as a product. Any
                        ' other offer is treated as a discount redemption on the sale.
                        For Each Item As ItensFidelidadeOferta In FidelidadeWeb.listaOfertasFidelidade
                            If Item.CodigoProduto > 0 Then
                                ' A failed sale stops the loop, so later offers are not processed
                                ' and earlier ones stay applied.
                                If Not VendeItemProduto(True, True, False, 0, "", Item, "", False, Nothing) Then
                                    MessageBox.Show(Me, "Erro ao realizar a venda do produto!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Exit Sub
                                End If
                                InicioPedido = True

                                ' Product redemptions are stored with a counter from
                                ' ComCLS.ContadorUnicoRetorna for the table. Discount redemptions
                                ' pass 0 instead.
                                FidelidadeWeb.FidelidadeWebResgateInsert(GuidVendaGravar, Item.ID, ComCLS.ContadorUnicoRetorna(Config.ConexaoDados, txtMesa.Text), Item.PontoTroca, Item.DescontoTroca, Item.ValorTroca)
                            Else
                                If FidelidadeWeb.FidelidadeWebResgateInsert(GuidVendaGravar, Item.ID, 0, Item.PontoTroca, Item.DescontoTroca, Item.ValorTroca) Then

                                    ' The combo discount is recalculated only when the redemption
                                    ' insert returns True.
                                    CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, ComCLS.DescontoNormal, 0, 0, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)

                                End If
                                ' Totals are recalculated after every discount offer. On failure
                                ' the form is erased for this table and terminal, and the
                                ' remaining offers are skipped.
                                If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, ComCLS.DescontoNormal, contadorDescontoTelaDeDesconto, False, ComCLS.DescontoTrocaFidelidade) Then
                                    FrmErase(txtMesa.Text, Config.TerminalNumero)
                                    Exit Sub
                                Else
                                    Refresh()
                                End If
                            End If

                        Next
                    End If
                    ' When FidelidadeWeb reports a zeroed discount, the totals are recalculated
                    ' with the normal discount and its counter both passed as 0.
                    If FidelidadeWeb.DescontoZerado Then
                        If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, 0, 0, False, ComCLS.DescontoTrocaFidelidade) Then
                            FrmErase(txtMesa.Text, Config.TerminalNumero)
                            Exit Sub
                        End If
                    End If
                End If

            Else
                MessageBox.Show(Me, "Pedido não iniciado!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
#End Region

#Region "Liberar Cartão Catraca"
    Private Sub btnMenuLiberarCartaoCatraca_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLiberarCartaoCatraca.ItemClick
        If FuncoesDados.TelaLiberarCartaoCatraca Then
            ' Only when the release screen returns True does the input switch to the "Liberar
            ' Cartão Catraca" mode.
            FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Liberar Cartão Catraca", 14, "", False)
        End If
    End Sub
#End Region

#End Region

#Region "Modo de Venda"
    Private Sub btnMenuTelaCartaoTouch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaCartaoTouch.ItemClick
        ClickTelaCartaoTouch()
    End Sub

    Private Sub btnMenuTelaMesaTouch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaMesaTouch.ItemClick
        ClickTelaMesaTouch()

    End Sub

    Private Sub btnMenuTelaBalcaoTouch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaBalcaoTouch.ItemClick
        ' The balcão touch screen is refused when the configured fiscal printer model is exactly
        ' "G-ECF".
        If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
            MsgBox("Não é possível utilizar tela de balcão com G-ECF", MsgBoxStyle.Information, Config.paf_nome)
        Else
            ClickTelaBalcaoTouch()
        End If
    End Sub

#End Region

#End Region

End Class
