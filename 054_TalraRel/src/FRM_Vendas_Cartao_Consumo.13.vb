' Settles table and card accounts on this sales form and keeps its status display current.
' ContaRecebimento checks the terminal state and the user's access, loads or checks the selected
' number, tries a comanda payment, and handles accounts with no movement. It then closes the
' account or sends pending items to print, computes subtotal, service and the consumption
' complement, and hands them to FRM1 for payment, either through its dialog or directly in
' background mode. A timer refreshes the footer clock and the count of open numbers, and closes
' the form when an ECF is used inside a terminal services session. The steps share form state such
' as txtMesa, ListaAgrupadas, GuidVendaGravar, MesaFechada and PedidoRecebidoOk.
Imports RenbeTia
Imports ClassesMisterChefNet.Configuracoes
Imports BellaTo
Imports GalreVia
Imports System.Threading
Imports RalreTix
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Pdv
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports ClassesMisterChefNet.MenuPlataform
Imports RalreTix.Models

Partial Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Dados comuns a todos"
   
#Region "Rotina de Recebimento"
    ''' <summary>
    ''' Returns True only after the payment step finishes and the form is cleared; every earlier
    ''' exit returns False. ModoBackGround skips prompts and conference printing, charges no service
    ''' and pays the whole total in cash. recebimentoIniciadoPelaComanda skips the reset at the
    ''' start, so MesaFechada and the current view keep their values.
    ''' </summary>
    Function ContaRecebimento(Optional ByVal ModoBackGround As Boolean = False, Optional ByVal recebimentoIniciadoPelaComanda As Boolean = False) As Boolean
        If Not recebimentoIniciadoPelaComanda Then
            MesaFechada = False
            FrmEvento()
        End If
        Try
            Dim pedirServico As Boolean
            Dim acessoConfirmado As Boolean
            Dim subtotal As Decimal
            Dim desconto As Decimal
            Dim value, NTaxa As Decimal
            Dim NewTaxaServ As TaxasConsumacao
            ' The function's own return variable starts as False, so each bare Return
            ' ContaRecebimento below reports failure.
            ContaRecebimento = False
            pedirServico = False
            If StopOperating Then
                Return ContaRecebimento
            End If
            ' When an ECF is in use and TemBNF is false, a faulted printer blocks the whole
            ' receipt.
            If ComCLS.UsandoECF And ECF_OK = False And Not TemBNF() Then
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net")
                Return ContaRecebimento
            End If
            acessoConfirmado = ComCLS.acessoConfirma("RECEBER CONTA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, True)
            If acessoConfirmado = False Then
                Return ContaRecebimento
            End If
            txtInputDado.Enabled = False
            FrmNullo()
            ' In Mesa mode the operation label must read Mesa and the typed number is always
            ' checked. In card mode the typed number is checked only when no card is loaded yet.
            Select Case ComCLS.FrmVenda
                Case "Mesa"
                    If lblOperacoes.Text <> "Mesa" Then
                        Return ContaRecebimento
                    Else
                        If ChecaTxtNumerico2(txtInputDado.Text, 14, False) = False Then
                            Return ContaRecebimento
                        End If
                    End If

                Case "Cartão"
                    If txtMesa.Text = "" Then
                        If ChecaTxtNumerico2(txtInputDado.Text, 14, False) = False Then
                            Return ContaRecebimento
                        End If
                    End If
            End Select
            ' With nothing loaded, EntraNaMesa opens the typed number. Otherwise the open number
            ' is used, and pedirServico records this so that an unpaid card can have its products
            ' reloaded at the end.
            If txtMesa.Text = "" Then
                If Not EntraNaMesa(False, True, , ModoBackGround) Then
                    Return ContaRecebimento
                End If
            Else
                If Config.Config_Cartao_Cobrar_Consumacao = True And ComCLS.FrmVenda = "Cartão" Then
                    If Not PropertyNumeroLista(ListaAgrupadas, txtMesa.Text) Then
                        Return ContaRecebimento
                    End If
                End If
                pedirServico = True
            End If

            ' A non-empty sale guid lets a comanda settle the sale. If ProcessarRecebimentoComanda
            ' succeeds, the form is cleared and the function still returns False, because this
            ' routine did not take the payment itself.
            If GuidVendaGravar <> Guid.Empty Then
                If ProcessarRecebimentoComanda(GuidVendaGravar, txtMesa.Text, txtTotal.Text, txtSubtotal.Text, txtServico.Text, txtDesconto.Text, ComCLS.GetAcrescimoFracionado(GuidVendaGravar.ToString)) Then
                    MessageBox.Show(Me, " Pagamento foi realizado pela comanda! " & vbNewLine & " Os comprovantes estão sendo emitidos!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    FrmErase(txtMesa.Text, Config.TerminalNumero)
                    Return ContaRecebimento
                End If
            End If

            ' A product list with one line or fewer counts as no movement. Cards with gate
            ' registration and consumption charging go straight on. Cards allowed a FREE PASS need
            ' a Yes answer plus the RECEBER CARTAO ZERADO access or its password. Every other path
            ' warns or declines, clears the form and returns False.
            If lstProduto.Items.Count <= 1 Then
                If ComCLS.FrmVenda = "Cartão" And Config.Config_Cartao_Cadastro_Portaria = True And Config.Config_Cartao_Cobrar_Consumacao = True Then
                    GoTo Liberado
                ElseIf ComCLS.FrmVenda = "Cartão" And Config.Config_Cartao_Imprimi_Free_Pass = True Then
                    If MsgBox(ComCLS.FrmVenda & " sem movimentação, deseja imprimir FREE PASS ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) <> MsgBoxResult.Yes Then
                    Else
                        acessoConfirmado = ComCLS.acessoConfirma("RECEBER CARTAO ZERADO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False)
                        If acessoConfirmado = True Then
                            GoTo Liberado
                        Else
                            If Not TelaPassword(False, "RECEBER CARTAO ZERADO", "Visualizar") Then
                            Else
                                GoTo Liberado
                            End If
                        End If
                    End If
                Else
                    MsgBox(ComCLS.FrmVenda & " sem movimentação !", MsgBoxStyle.Exclamation, Config.paf_nome)
                End If
                FrmErase(txtMesa.Text, Config.TerminalNumero)
                Return ContaRecebimento
            End If
Liberado:

            ' MesaFechada is False unless a comanda-started call kept an earlier value. Only in
            ' that case is the account closed or its pending items handled here.
            If MesaFechada = False Then
                Select Case ComCLS.FrmVenda
                    Case "Mesa"
                        Dim ValorPago, Mhm As String
                        ' A table is closed directly through NumeroContaInsert, using the value
                        ' from CalculaDIFF_CONSUMO, when receiving without a printed conference is
                        ' allowed or the call runs in background. Otherwise the user is asked:
                        ' result 7 (No) clears the form and result 6 (Yes) runs pedeConta, and
                        ' both return False.
                        If Permitir_Receber_Sem_Imprimir_Conferencia() = True Or ModoBackGround Then
                            ValorPago = ComCLS.CalculaDIFF_CONSUMO(Config.Config_Cartao_Cobrar_Consumacao, ComCLS.FrmVenda, Config.Config_Happy_Hour_Hora_Inicio, Config.Config_Happy_Hour_Hora_Fim, Config.Config_Cartao_Consumacao_Individual_Por_Cartao, txtMesa.Text, Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, txtServico.Text, Config.ConexaoDados, 0, 0, False,,, True, ComCLS.VerificaCartaoComConsumacao(txtMesa.Text))
                            If ComCLS.NumeroContaInsert(Config.ConexaoDados, txtMesa.Text, "1", txtDesconto.Text, ArmazenaNoTaxa10, ArmazenaOperadorConta, ValorPago, VazioTxt, False, False, "Rot: 2", "C:\Ms\Misterchefnet\Misterchefnet.ini", ComCLS.OperadorDesconto, ComCLS.ExpliqueDescontoImprimir, Config.ConfigUsuarioNome, ComCLS.ClienteDesconto, "MESA FECHADA", 0, Config.TerminalNumero, ArmazenaEntregarNaMesa, Config.ConfigEstado, ECF_OK, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", "", False, False, TemBNF(), ComCLS.ValidadorDesconto, "", "", 0D, "", "", 0D, comboDesconto.Resumo.ValorCombos, Nothing, ComCLS.DescontoTrocaFidelidade) = False Then
                                Return ContaRecebimento
                            End If
                            GoTo ContinuaPagamento
                        Else
                            Mhm = MontaMsgBox("A conta da Mesa: " & txtMesa.Text & " ainda não foi fechada !" & Chr(13) & "Deseja fechar agora?", 4, Config.paf_nome)
                            If Mhm = 7 Then
                                FrmErase(txtMesa.Text, Config.TerminalNumero)
                                Return ContaRecebimento
                            ElseIf Mhm = 6 Then
                                pedeConta()
                                Return ContaRecebimento
                            End If
                        End If

                    Case "Cartão"
                        If ModoBackGround = False Then
                            If Config.Config_Conta_Receber_Sem_Imprimir_Produtos And Config.Config_Conta_Deseja_Imprimir_Produtos_Ponto_Produção = True Then
                                If InStr(UCase(ComCLS.FrmVenda), "CART") <> 0 Then
                                    Dim Mhy As String
                                    ' Counts this card's movement lines that are not yet printed
                                    ' and whose print location is not NENHUM. Mhy stays Nothing if
                                    ' the lookup fails, and Convert.ToInt32 of a null string gives
                                    ' 0, so nothing is printed in that case. Any pending lines go
                                    ' to production first, and a failed print stops the receipt.
                                    Dim strSQL As String = "SELECT DISTINCT COUNT([Local Impressão]) AS TotalPendente FROM [Movimentação] WITH(NOLOCK) WHERE [Mesa] = " & CLng(Val(txtMesa.Text)) & " AND [Impresso] = 0 AND [Local Impressão] <> 'NENHUM'"
                                    If ComCLS.ProcuraCampos1("TotalPendente", Config.ConexaoDados, strSQL) Then
                                        Mhy = ComCLS.Retorno1.Trim
                                    End If
                                    If Convert.ToInt32(Mhy) > 0 Then
                                        If Not ComCLS.FinalizaImprimePedido(Config.ConexaoDados, txtMesa.Text, True, 6, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, Config.Config_Vendas_Nao_Imprimir_ProdutosF3, Config.TerminalNumero, ComCLS.FrmVenda, ComCLS.UsandoTouch, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, False, False, Config.ConfigUsuarioNome, ClasseFuncoesGerais.ConfigLoja, False, ComCLS.ComPrint, 0, String.Empty, 0, String.Empty, String.Empty, GlobaisSetores.SetorSelecionado, False, "") Then
                                            MsgBox("A conta ainda não foi fechada !", MsgBoxStyle.Exclamation, Config.paf_nome)
                                            Return ContaRecebimento
                                        End If
                                    End If
                                End If
                            End If
                        End If
                       

                        ' An interactive card receipt prints the conference through fechaConta for
                        ' one person and returns False, unless the settings allow receiving
                        ' without printing and no pre-paid conference is set.
                        If ModoBackGround = False Then
                            If CBool(Config.Config_Conta_Receber_Sem_Imprimir_Produtos) = False Or Config.Config_Cartao_Imprimir_Conferencia_Recebimento_Pre_Pago Then
                                ArmazenaNPessoas = "1"
                                fechaConta()
                                Return ContaRecebimento
                            End If
                        End If

                        ' The card's order must be ended by Pdv.EncerrarPedido before any payment
                        ' screen opens.
                        If Not Pdv.EncerrarPedido(Config.ConexaoDados, txtMesa.Text, Config.TerminalNumero) Then
                            Return ContaRecebimento
                        End If

                End Select
            End If
ContinuaPagamento:
            ' Holds the number of grouped cards, with a minimum of 1, as text. It stays Nothing in
            ' Mesa mode.
            Dim nPessoasCartao As String = Nothing
            If ComCLS.FrmVenda = "Cartão" Then
                If ListaAgrupadas.Items.Count = 0 Then
                    nPessoasCartao = 1
                Else
                    nPessoasCartao = ListaAgrupadas.Items.Count
                End If
            End If

            ' The complement is the extra charged to reach the minimum consumption. It is computed
            ' from the service total without consumption and the current subtotal.
            ValorComplementoConsumo = ComCLS.CalculaDIFF_CONSUMO(Config.Config_Cartao_Cobrar_Consumacao, ComCLS.FrmVenda, Config.Config_Happy_Hour_Hora_Inicio, Config.Config_Happy_Hour_Hora_Fim, Config.Config_Cartao_Consumacao_Individual_Por_Cartao, txtMesa.Text, Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, txtServico.Text, Config.ConexaoDados, totalServicoSemConsumacao, txtSubtotal.Text, True, False,, True, ComCLS.VerificaCartaoComConsumacao(txtMesa.Text))
            ' Builds the receipt label. With zero or one grouped entry it reads like "Cartão: 12".
            ' With entries 5 and 7 in card mode it becomes "Cartões: 5, 7", and in Mesa mode
            ' "Mesas: 5, 7".
            If ListaAgrupadas.Items.Count <= 1 Then
                ArmazenaTextoMesa = ComCLS.FrmVenda & ": " & GetLstTexto(ListaAgrupadas, 0)
            Else
                For cont As Integer = 0 To ListaAgrupadas.Items.Count - 1
                    If cont = 0 Then
                        ArmazenaTextoMesa = GetLstTexto(ListaAgrupadas, cont)
                    Else
                        ArmazenaTextoMesa = ArmazenaTextoMesa & ", " & GetLstTexto(ListaAgrupadas, cont)
                    End If
                Next
                If UCase(ComCLS.FrmVenda) = UCase("Mesa") Then
                    ArmazenaTextoMesa = "Mesas: " & ArmazenaTextoMesa
                Else
                    ArmazenaTextoMesa = "Cartões: " & ArmazenaTextoMesa
                End If
            End If

            If ModoBackGround = False Then
                ' Interactive receipts of pre-paid cards need explicit confirmation, and answering
                ' No clears the form without payment.
                If ComCLS.FrmVenda = "Cartão" And Config.Config_Cartao_Pre_Pago Then
                    If MsgBox("Efetuar baixa do cartao: " & txtMesa.Text & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                        FrmErase(txtMesa.Text, Config.TerminalNumero)
                        Return ContaRecebimento
                    End If
                End If
            End If

            FRM1.Combo = comboDesconto
            subtotal = CDec(txtSubtotal.Text)
            desconto = CDec(txtDesconto.Text)

            ' Loyalty points are based on subtotal minus discount, for example 100 minus 10 gives
            ' 90.
            If ClienteEcfNfe.PontosFidelidade Then
                Dim pontos As Decimal = ComCLS.FormataPreco(CStr(subtotal - desconto))
                FidelidadeWeb.CalcularPontosGanhos(pontos)
            End If

            If ModoBackGround Then
                FRM1.pedidoTopay = True
            End If

            FRM1.FrmLoad()
            FRM1.nPessoasCartao = nPessoasCartao
            FRM1.arzNumero = txtMesa.Text
            value = CDec(txtServico.Text)

            FRM1.txtServico.Text = value.ToString()

            ' When consumption is charged per card and several cards are grouped,
            ' CalculaTaxaServicoConsumacao recomputes service, complement and subtotal across the
            ' group. These values replace the ones computed above.
            If ComCLS.FrmVenda = "Cartão" And Config.Config_Cartao_Cobrar_Consumacao And Config.Config_Cartao_Consumacao_Individual_Por_Cartao And ListaAgrupadas.Items.Count > 1 Then
                NewTaxaServ = ComCLS.CalculaTaxaServicoConsumacao(totalServicoComConsumacao + totalServicoSemConsumacao, totalServicoComConsumacao, totalServicoSemConsumacao, txtMesa.Text, ArmazenaTextoMesa, ListaAgrupadas.Items.Count)
                FRM1.txtServico.Text = ComCLS.FormataPreco(NewTaxaServ.TaxaServico)
                ValorComplementoConsumo = NewTaxaServ.ComplementoValorConsumacao
                subtotal = NewTaxaServ.ValorSubTotal
            End If

            NTaxa = Convert.ToDecimal(FRM1.txtServico.Text)

            ' Background receipts never charge service, whatever was computed before.
            If ModoBackGround Then
                NTaxa = 0
                FRM1.txtServico.Text = "0,00"
            End If

            FRM1.txtSubtotal.Text = ComCLS.FormataPreco(subtotal + ValorComplementoConsumo)
            FRM1.txtDesconto.Text = ComCLS.FormataPreco(txtDesconto.Text)
            ' Total is subtotal minus discount plus service plus complement. For example 80 − 5 +
            ' 8 + 20 gives 103, while the subtotal field shows 100.
            FRM1.txtTotal.Text = ComCLS.FormataPreco(subtotal - desconto + NTaxa + ValorComplementoConsumo)
            FRM1.GuidVendaGravar = GuidVendaGravar
            value = Convert.ToDecimal(FRM1.txtTotal.Text)

            FRM1.ValorAcrescimoFracionado = ComCLS.GetAcrescimoFracionado(GuidVendaGravar.ToString)

            FRM1.ArmazenaEntregarNaMesa = ArmazenaEntregarNaMesa
            FRM1.lstProduto = lstProduto
            ' Pre-paid cards skip the payment dialog. A positive total goes to the signed field,
            ' and zero or less goes to cash. Without an ECF, printing follows the pre-paid
            ' conference setting; with an ECF, it happens only for a positive total.
            If ComCLS.FrmVenda = "Cartão" And Config.Config_Cartao_Pre_Pago Then
                If Convert.ToDecimal(FRM1.txtTotal.Text) > 0 Then
                    FRM1.txtAssinada.Text = FRM1.txtTotal.Text
                Else
                    FRM1.txtDinheiro.Text = FRM1.txtTotal.Text
                End If
                If Not ComCLS.UsandoECF Then
                    FRM1.arzImprime = Config.Config_Cartao_Imprimir_Conferencia_Recebimento_Pre_Pago
                Else
                    If Convert.ToDecimal(FRM1.txtTotal.Text) > 0 Then
                        FRM1.arzImprime = True
                    Else
                        FRM1.arzImprime = False
                    End If
                End If
                FRM1.FinallyPagamento(True, Nothing, ModoBackGround, GuidVendaGravar.ToString)
            Else
                ' Other sales open the FRM1 dialog. In background the full total is put in cash,
                ' both as entered and as the original amount, and the payment is finalized at
                ' once.
                If Not ModoBackGround Then
                    FRM1.ShowDialog()
                Else
                    FRM1.txtDinheiro.Text = FRM1.txtTotal.Text
                    FRM1.OriginalDinheiro = FRM1.txtTotal.Text
                    FRM1.FinallyPagamento(True, Nothing, True, GuidVendaGravar.ToString)
                End If
            End If
            ' When a card that was already open is not paid, its products are reloaded into
            ' lstProduto and the card stays open. The function then returns False.
            If PedidoRecebidoOk = False Then
                If ComCLS.FrmVenda = "Cartão" And pedirServico Then
                    InicioPedido = False
                    ProdutoCarregaNumero(lstProduto, txtMesa.Text)
                    Return ContaRecebimento
                End If
            End If
            ' From here the form is cleared and True is returned, including for tables whose
            ' payment was not confirmed.
            FrmErase(txtMesa.Text, Config.TerminalNumero)
            ContaRecebimento = True
            If PedidoRecebidoOk = True Then
                ' After a confirmed payment, a cash balance at or above the configured limit
                ' triggers a warning and the cash-withdrawal routine. The limit is shown with a
                ' decimal comma.
                If Config.Config_Controle_Solicitar_Sangria AndAlso ComCLS.VerificaSaldoParaSangria(Config.ConexaoDados) >= Config.Config_Controle_Valor_Sangria Then
                    MsgBox("O Valor em recebimento em dinheiro no caixa é superior ao permitido !" & Chr(13) & Chr(13) & "O Valor Máximo de Recebimento em Dinheiro Permitido no Caixa é de R$ " & Replace(Config.Config_Controle_Valor_Sangria, ".", ",") & Chr(13) & Chr(13) & "Realize a RETIRADA DE CAIXA e deposite o dinheiro no cofre.", MsgBoxStyle.Exclamation, Config.paf_nome & " ..:: Retirada de Caixa ::..")
                    CaixaRemove()
                    LimpaeFoco(txtInputDado)
                    ContaRecebimento = True
                    Exit Function
                End If
            End If
            ' In test mode the second timer is re-enabled and the form is reset for the next
            ' cycle.
            If Em_Teste Then
                Timer2.Enabled = True
                FrmEvento()
            End If
        Catch Excecao As Exception
            MsgBox(Excecao.Message)
        Finally
            ' Runs on every exit, including each early Return and any caught exception, so the
            ' input field is always reset and focused.
            LimpaeFoco(txtInputDado)
        End Try
    End Function

#End Region

#Region "Caixa"

    ''' <summary>
    ''' Cash withdrawal requires the SANGRIA password. After it, the input switches to Sangria mode
    ''' and the drawer routines run. Any exception is swallowed without a message.
    ''' </summary>
    Private Sub ComandaSangria()
        Try
            'RETIRADA DE DINHEIRO DO CAIXA:
            If Not TelaPassword(False, "SANGRIA", "Visualizar") Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            Else
                GoTo Liberado
            End If
Liberado:
            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Sangria", 8)
            LimpaeFoco(txtInputDado)
            ' Lets the label and input changes repaint before the drawer routines run.
            Application.DoEvents()
            GavetaDinheito()
            ControleGaveta()

        Catch Excecao As Exception
            Exit Sub
        End Try
    End Sub

#End Region

#End Region

#Region "Rotinas de Eventos de Controle Temporario"
    ''' <summary>
    ''' Keeps the debugger from stepping into this handler, which fires on every timer tick.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub Timer1_Elapsed(sender As Object, e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Try
            lblRodapeHora.Text = Format(Now(), "dd/MM/yy HH:mm")
            CarregaNumero()
            If ComCLS.UsandoECF And ECF_OK = True And Not TemBNF() Then
                ' Terminal services sessions are refused while a working ECF is in use. Timer1 is
                ' stopped before the message so later ticks do not repeat it, and AllowClose is
                ' set before Close is called.
                If ComCLS.TSSessionCount > 0 Then
                    Timer1.Enabled = False
                    MsgBox("Não é permitida a utilização de ECF com Serviço de Terminal!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    AllowClose = True
                    ComCLS.FrmVenda = Nothing
                    Me.Close()
                End If
            End If
        Catch Excecao As Exception
            ComCLS.cErro.GravaLogErro(Excecao, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the count of open numbers from the CarregaNumeroDeMesas procedure, "#" when totals are
    ''' hidden in card mode, and "0" when the lookup fails. Retorno1 is saved first and restored in
    ''' Finally, so a timer tick does not overwrite a value another routine has just read from it.
    ''' </summary>
    Private Sub CarregaNumero()
        Dim holdNumero As String = ""
        Try
            holdNumero = ComCLS.Retorno1
            If ComCLS.TerminalOffLine Then Exit Sub
            If Config.Config_Cartao_NaoExibir_Total And ComCLS.FrmVenda = "Cartão" Then
                txtTotalAberto.Text = "#"
                Exit Sub
            End If
            If Not ComCLS.ProcuraCampoBD1("Quantidade", Config.ConexaoDados, "Execute CarregaNumeroDeMesas") Then
                txtTotalAberto.Text = "0"
                Exit Sub
            Else
                txtTotalAberto.Text = ComCLS.Retorno1
            End If
        Catch Excecao As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(Excecao.Message)
        Finally
            ComCLS.Retorno1 = holdNumero
        End Try

    End Sub

#Region "Menu F6 Restaurante"

#Region "Imprimir"


    ''' <summary>
    ''' Print menu entry that sends the current order to ImprimirPedido. Errors are ignored
    ''' silently.
    ''' </summary>
    Private Sub btnMenuImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimir.ItemClick
        Try
            ImprimirPedido()
        Catch Excecao As Exception
            Exit Sub
        End Try
    End Sub
    
#End Region

#End Region

#End Region

End Class
