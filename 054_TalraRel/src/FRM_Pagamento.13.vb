' Code for the payment form that counts the payment types filled in, applies or resets a discount,
' settles how change becomes a tip ("repique") and splits the commission. It also holds a timer
' routine that pays the whole total by cash or card on its own and closes the sale. The discount
' flow always starts with CancelaDesconto, which puts the discount back to the combo or order
' value, then AplicaDescontoPagamento asks for and saves the new discount and redraws discount,
' total and loyalty points. ValidaCampoRepique sets TrocoEmRepique and ValorCV, and
' CalculoComissao later reads both to decide how the commission is split.
Option Explicit On

Imports RenroNex
Imports SegurancaMisterChef
Imports Util
Imports DevExpress.XtraEditors
Imports RenbeTia
Imports System.Data.SqlClient
Imports System.Text
Imports System.Drawing
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Propriedades"


#End Region

#Region "Variaveis"

#End Region

#Region " Controles "

    ''' <summary>
    ''' Counts the payment fields whose value is above zero, giving 0 to 7. With cash 30 and card 20
    ''' filled in, the result is 2. If any field raises an error, the error is logged and the count
    ''' reached so far is returned.
    ''' </summary>
    Public Function ContaFormasPagto() As Integer

        Try

            ContaFormasPagto = 0
            If C_decCampo(Me.txtDinheiro.Text) > 0 Then ContaFormasPagto = ContaFormasPagto + 1
            If C_decCampo(Me.txtCheque.Text) > 0 Then ContaFormasPagto = ContaFormasPagto + 1
            If C_decCampo(Me.txtCartao.Text) > 0 Then ContaFormasPagto = ContaFormasPagto + 1
            If C_decCampo(Me.txtTicket.Text) > 0 Then ContaFormasPagto = ContaFormasPagto + 1
            If C_decCampo(Me.txtContraVale.Text) > 0 Then ContaFormasPagto = ContaFormasPagto + 1
            If C_decCampo(Me.txtAssinada.Text) > 0 Then ContaFormasPagto = ContaFormasPagto + 1
            If C_decCampo(Me.txtCortesia.Text) > 0 Then ContaFormasPagto = ContaFormasPagto + 1

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function

#End Region

#Region " Desconto "

    Private Sub btnMenuDesconto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesconto.ItemClick
        Try

            Click_Desconto()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Exits before touching the discount while a receipt split is under way or while EstouNoF2 is
    ''' set. The result of AplicaDescontoPagamento is not checked, so the field clearing below runs
    ''' whether or not a discount was applied.
    ''' </summary>
    Private Sub Click_Desconto()
        Try

            If VerificaDivisaoCupomIniciada(True) = True Then Exit Sub

            If EstouNoF2 = True Then Exit Sub
            Call AplicaDescontoPagamento()

            ' On the non-touch screen, the focused cash or cheque field is emptied and
            ' CarregaDiferenca is called on it, so the new total can be entered there.
            If ComCLS.UsandoTouch = False Then
                If Me.ObjFoco = "DINHEIRO" Then
                    Me.txtDinheiro.Text = ""
                    CarregaDiferenca(Me.txtDinheiro, False)
                ElseIf Me.ObjFoco = "CHEQUE" Then
                    Me.txtCheque.Text = ""
                    CarregaDiferenca(Me.txtCheque, False)
                End If
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the old discount cannot be reset, the discount screen is cancelled,
    ''' validation fails, no normal discount was chosen, or saving fails. Only the cancel and save
    ''' failures leave before the display refresh at the bottom. In the other False cases,
    ''' txtDesconto, txtTotal and the points label are still recomputed.
    ''' </summary>
    Private Function AplicaDescontoPagamento() As Boolean
        AplicaDescontoPagamento = True
        Try
            If CancelaDesconto() = False Then
                AplicaDescontoPagamento = False
                Exit Function
            End If


            If ComCLS.UsandoTouch Then FrmTroco()

            If TelaEscolheDesconto(Me.txtTotal.Text, False, False) = False Then
                AplicaDescontoPagamento = False
            Else

                Dim ValorDesconto As String

                ValorDesconto = Me.txtSubtotal.Text
                ' Picks the base the discount is checked against. Order and NFe sales use the
                ' subtotal minus the order's own discount. Code "X1" with the subtotal-only
                ' setting uses the total minus service, so a total of 110 with service 10 gives
                ' 100. Every other case uses the full total.
                If ComCLS.FrmVenda = "PedidoVenda" Or ComCLS.FrmVenda = "NFe" Then
                    ValorDesconto = CStr(CDbl(txtSubtotal.Text) - System.Convert.ToDouble(pedidoLOAD.Desconto))
                Else
                    If ComCLS.CodigoDesconto = "X1" And Config.Config_Aplicar_Desconto_Padrao_Somente_Subtotal = True Then '(R) Desconto do total, menos o serviço
                        ValorDesconto = C_decCampo(Me.txtTotal.Text) - C_decCampo(Me.txtServico.Text)
                    Else
                        ValorDesconto = Me.txtTotal.Text
                    End If
                End If

                If ValidaTipoDesconto(arzNumero, ValorDesconto) = False Then
                    AplicaDescontoPagamento = False
                Else

                    If C_decCampo(ComCLS.DescontoNormal) <= 0 Then
                        AplicaDescontoPagamento = False
                    Else
                        If ComCLS.FrmVenda <> "PedidoVenda" And ComCLS.FrmVenda <> "NFe" Then
                            ' The discount saved is the sum of the normal, combo and loyalty-swap
                            ' parts. If AtualizaDesconto fails, the function leaves before the
                            ' display is updated.
                            Dim resultadoDesconto As Decimal = ComCLS.DescontoNormal + ComCLS.DescontoCombo + ComCLS.DescontoTrocaFidelidade
                            If ComCLS.AtualizaDesconto(Config.ConexaoDados, arzNumero, ComCLS.OperadorDesconto, ComCLS.ExpliqueDescontoImprimir, ComCLS.ClienteDesconto, ComCLS.lojaClienteDesconto, resultadoDesconto, ComCLS.ValidadorDesconto, ComCLS.DescontoCombo, ComCLS.DescontoTrocaFidelidade) = True Then
                            Else
                                AplicaDescontoPagamento = False
                                Exit Function
                            End If
                        Else
                            ' Order and NFe sales save nothing here; only the reason is kept, in
                            ' upper case.
                            MotivoDescontoPedidoVenda = ComCLS.ExpliqueDescontoImprimir.ToUpper
                        End If
                    End If
                End If
            End If

            If C_decCampo(ComCLS.DescontoNormal) <= 0 Then
                ComCLS.DescontoNormal = 0
            End If

            If ComCLS.FrmVenda <> "PedidoVenda" And ComCLS.FrmVenda <> "NFe" Then
                Me.txtDesconto.Text = FormataPreco(CStr(ComCLS.DescontoNormal + ComCLS.DescontoCombo + ComCLS.DescontoTrocaFidelidade))
            Else
                Me.txtDesconto.Text = FormataPreco(CStr(ComCLS.DescontoNormal + ComCLS.DescontoCombo + System.Convert.ToDecimal(pedidoLOAD.Desconto + ComCLS.DescontoTrocaFidelidade)))
            End If

            ' Counter and contingency sales leave service out of the total. With subtotal 100,
            ' service 10 and discount 15, a counter sale shows 85 and a table sale shows 95.
            If ComCLS.FrmVenda = "Balcão" Or ComCLS.FrmVenda = "Balcão Touch" Or ComCLS.FrmVenda.Contains("Contingência") Then
                Me.txtTotal.Text = FormataPreco(CStr(C_decCampo(Me.txtSubtotal.Text) - C_decCampo(Me.txtDesconto.Text)))
            Else
                Me.txtTotal.Text = FormataPreco(CStr((C_decCampo(Me.txtSubtotal.Text) + C_decCampo(Me.txtServico.Text)) - C_decCampo(Me.txtDesconto.Text)))
            End If

            FrmTroco()

            ' PONTOS FIDELIDADE 
            Dim PontosGanhosAntigo As Integer
            Dim TotalVenda As Decimal
            ' Loyalty points are recalculated on the subtotal minus the discount, without service.
            TotalVenda = C_decCampo(Me.txtSubtotal.Text) - C_decCampo(Me.txtDesconto.Text)
            PontosGanhosAntigo = ComCLS.PontosGanhos
            FidelidadeWeb.CalcularPontosGanhos(TotalVenda)

            If ComCLS.UsandoTouch Then
                ' Every occurrence of the old point count in the label text is replaced with the
                ' new count. With old 8 and new 9, "Ganhe 8 pontos" becomes "Ganhe 9 pontos".
                Me.lblPontoFidelidadeGanharTouch.Text = lblPontoFidelidadeGanharTouch.Text.Replace(PontosGanhosAntigo.ToString, ComCLS.PontosGanhos.ToString)
            Else
                Me.lblPontoFidelidadeGanhar.Text = lblPontoFidelidadeGanhar.Text.Replace(PontosGanhosAntigo.ToString, ComCLS.PontosGanhos.ToString)
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            If ComCLS.UsandoTouch Then FrmTroco()
        End Try
    End Function

    ''' <summary>
    ''' Returns True at once when there is no discount. A delivery return that is not a counter
    ''' pickup is refused with a message. Otherwise the discount goes back to the order's discount,
    ''' or to the combo value for other sales, and the total is rebuilt as subtotal plus service
    ''' minus that discount. An exception returns False and is not logged.
    ''' </summary>
    Private Function CancelaDesconto() As Boolean
        Try
            If C_decCampo(Me.txtDesconto.Text) <= 0 Then
                CancelaDesconto = True
                Exit Function
            End If

            If ComCLS.FrmVenda = "Entrega" And Convert.ToBoolean(ComCLS.RetiradaBalcaoTelaEntrega) = False Then
                MsgBox("Não é permitido dar desconto no retorno da entrega !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                CancelaDesconto = False
                Exit Function
            End If

            If ComCLS.FrmVenda = "PedidoVenda" Or ComCLS.FrmVenda = "NFe" Then
                Me.txtDesconto.Text = pedidoLOAD.Desconto
            ElseIf ComCLS.FrmVenda <> "Entrega" Or Convert.ToBoolean(ComCLS.RetiradaBalcaoTelaEntrega) = True Then
                Me.txtDesconto.Text = FormataPreco(Combo.Resumo.ValorCombos)
            End If

            Me.txtTotal.Text = FormataPreco(CStr((C_decCampo(txtSubtotal.Text) + C_decCampo(txtServico.Text)) - C_decCampo(txtDesconto.Text)))
            FrmTroco()
            Return True
        Catch ex As Exception
            CancelaDesconto = False
        End Try
    End Function

#End Region

#Region "Timer - Mesa gratis"

    ''' <summary>
    ''' The timer is disabled first, so each enable gives a single run. rand.Next(1, 10) returns 1
    ''' to 9. The four even values (2, 4, 6, 8) pay everything in cash and the five odd values pay
    ''' by card.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False
            Dim rand As New Random
            Dim chk As Integer
            chk = rand.Next(1, 10)

            If chk Mod 2 = 0 Then
                Me.txtDinheiro.Text = Me.txtTotal.Text
            Else
                Me.txtCartao.Text = Me.txtTotal.Text
                QuantosF2 = 2
                EscolheuCartao = True
                Me.ListViewCartaoTicket.Items.Clear()
                Dim cartao As New ClassesMisterChefNet.CartaoCredito
                cartao.CartaoNome = "AMEX"
                ' the register records a card payment by the card's code (CaixaInsertPagamento): the store's AMEX
                Dim cartoes As New DataTable
                ' The card code comes from the store's card list. If several rows are named AMEX,
                ' the last one wins; if none is, CartaoCod stays unset.
                Using da As New SqlDataAdapter("Pagamento_Seleciona_Cartoes_Credito", Config.ConexaoDados)
                    da.SelectCommand.CommandType = CommandType.StoredProcedure
                    da.SelectCommand.Parameters.AddWithValue("@Loja", CInt(ClasseFuncoesGerais.ConfigLoja))
                    da.Fill(cartoes)
                End Using
                For Each linha As DataRow In cartoes.Select("[Nome Cartão] = 'AMEX'")
                    cartao.CartaoCod = CStr(linha("Código Cartão"))
                Next
                cartao.CartaoValor = ComCLS.FormataPreco(Me.txtTotal.Text.ToString)
                cartao.TefPorDll = False
                cartao.Credito = "DÉBITO"
                CartoesCredito.Add(cartao)

                AddCartoesTicketsEscolhidos(Me.ListViewCartaoTicket, "Cartão", False)
            End If

            ' DoEvents lets the filled fields and card list repaint before FinallyPagamento closes
            ' the sale with the current GuidVendaGravar.
            System.Windows.Forms.Application.DoEvents()
            FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

#Region " Equalizador "

    Private Sub txtTotal_Click(sender As System.Object, e As System.EventArgs) Handles txtTotal.Click
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Click_Calculadora()
        Try
            Dim CalculadoraView As New Frm_Calculadora
            CalculadoraView.ShowDialog()
            CalculadoraView.Dispose()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

#End Region

#Region " Cupom Fiscal "

    ''' <summary>
    ''' Only acts when the label shows "Troco" with a positive amount; otherwise it returns True.
    ''' Returning False means the operator cancelled the tip question.
    ''' </summary>
    Private Function ValidaCampoRepique() As Boolean
        ValidaCampoRepique = False

        Try
            Dim Resposta As String

            ' ValorCV is a string that is also read by CalculoComissao, so it is reset to 0 on
            ' each call.
            ValorCV = CStr(0)


            If Me.lblTrocoDiferenca.Text = "Troco" And C_decCampo(Me.txtTrocoDiferenca.Text) > 0 Then

                If C_decCampo(Me.txtTicket.Text) > 0 Or C_decCampo(Me.txtContraVale.Text) > 0 Then
                    ' This equals the sum of all payments minus the total, which is the
                    ' overpayment. A total of 50 paid with ticket 60 gives 10. The deposit (sinal)
                    ' is subtracted when scheduled delivery is both configured and licensed.
                    ValorCV = C_decCampo(Me.txtTicket.Text) + C_decCampo(Me.txtContraVale.Text) - C_decCampo(Me.txtTotal.Text) + C_decCampo(Me.txtDinheiro.Text) + C_decCampo(Me.txtCheque.Text) + C_decCampo(Me.txtCartao.Text) + C_decCampo(Me.txtAssinada.Text) + C_decCampo(Me.txtCortesia.Text)

                    If Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada Then
                        ValorCV = C_decCampo(ValorCV) - C_decCampo(txtSinal.Text)
                    End If
                End If

                ' When the contra-vale account is mandatory and there is an overpayment, the tip
                ' questions are skipped.
                If Config.Config_Conta_Contra_Vale_Obrigatorio = True And C_decCampo(ValorCV) > 0 Then
                    ValidaCampoRepique = True
                    Exit Function
                End If

                If ComCLS.FrmVenda = "Entrega" Then
                    ' When the delivery screen already asked the question, its stored answer is
                    ' used. If the change is not a tip, the cash field is reduced by the change,
                    ' so cash 100 with change 15 becomes 85.
                    If (ComCLS.EntregaPERGUNTO = True) Then
                        TrocoEmRepique = CBool(ComCLS.EntregaREPIQUE)

                        If C_decCampo(Me.txtDinheiro.Text) <> 0 Then
                            If TrocoEmRepique = False Then
                                Me.txtDinheiro.Text = FormataPreco(C_decCampo(Me.txtDinheiro.Text) - C_decCampo(Me.txtTrocoDiferenca.Text))
                            End If
                        End If
                    Else
                        If Config.Config_Optar_Por_Repique Then
                            Resposta = MsgBox("Jogar repique de " + FormataPreco(Me.txtTrocoDiferenca.Text) + " para o entregador ?", MsgBoxStyle.YesNoCancel, Config.paf_nome)
                            ComCLS.perguntouRepique = True
                        Else
                            ' OkCancel (1) plus AbortRetryIgnore (2) adds up to the YesNoCancel
                            ' value 3. This shows Yes/No/Cancel with a question icon and the third
                            ' button as default.
                            Resposta = MsgBox("Jogar repique de " + FormataPreco(Me.txtTrocoDiferenca.Text) + " para o entregador ?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton3, Config.paf_nome)
                            ComCLS.perguntouRepique = True
                        End If

                        ' MsgBox returns 6 for Yes, 2 for Cancel and 7 for No. Only Yes records
                        ' "S" and turns the change into a tip. No removes the change from the cash
                        ' field.
                        RespostaJogarRepique = IIf(Resposta = 6, "S", "N")

                        If Resposta = 2 Then
                            ValidaCampoRepique = False : Exit Function
                        ElseIf Resposta = 6 Then
                            TrocoEmRepique = True
                        Else
                            TrocoEmRepique = False
                            If C_decCampo(Me.txtDinheiro.Text) <> 0 Then
                                Me.txtDinheiro.Text = FormataPreco(C_decCampo(Me.txtDinheiro.Text) - C_decCampo(Me.txtTrocoDiferenca.Text))
                            End If
                        End If
                    End If

                ElseIf ComCLS.FrmVenda = "NFe" And (C_decCampo(Me.txtDinheiro.Text) <> 0 Or C_decCampo(Me.txtCheque.Text) <> 0 Or C_decCampo(Me.txtCartao.Text) <> 0) Then
                    ' For NFe, OK (1) records "S" and anything else records "C". TrocoEmRepique is
                    ' not changed, and there is no early exit on cancel.
                    Resposta = MsgBox("Repique para casa ?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Config.paf_nome)
                    ComCLS.perguntouRepique = True
                    RespostaJogarRepique = IIf(Resposta = 1, "S", "C")
                ElseIf (ComCLS.FrmVenda = "Mesa" Or ComCLS.FrmVenda = "Cartão") And (Config.Config_Vendas_Cobrar_Servico Or Config.Config_Vendas_Pedir_Atendente) Then
                    If Config.Config_Optar_Por_Repique Then
                        Resposta = MsgBox("Jogar repique de " + FormataPreco(Me.txtTrocoDiferenca.Text) + " para o entregador ?", MsgBoxStyle.YesNoCancel, Config.paf_nome)
                        ComCLS.perguntouRepique = True
                    Else
                        Resposta = MsgBox("Jogar repique de " + FormataPreco(Me.txtTrocoDiferenca.Text) + " para o atendente ?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton3, Config.paf_nome)
                        ComCLS.perguntouRepique = True
                    End If

                    RespostaJogarRepique = IIf(Resposta = 6, "S", "N")

                    If Resposta = 2 Then
                        ValidaCampoRepique = False : Exit Function
                    ElseIf Resposta = 6 Then
                        TrocoEmRepique = True
                    Else
                        TrocoEmRepique = False
                        If C_decCampo(Me.txtDinheiro.Text) <> 0 Then
                            Me.txtDinheiro.Text = FormataPreco(C_decCampo(Me.txtDinheiro.Text) - C_decCampo(Me.txtTrocoDiferenca.Text))
                        End If
                    End If
                Else
                    ValidaCampoRepique = True : Exit Function
                End If
            End If

            ValidaCampoRepique = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' True when either the ticket or the contra-vale field holds a positive value.
    ''' </summary>
    Private Function ValidaTicketCVale() As Boolean
        ValidaTicketCVale = False
        Try
            If C_decCampo(Me.txtTicket.Text) > 0 Or C_decCampo(Me.txtContraVale.Text) > 0 Then
                ValidaTicketCVale = True
                Exit Function
            Else
                ValidaTicketCVale = False
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Counter sales with no agent name configured skip the split and return True. Otherwise the
    ''' rate from GetTaxaCalculada is used, replaced by CalcularComissaoBalcao for counter sales
    ''' that ask for an attendant. The guid of the invoice falls back to the one in GuidVenda for
    ''' TipoNfeEntrega when none is passed. Any failing ComissaoProcuraDivisao call returns False.
    ''' </summary>
    Private Function CalculoComissao(ByVal guidVendaGravarTexto As String, cancelamento As Boolean, Optional ByVal guidNota As String = Nothing) As Boolean
        CalculoComissao = False
        Try

            Dim taxaCalculada As Decimal = GetTaxaCalculada()
            ' InStr returns 0 when "Balcão" is not part of FrmVenda, so a non-zero value means a
            ' counter sale.
            If Not InStr(ComCLS.FrmVenda, "Balcão") = 0 AndAlso String.IsNullOrEmpty(Config.ConfigAgenteNome) Then
            Else  'Colocar aqui para quando tem o pedido Atendete no Balcão e quando fizer o pagamento não abrir o form, vou usar a Mesma variavel do Form de Lancamentos pois a taxa já foi indicada pela pessoa.
                If Not InStr(ComCLS.FrmVenda, "Balcão") = 0 AndAlso Config.Config_Balcao_PedirAtendenteAgente Then  'Colocar aqui para quando tem o pedido Atendete no Balcão e quando fizer o pagamento não abrir o form, vou usar a Mesma variavel do Form de Lancamentos pois a taxa já foi indicada pela pessoa.
                    taxaCalculada = CalcularComissaoBalcao()
                End If

                Dim guidNotaLocal As String

                guidNotaLocal = guidNota
                If guidNotaLocal Is Nothing And GuidVenda IsNot Nothing Then
                    guidNotaLocal = GuidVenda(TipoNfeEntrega)
                End If


                ' AndAlso binds tighter than Or, so this reads as: the rate fits inside the
                ' service charge, OR (a counter sale AndAlso attendant is required AndAlso an
                ' agent code is set).
                If taxaCalculada <= C_decCampo(Me.txtServico.Text) Or (InStr(ComCLS.FrmVenda, "Balcão") <> 0) AndAlso Config.Config_Balcao_PedirAtendenteAgente AndAlso Not String.IsNullOrEmpty(Config.ConfigAgenteCodigo) Then
                    If ComissaoProcuraDivisao(arzNumero, taxaCalculada, False, guidNotaLocal, guidVendaGravarTexto, cancelamento) = False Then
                        CalculoComissao = False
                        Exit Function
                    End If
                Else
                    ' When the rate exceeds the service, the service amount is split first. Only
                    ' when the change became a tip (TrocoEmRepique) is the excess split again as a
                    ' tip with the flag True. With rate 12 and service 10, that is 10 and then 2.
                    If ComissaoProcuraDivisao(arzNumero, C_decCampo(Me.txtServico.Text), False, guidNotaLocal, guidVendaGravarTexto, cancelamento) = False Then
                        CalculoComissao = False
                        Exit Function
                    Else
                        If TrocoEmRepique Then
                            If ComissaoProcuraDivisao(arzNumero, taxaCalculada - C_decCampo(Me.txtServico.Text), True, guidNotaLocal, guidVendaGravarTexto, cancelamento) = False Then
                                CalculoComissao = False
                                Exit Function
                            Else
                                If C_decCampo(ValorCV) > 0 Then
                                Else
                                    ' The excess is kept in arzValorMaior only when there was no
                                    ' contra-vale overpayment. With rate 12 and service 10 it
                                    ' holds 2.
                                    arzValorMaior = IIf(taxaCalculada > C_decCampo(Me.txtServico.Text), taxaCalculada - C_decCampo(Me.txtServico.Text), 0)
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            CalculoComissao = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

#End Region

#Region " Cpf/Cnpj Meu Cliente "
    ''' <summary>
    ''' Hands the click to Click_CPF_CNPJ and logs any error it raises.
    ''' </summary>
    Private Sub btnMenuCPF_CNPJ_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCPF_CNPJ.ItemClick
        Try

            Click_CPF_CNPJ()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub


#End Region

End Class
