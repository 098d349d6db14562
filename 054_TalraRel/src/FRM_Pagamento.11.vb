' Records and undoes the payment methods on the payment form. Each Enter_ function opens an input
' or selection screen for one method (cheque, card, ticket, signed account, courtesy) and fills
' the shared arrays or card list. It then writes the summed amount back into that method's text
' box and sets the matching Escolheu flag, so the screen is not opened twice. The matching delete
' functions clear those arrays, list rows and flags, and most of them reset QuantosF2. The
' TextChanged handlers link the two sides: editing the cheque or card amount recalculates change
' and then drops the earlier choice. CloseFrm checks for pending TEF transactions and an open
' coupon division before it lets the form close.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.Threading
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports Util.Texto
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Transacao
Imports ClassesMisterChefNet.Funcoes_Gerais
Imports ClassesMisterChefNet.Funcoes_Gerais.Dados


Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Declarações "

#End Region

#Region "Propriedade"
    ''' <summary>
    ''' Builds a payment record from the store setting, the order number in arzNumero and the sale
    ''' GUID; Integer.Parse throws if ConfigLoja or arzNumero is not numeric text. tipoCartao
    ''' defaults to an empty string for methods that are not cards.
    ''' </summary>
    Private Function MontaPagamentoPedido(formaPagamento As PagamentoPedido.TiposFormaPagamento, valor As Decimal, Optional tipoCartao As String = "") As PagamentoPedido
        Dim pagamento As New PagamentoPedido
        pagamento.CodigoLoja = Integer.Parse(ConfigLoja)
        pagamento.CodigoPedido = Integer.Parse(arzNumero)
        pagamento.FormaPagamento = formaPagamento
        pagamento.TipoCartao = tipoCartao
        pagamento.Valor = valor
        pagamento.GuidVenda = GuidVendaGravar
        Return pagamento
    End Function
#End Region

#Region " Enters "

    Private Function Enter_Cheque() As Boolean
        ' Nothing makes the Boolean result False, so an exception caught below also reports
        ' failure to the caller.
        Enter_Cheque = Nothing
        Try
            Dim ValorTotal As Double
            ' A cheque already entered is not asked for again; False here means no new choice was
            ' made, and ChequeDeletaTxt must run first.
            If EscolheuCheque = True Then
                Return False
            End If
            ' With cheque data collection on, the user gives an instalment count and the details.
            ' Otherwise one cheque for the whole typed amount is recorded with blank bank details.
            If Config.Config_Conta_Pedir_Dados_Cheque Then
                ' The answer is limited to 1–12; cancelling leaves EscolheuCheque False, so the
                ' screen opens again on the next attempt.
                If ComCLS.TelaInputBoxPadrao("Quantas parcelas?", "Pagamentos", 1, 12) Then
                    ChequeParcelaQTDE = ComCLS.RespostaInputBox
                Else
                    Return False
                End If
                ' A cancelled or failed instalment screen stops here without marking the cheque
                ' chosen.
                If TelaParcelasPagamento(txtCheque.Text, ChequeParcelaQTDE) = False Then Return False
                ' ChequeParcelaQTDE holds the 1–12 answer as a string and is converted
                ' implicitly for the bound. The instalments are ChequeArray(1) onwards.
                For i As Integer = 1 To ChequeParcelaQTDE
                    ValorTotal += C_decCampo(ChequeArray(i).ChequeValor)
                Next
                ' The box is overwritten with the instalment sum, which can differ from what was
                ' typed: 50, 50 and 25.5 give 125.50.
                txtCheque.Text = FormatNumber(ValorTotal, 2)
            Else
                ChequeParcelaQTDE = 1
                ' A single cheque gets today's date as its due date and the text box value as its
                ' amount.
                ChequeArray(1).ChequeVcto = Now.ToShortDateString
                ChequeArray(1).ChequeValor = txtCheque.Text
                ChequeArray(1).ChequeBanco = ""
                ChequeArray(1).ChequeNumero = ""
                ChequeArray(1).ChequeTel = ""
                ChequeArray(1).ChequeRG = ""
            End If
            ' The flag is set only after the text box is written. Writing the box fires
            ' txtCheque_TextChanged, whose ChequeDeletaTxt returns at once while the flag is still
            ' False, so the new cheque data survives.
            EscolheuCheque = True
            Enter_Cheque = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Function Enter_Cartao() As Boolean
        Enter_Cartao = Nothing
        Try
            If EscolheuCartao = True Then
                Return False
            End If
            ' The screen is offered only the card amount not yet covered by TEF DLL transactions,
            ' so a card box of 100 with totalTefDll of 40 offers 60. The service value passed
            ' includes the fractional surcharge.
            If TelaEscolhaCartaoTicket("Cartão", CDbl(txtCartao.Text) - totalTefDll, txtTotal.Text, txtDinheiro.Text, CDbl(txtServico.Text) + ValorAcrescimoFracionado) = False Then
                Return False
            End If
            CartaoDeletaTxt(False, True)
            ' A failure while adding the chosen cards aborts without marking the card payment
            ' chosen.
            If AddCartoesTicketsEscolhidos(ListViewCartaoTicket, "Cartão", False) = False Then
                Return False
            End If
            Dim totalCartao As Decimal = Nothing
            ' The count is reset before the loop so it reflects only this selection.
            QtdCartoes = Nothing
            For Each cartao In CartoesCredito
                ' Cards recorded from a comanda receipt are left out of both the total and the
                ' count.
                If cartao.RecebimentoComanda = False Then
                    totalCartao += C_decCampo(cartao.CartaoValor)
                    QtdCartoes += 1
                End If
            Next
            ' As in Enter_Cheque, the box is written while EscolheuCartao is still False, so
            ' txtCartao_TextChanged does not discard the cards just chosen.
            txtCartao.Text = ComCLS.FormataPreco(totalCartao)
            EscolheuCartao = True
            Enter_Cartao = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Function Enter_Ticket() As Boolean
        Enter_Ticket = Nothing
        Try
            'Tela Ticket
            If EscolheuTicket = True Then
                Return False
            End If
            ' Unlike cards, the full ticket box amount is offered and the cash value passed is
            ' "0".
            If TelaEscolhaCartaoTicket("Ticket", txtTicket.Text, txtTotal.Text, "0", ValorAcrescimoFracionado) = False Then
                Return False
            End If
            If AddCartoesTicketsEscolhidos(ListViewCartaoTicket, "Ticket", False) = False Then
                Return False
            End If
            ' Index 1 is always added. Summing then continues while the next entry has a non-empty
            ' TicketNome, up to index 100: names at 1, 2 and 3 with an empty name at 4 sum three
            ' values.
            Dim j As Integer = 1
            Dim TotalTicket As Double
            Do
                TotalTicket += C_decCampo(InfosTicket(j).TicketValor)
                If InfosTicket(j + 1).TicketNome = "" Then Exit Do
                j += 1
            Loop Until j > 100
            txtTicket.Text = FormatNumber(TotalTicket, 2)
            ' The flag is set after the box is written, in the same order as the other Enter_
            ' functions.
            EscolheuTicket = True
            Enter_Ticket = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Function Enter_Assinada() As Boolean
        Dim Asasinada As String
        Enter_Assinada = Nothing
        Try
            'Tela Assinada
            If ComCLS.FrmVenda = "Cartão" And Config.Config_Cartao_Pre_Pago Then
                ArrayFiado(1).Codigo = ModuloClienteCodigo
                ArrayFiado(1).Loja = ModuloClienteLoja
                ' The stored procedure call is built as text with the client code and store passed
                ' through C_numCampo.
                Asasinada = "Execute Conta_Corrente_Seleciona_Saldo "
                Asasinada &= C_numCampo(ModuloClienteCodigo, False)
                Asasinada &= "," & C_numCampo(ModuloClienteLoja, False)
                ' The "Saldo Atual" column lands in ComCLS.Retorno1; a failed lookup returns False
                ' before anything is marked chosen.
                If ComCLS.ProcuraCampoBD1("Saldo Atual", Config.ConexaoDados, Asasinada, False, True) = False Then
                    Return False
                End If
                ArrayFiado(1).Saldo = ComCLS.Retorno1
                ArrayFiado(1).Preco = txtAssinada.Text
            Else
                If EscolheuAssinada = True Then
                    Return False
                End If
                ' When configured, the password screen must succeed before any client can be
                ' selected.
                If Config.Config_Vendas_Senha_Para_Pendura = True Then
                    If TelaPassword(False, "LIBERAR CONTA ASSINADA", "Visualizar", True) = False Then
                        Return False
                    End If
                End If
                If TelaSelecionaClientePagamento("Assinada", txtAssinada.Text) = False Then
                    Return False
                End If
                ' An empty code in entry 2 means only one client takes the signed amount, so that
                ' client's details are shown.
                If ArrayFiado(2).Codigo = "" Then
                    txtCodigoAssinada.Text = ArrayFiado(1).Codigo
                    txtTelefoneAssinada.Text = ArrayFiado(1).Telefone
                    txtNomeAssinada.Text = ArrayFiado(1).Cliente
                Else
                    ' For a split account the box becomes the sum of each client's share (30 and
                    ' 20 give 50), and the client fields show "CONTA DIVIDIDA" instead of one
                    ' client.
                    Dim VlCortesia As Double
                    Dim k As Integer = 1
                    Do
                        VlCortesia += C_decCampo(ArrayFiado(k).Preco)
                        If ArrayFiado(k + 1).Codigo = "" Then Exit Do
                        k += 1
                    Loop Until k > 100
                    txtAssinada.Text = FormataPreco(VlCortesia)
                    txtCodigoAssinada.Text = ""
                    txtTelefoneAssinada.Text = ""
                    txtNomeAssinada.Text = "CONTA DIVIDIDA"
                End If

            End If
            ' Loyalty is updated for the first client only. On failure the signed account is still
            ' marked chosen, but the function returns False.
            If ComCLS.FidelidadeUpdateClienteProduto(Config.ConexaoDados, arzNumero, ArrayFiado(1).Codigo, ArrayFiado(1).Loja) = False Then
                EscolheuAssinada = True
                Exit Function
            End If
            EscolheuAssinada = True
            Enter_Assinada = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Function Enter_Cortesia() As Boolean
        Enter_Cortesia = Nothing
        Dim Cortesia As String
        Try
            'Tela Cortesia 
            If EscolheuCortesia = True Then
                Return False
            End If
            If Config.Config_Vendas_Senha_Para_Cortesia = True Then
                If TelaPassword(False, "LIBERAR CORTESIA", "Visualizar", True) = False Then
                    Return False
                End If
            End If
            ' In "Crédito" sales the courtesy client is the module's client, with phone and name
            ' read from the database into Retorno1 and Retorno2. Other sales use the client
            ' selection screen.
            If ComCLS.FrmVenda = "Crédito" Then
                Cortesia = ""
                Cortesia &= "Execute Visualiza_Cupons_Seleciona_Cliente "
                Cortesia &= C_numCampo(ModuloClienteCodigo, False)
                Cortesia &= "," & C_numCampo(ModuloClienteLoja, False)
                If ComCLS.ProcuraCampoBD("Telefone", "Nome Cliente", Config.ConexaoDados, Cortesia, False) = False Then Return False
                InfosCortesia(1).CortesiaCod = ModuloClienteCodigo
                InfosCortesia(1).CortesiaTel = ComCLS.Retorno1
                InfosCortesia(1).CortesiaNome = ComCLS.Retorno2
                InfosCortesia(1).CortesiaLjCliente = ModuloClienteLoja
            Else
                If TelaSelecionaClientePagamento("Cortesia", txtCortesia.Text) = False Then
                    Return False
                End If
            End If
            ' Both branches end by showing the client held in InfosCortesia(1).
            txtCodigoCortesia.Text = InfosCortesia(1).CortesiaCod
            txtTelefoneCortesia.Text = InfosCortesia(1).CortesiaTel
            txtNomeCortesia.Text = InfosCortesia(1).CortesiaNome

            ' EscolheuCortesia is set whether or not the loyalty update succeeds; only success
            ' makes the function return True.
            If ComCLS.FidelidadeUpdateClienteProduto(Config.ConexaoDados, arzNumero, InfosCortesia(1).CortesiaCod, InfosCortesia(1).CortesiaLjCliente) Then
                EscolheuCortesia = True
            Else
                EscolheuCortesia = True
                Exit Function
            End If
            Enter_Cortesia = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns False when there is no cheque to clear, so callers can call it freely.
    ''' </summary>
    Private Function ChequeDeletaTxt() As Boolean
        ChequeDeletaTxt = Nothing
        Try
            If EscolheuCheque = False Then
                Return False
            End If
            ChequeArrayDeleta()
            EscolheuCheque = False
            ' QuantosF2 is reset only when cheque data collection is on, unlike the other delete
            ' functions.
            If Config.Config_Conta_Pedir_Dados_Cheque Then
                QuantosF2 = 0
            End If
            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The two flags choose which cards go: normal cards (TEFDLL = 0) or cards paid through the TEF
    ''' DLL (TEFDLL = 1). List rows mirror this through SubItems(3), and rows whose SubItems(4) is
    ''' "True" are kept in both cases.
    ''' </summary>
    Private Function CartaoDeletaTxt(limparTefDll As Boolean, limparCartoesNormais As Boolean) As Boolean
        CartaoDeletaTxt = Nothing
        Try
            If EscolheuCartao = False Then
                Return False
            End If
            If limparCartoesNormais Then
                'impede apagar cartoes de uma divisao de cupom iniciada, pois eles seriam apagados juntos ignorando a flag 'pago'
                If Varios_ECF And divideCupomEmUso Then
                    ' Returning here also skips the TEF DLL removal when both flags are set.
                    Return False
                End If
                CartoesCredito.RemoveAll(Function(cx) cx.TEFDLL = 0)
                ' The list is walked backwards so each RemoveAt shifts only rows already visited.
                For j As Integer = ListViewCartaoTicket.Items.Count - 1 To 0 Step -1
                    If ListViewCartaoTicket.Items(j).SubItems(3).Text = "False" And ListViewCartaoTicket.Items(j).SubItems(4).Text = "False" Then
                        ListViewCartaoTicket.Items.RemoveAt(j)
                    End If
                Next
                ' Only clearing the normal cards resets EscolheuCartao; removing just the TEF DLL
                ' cards leaves the card choice marked.
                EscolheuCartao = False
            End If
            If limparTefDll Then
                CartoesCredito.RemoveAll(Function(cy) cy.TEFDLL = 1)
                For j As Integer = ListViewCartaoTicket.Items.Count - 1 To 0 Step -1
                    If ListViewCartaoTicket.Items(j).SubItems(3).Text = "True" And ListViewCartaoTicket.Items(j).SubItems(4).Text = "False" Then
                        ListViewCartaoTicket.Items.RemoveAt(j)
                    End If
                Next
            End If
            ' QuantosF2 is kept when pedidoTopay is True.
            If pedidoTopay = False Then
                QuantosF2 = 0
            End If
            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function TicketEraseCampo() As Boolean
        TicketEraseCampo = Nothing
        Dim i As Integer
        Try
            If EscolheuTicket = True Then
                TicketArrayDeleta()
            Else
                Return False
            End If
' After each removal the scan restarts from index 0, because RemoveAt shifts the later rows and
' changes Count; it ends when no row's first column reads "Ticket".
reInicia:
            For i = 0 To ListViewCartaoTicket.Items.Count - 1
                If ListViewCartaoTicket.Items(i).Text.ToString = "Ticket" Then
                    ListViewCartaoTicket.Items.RemoveAt(i)
                    GoTo reInicia
                End If
            Next
            EscolheuTicket = False
            QuantosF2 = 0
            TicketEraseCampo = True
        Catch ex As Exception
            ' Errors here are only logged; the function then returns False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function
    Private Function AssinadaDeletaTxt() As Boolean
        AssinadaDeletaTxt = Nothing
        Try
            If EscolheuAssinada = False Then
                Return False
            End If
            ' The client fields are cleared along with the shared array so no stale client stays
            ' on screen.
            txtCodigoAssinada.Text = ""
            txtTelefoneAssinada.Text = ""
            txtNomeAssinada.Text = ""
            FiadoArrayDeleta()
            EscolheuAssinada = False
            QuantosF2 = 0
            AssinadaDeletaTxt = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function
    Private Function CortesiaDeleta() As Boolean
        CortesiaDeleta = Nothing
        Try
            If EscolheuCortesia = False Then
                Return False
            End If
            ' Clears the courtesy client fields and array, then allows Enter_Cortesia to run
            ' again.
            txtCodigoCortesia.Text = ""
            txtTelefoneCortesia.Text = ""
            txtNomeCortesia.Text = ""
            CortesiaArrayDeleta()
            EscolheuCortesia = False
            QuantosF2 = 0
            CortesiaDeleta = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function
#End Region

#Region " KeyDown "
    Private Sub FRM_Tela_Pagamento_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape is ignored while TelaBloqueada is True. The numeric keypad keys open loyalty,
            ' the divide-by-people check and the calculator.
            If e.KeyCode = System.Windows.Forms.Keys.Escape And TelaBloqueada = False Then
                CloseFrm()
            ElseIf e.KeyCode = System.Windows.Forms.Keys.Subtract Then
                Click_Fidelidade()
                ' Handled stays False so the key continues through normal processing.
                e.Handled = False
            ElseIf e.KeyCode = System.Windows.Forms.Keys.Divide Then
                ValidaDividePeople()
                e.Handled = False
            ElseIf e.KeyCode = System.Windows.Forms.Keys.Add Then
                Click_Calculadora()
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    Private Sub btnMenuFidelidadeWeb_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFidelidadeWeb.ItemClick
        Try
            Click_Fidelidade_Web()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub Click_Fidelidade_Web()
        Try
            ' Loyalty discounts are refused once a coupon division has started.
            If VerificaDivisaoCupomIniciada(True) Then Exit Sub
            ' The web loyalty discount needs both the setting and the licence. Otherwise, with the
            ' plain loyalty licence, the discount is applied for the order except in "Crédito"
            ' sales.
            If Config.Config_Fidelidade_FidelidadeWeb And Config.Licenca_FidelidadeWeb Then
                'verifica se o botão fidelidade está configurado para atualizar a tela fidelidade desconto
                DescontoFidelidadeWeb(True)
            ElseIf Licenca_Fidelidade = True Then
                If ComCLS.FrmVenda <> "Crédito" Then
                    FidelidadeWEBAplicarDesconto(arzNumero, ConfigLoja)
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub Click_Divide_Cupom_Fiscal()
        Try
            ' TEF type fields are cleared so the final payment does not reuse a previous TEF
            ' operation.
            TipoTEF = ""
            TipoOperacaoTEF = ""
            MultiplyPgto = True
            ClickMultiplyPgto = True
            ' ClickMultiplyPgto is True only for the length of this call, while MultiplyPgto stays
            ' True afterwards.
            FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)
            ClickMultiplyPgto = False
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
#End Region

#Region " Clicks "
    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFrm()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub CloseFrm()
        Try
            Dim DTPendencias As DataTable

            ' Keys are unlocked before any check that may keep the form open.
            KeyBloqueado(False)
            ' The pending TEF check is skipped for delivery sales and when the TEF is named
            ' "OUTROS".
            If ComCLS.FrmVenda <> "Entrega" AndAlso Config.ConfiguracaoTefDll.NomeTef.ToUpper <> "OUTROS" Then
                'verifica se há pendencias...
                DTPendencias = ComCLS.GetDataTable(Config.ConexaoDados, "[PagamentoTefDll_Seleciona] " & Util.Texto.banco(GuidVendaGravar.ToString, 0, False), True)
                If DTPendencias.Rows.Count > 0 Then
                    ' No is the default button, so pressing Enter keeps the form open and the
                    ' transactions untouched.
                    If System.Windows.Forms.MessageBox.Show(Me, "Existem transações em TEF não concluídas, " &
                                  vbNewLine & "DESEJA FECHAR A TELA ASSIM MESMO?" & vbNewLine &
                                    "TODAS AS TRANSAÇÕES PENDENTES SERÃO DESFEITAS!!!",
                                           Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = DialogResult.No Then
                        Exit Sub
                    End If

                    ' For Auttar one confirmation call is made per pending row, with a two-digit
                    ' sequence "01", "02" and so on. Other TEFs get a single call.
                    If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "AUTTAR" Then
                        Dim Iteracao As Integer = 1
                        For Each pend As DataRow In DTPendencias.Rows
                            ConfirmarTransacaoTefViaDll(False, Iteracao.ToString("00"), DTPendencias.Rows(0)("NumeroDocumento").ToString)
                            Iteracao += 1
                        Next
                    Else
                        ConfirmarTransacaoTefViaDll(False, "", DTPendencias.Rows(0)("NumeroDocumento").ToString)
                    End If

                    'apaga quaisquer transacoes TEF feitas para esta venda.
                    DBUtil.QueryExecuteBD(Config.ConexaoDados, String.Format("[PagamentoTefDll_DeleteExcetoComanda] {0} ", Util.Texto.banco(GuidVendaGravar.ToString, 0, False)), Config.TemWEB, True, False)
                End If
            End If

            ' InStr returns 0 when "Balcão" is absent, so sales other than counter sales close at
            ' once without the division check.
            If InStr(ComCLS.FrmVenda, "Balcão") = 0 Then
                ' The timer is stopped and AllowClose set before Close in every path that closes
                ' the form.
                Timer1.Enabled = False
                AllowClose = True
                Me.Close()
                Exit Sub
            End If

            'verifica se existe uma divisão de cupons iniciada para poder fechar a tela
            If ComCLS.ProcuraCampoBD1("Quantidade", Config.ConexaoDados, "SELECT COUNT([Mesa]) 'Quantidade' FROM [Divide Cupom] WHERE [Mesa] = " & C_numCampo(arzNumero, False), False, True) = False Then
                Timer1.Enabled = False
                AllowClose = True
                Me.Close()
                Exit Sub
            Else
                If C_decCampo(ComCLS.Retorno1) <> 0 Then
                    MsgBox("Existe uma divisão de cupons iniciada e a mesma deve ser concluída antes do encerramento da tela !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                Else
                    Timer1.Enabled = False
                    AllowClose = True
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, False)
        End Try
    End Sub
#End Region

#Region " TextChanged "
    Private Sub txtDinheiro_TextChanged(sender As Object, e As System.EventArgs) Handles txtDinheiro.TextChanged
        Try
            ' When gFlagRespondeEventos is False, edits neither recalculate change nor discard
            ' choices.
            If gFlagRespondeEventos Then
                FrmTroco()
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub
    Private Sub txtCheque_TextChanged(sender As Object, e As System.EventArgs) Handles txtCheque.TextChanged
        Try
            If gFlagRespondeEventos Then
                FrmTroco()
                ' Change is recalculated first. Any recorded cheque is then dropped, so
                ' Enter_Cheque asks for the details again for the new amount.
                ChequeDeletaTxt()
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

    Private Sub txtCartao_TextChanged(sender As Object, e As System.EventArgs) Handles txtCartao.TextChanged
        Try
            If gFlagRespondeEventos Then
                FrmTroco()
                ' The chosen normal cards are dropped only when no coupon division has started.
                ' The (False, True) arguments keep cards already paid through the TEF DLL.
                If Not VerificaDivisaoCupomIniciada(False) Then CartaoDeletaTxt(False, True)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub
#End Region

End Class
