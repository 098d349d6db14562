' Runs the menu commands of a card-based consumption sales form. Most click handlers first check
' ValidaEmDigitacao, then hand off to a screen or an operation helper, and finally pass
' txtInputDado back to LimpaeFoco. The full-order cancellation and the last-receipt cancellation
' disable their own menu item and the input box while they run. Their Finally blocks restore the
' shortcut on every exit path. The last-receipt path also reverses loyalty points through
' FidelidadeWeb and queues the reversal when sending fails, and the sector helpers park the global
' selected sector in m_setorVenda while the sector selector is open.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.FidelidadeWebClasses
Imports RenbeTia

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    'Repique

    Private Sub btnMenuControle_Comissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuControle_Comissoes.ItemClick
        Try
            ' Nothing opens while ValidaEmDigitacao(False) fails; focus goes back to the input box
            ' so the operator can finish or clear what was typed.
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If

            TelaVisualizaComissoes(True)

            ' After the commissions screen returns, LimpaeFoco puts the input box back in its
            ' default state.
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same guard pattern as the commissions item, but it opens the block/unblock screen with an
    ''' empty argument.
    ''' </summary>
    Private Sub btnMenuCartoes_Bloqueados_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCartoes_Bloqueados.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If

            'Bloqueia/desbloqueia o cartão
            TelaBloquearCartao("")

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The parameter is a late-bound Object, so this works on any control that exposes Text,
    ''' Enabled and ShowMenuButtonTriangle; if one is missing the call throws, and properties
    ''' already set keep their new values.
    ''' </summary>
    Private Sub BloqueiaBotao(ByVal Botao As Object)
        Try
            Botao.Text = ""
            Botao.Enabled = False
            Botao.ShowMenuButtonTriangle = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCancela_Todo_Pedido_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancela_Todo_Pedido.ItemClick
        Try
            ' While CarregandoLista is set the click is ignored, so cancellation cannot start
            ' during a list load.
            If CarregandoLista Then Exit Sub

            CancelaCompleto()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Cancels every item of the order in txtMesa, recomputes the totals, deletes the table/card
    ''' transfer and erases the temporary items, in that order. It returns True only when all of
    ''' these steps succeed.
    ''' </summary>
    Private Function CancelaCompleto() As Boolean
        Dim retorno As Boolean = False
        Try
            ' Disabling the item and the input first stops a second F9 or new typing from starting
            ' another cancellation; Finally undoes both even on the early Return False.
            BloqueiaMenu(btnMenuCancela_Todo_Pedido)
            txtInputDado.Enabled = False

            ' With no card/table number there is nothing to cancel; the Return inside Try still
            ' runs Finally.
            If Trim(txtMesa.Text) = "" Then
                Return False
            End If

            'Cancela todo os itens da mesa Menos a taxa de entrega
            If Licenca_Terminal_Lancamento Then
                ' Exit Try leaves retorno False, so the caller sees a refusal and Finally still
                ' re-arms F9.
                MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Try
            End If

            ' Once the order has been started, full cancellation is refused.
            If InicioPedido Then
                MsgBox("Pedido iniciado, não é possível o cancelamento completo !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Try
            End If

            'Check-in Fidelidade
            FidelidadeWeb.FidelidadeWebResgateDelete(GuidVendaGravar, True)

            ' Cancels the items in lstProduto for this card, tied to the sale by GuidVendaGravar;
            ' printing of the cancellation slip follows the F9 config flag. On failure nothing
            ' below runs.
            If Not ProdutoCancelaVenda(lstProduto, txtMesa.Text, False, True, Config.Config_Vendas_Imprimir_Comprovante_Cancelamento_F9,
                                       True, True, Config.ConfigEstado, ComCLS.FrmVenda, False, False, Config.Config_Cartao_Happy_Hour, False, txtMesa.Text,
                                        Nothing, False, comboDesconto, GuidVendaGravar.ToString, False, True) Then Return False

            ' Combo discounts are recalculated over the emptied list; CDec(txtTotal.Text) needs
            ' numeric text, otherwise it throws and the Catch shows the message.
            CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, 0, 0,
                                    lblDesconto, txtDesconto, CDec(txtTotal.Text), GuidVendaGravar)

            ' Recomputes subtotal, service, discount, total and item count into their boxes; if
            ' that fails the temporary items are still erased, but the transfer record is kept and
            ' retorno stays False.
            If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, 0, 0, False, ComCLS.DescontoTrocaFidelidade) Then
                FrmErase(txtMesa.Text, Config.TerminalNumero)
                Exit Try
            End If

            'Apaga a transferência da mesa / cartão
            ComCLS.DeletaTransferenciaMesa(txtMesa.Text)

            'Apaga todos os itens temporários da venda
            FrmErase(txtMesa.Text, Config.TerminalNumero)

            ' Reached only after the transfer and the temporary items are both gone.
            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
            ' Restores the item with F9 as its shortcut.
            DesbloqueiaMenu(btnMenuCancela_Todo_Pedido, Shortcut.F9)
        End Try

        Return retorno
    End Function

    Private Sub btnMenuVisualiza_Ultimo_Recebimento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualiza_Ultimo_Recebimento.ItemClick
        Try
            ' The three viewer items share VisualizaCupons and differ only in the mode string:
            ' "ULTIMO CUPOM", "CUPONS LOCAL" or "CUPONS CAIXA FECHADO".
            VisualizaCupons("ULTIMO CUPOM")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuVisualizaRecebimentos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizaRecebimentos.ItemClick
        Try
            VisualizaCupons("CUPONS LOCAL")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuVisualiza_Cupons_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualiza_Cupons.ItemClick
        Try
            VisualizaCupons("CUPONS CAIXA FECHADO")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Disables input, validates, then opens the receipt viewer in the given mode; Finally passes
    ''' the input box to LimpaeFoco on every path.
    ''' </summary>
    Private Sub VisualizaCupons(ByVal Tela As String)
        Try
            txtInputDado.Enabled = False
            If Not ValidaEmDigitacao(False) Then Exit Try
            TelaVisualizaCupons(Tela, True)

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub btnMenuCancela_Ultimo_Cupom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancela_Ultimo_Cupom.ItemClick
        Try
            ' Ctrl+A path for cancelling the last receipt.
            CtrlAMenu()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Cancels the last receipt through CupomDeleteUltimo and, if loyalty is enabled, reverses its
    ''' points. It returns True once the receipt is deleted, whatever the loyalty outcome.
    ''' </summary>
    Private Function CtrlAMenu() As Boolean
        Dim retorno As Boolean = False
        Try
            BloqueiaMenu(btnMenuCancela_Ultimo_Cupom)
            txtInputDado.Enabled = False

            ' If anything is typed in the input box, nothing is cancelled.
            If txtInputDado.Text <> "" Then Exit Try
            '----------------------------------------------
            'Cancela os itens da última venda com const+a
            '----------------------------------------------
            If Not ValidaEmDigitacao(False) Then Return False

            ' These start empty. AdministradoraAEstornar and DataFiscal are passed to
            ' CupomDeleteUltimo and then used for the reversal; CCFNumeroCupom is filled only in
            ' the send-failure branch.
            Dim AdministradoraAEstornar As String = String.Empty
            Dim CCFNumeroCupom As String = String.Empty
            Dim DataFiscal As String = String.Empty

            If CupomDeleteUltimo(False, GuidVendaGravar, AdministradoraAEstornar, DataFiscal) Then
                'Check-in Fidelidade
                If Config.Config_Fidelidade_FidelidadeWeb And Config.Licenca_FidelidadeWeb Then

                    Dim FidelidadeRetorno As TipoRetornoEnum

                    'Cancelamente
                    FidelidadeRetorno = FidelidadeWeb.EstornoPontoFidelidade(GuidVendaGravar, AdministradoraAEstornar)

                    ' Redeemed or expired points only produce a message. A send failure queues the
                    ' reversal. Success shows a confirmation, and any other value is ignored.
                    Select Case FidelidadeRetorno
                        Case TipoRetornoEnum.PontoResgatado
                            MsgBox("Falha ao efetuar estorno dos pontos fidelidade. Pontos já resgatados !", MsgBoxStyle.Critical, Config.paf_nome)
                        Case TipoRetornoEnum.PontoVencido
                            MsgBox("Falha ao efetuar estorno dos pontos fidelidade. Pontos estão vencidos !", MsgBoxStyle.Critical, Config.paf_nome)
                        Case TipoRetornoEnum.ErroFalhaAoEnviar
                            MsgBox("Falha ao efetuar estorno dos pontos fidelidade. Estorno será enviado para a fila de envio!", MsgBoxStyle.Critical, Config.paf_nome)

                            'Pego o numero do cupom
                            Dim Select_StrSql = String.Format("SELECT [CCF] FROM [Ecf Log Local] WHERE [GuidVenda] = '{0}'", GuidVendaGravar)
                            ' ProcuraCampoBD1 looks up the receipt CCF in the local log by sale
                            ' GUID and leaves it in ComCLS.Retorno1, which the next line reads.
                            ComCLS.ProcuraCampoBD1("CCF", Config.ConexaoDadosLocal, Select_StrSql, Config.TemWEB, True)
                            ' The queued entry uses Convert.ToDateTime(DataFiscal); text that does
                            ' not parse as a date throws, and the Catch shows the message before
                            ' Finally restores the menu.
                            CCFNumeroCupom = ComCLS.Retorno1

                            'Grava na fila de reenvio
                            FidelidadeWeb.GravarFilaReenvio(AdministradoraAEstornar, CCFNumeroCupom, GuidVendaGravar, Convert.ToDateTime(DataFiscal), Date.Now, String.Empty,
                                                            TipoLancamentoEnum.CupomEstornar, 0)
                        Case TipoRetornoEnum.PontosEstornado
                            'Manda Mensagem com o total de pontos ganho
                            MsgBox("Ponto(s) de fidelidade estornado(s) com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
                        Case Else

                    End Select
                End If

                ' True as soon as the receipt was deleted; the loyalty branch above does not
                ' change this.
                Return True
            End If

            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Ctrl+A is re-armed and the input box reset on every exit.
            DesbloqueiaMenu(btnMenuCancela_Ultimo_Cupom, Shortcut.CtrlA)
            LimpaeFoco(txtInputDado, False)
        End Try

        Return retorno
    End Function

    Private Sub btnMenuCardapio_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCardapio.ItemClick
        Try
            AbreCardapio()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the menu screen with Ctrl+C removed, so the shortcut cannot reopen it while it is
    ''' showing; Finally puts Ctrl+C back.
    ''' </summary>
    Private Sub AbreCardapio()
        Try
            btnMenuCardapio.ShortCut = Shortcut.None
            txtInputDado.Enabled = False

            TelaCardapio(0, "Cardápio", False, False, "", False, "", 0, False)

            ' The code is injected only when ArmazenaCodigoCardapio holds a value and the
            ' operation label reads "Código".
            If ArmazenaCodigoCardapio <> "" And lblOperacoes.Text = "Código" Then
                txtInputDado.Text = ArmazenaCodigoCardapio
                ' Selecting and then running AnalisaEnter reproduces the operator typing the code
                ' and pressing Enter.
                SelecionaProdutoDigitado()
                AnalisaEnter(False)
            End If

        Catch ex As Exception

        Finally
            btnMenuCardapio.ShortCut = Shortcut.CtrlC
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    ''' <summary>
    ''' e.Cancel is the inverse of AllowClose, so the form closes only after AllowClose has been set
    ''' True.
    ''' </summary>
    Private Sub FRM_Vendas_Cartao_Consumo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Try
            If AllowClose Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If

        Catch ex As Exception

        End Try
    End Sub

#Region "Métodos para maximizar com alerta"

    ''' <summary>
    ''' Método que redimensiona a tela para tela cheia
    ''' </summary>
    Private Sub MaximizarJanela()
        ' FrmEvento runs only on the transition into maximized; the state is set again and
        ' frmAlerta runs on every call.
        If Me.WindowState <> FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            FrmEvento()
        End If
        Me.WindowState = FormWindowState.Maximized
        frmAlerta()

    End Sub
#End Region

    ''' <summary>
    ''' Ignored until carregouForm is set. After that, any resize, including a minimize or restore,
    ''' forces the window back to maximized.
    ''' </summary>
    Private Sub FRM_Vendas_Cartao_Consumo_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        If carregouForm Then
            MaximizarJanela()
        End If
    End Sub

    ''' <summary>
    ''' Função que verifica se deixa mudar quantidade da tela
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function QuantidadeMudaFRM() As Boolean
        ' Changes the quantity through FuncaoMudaQuantidade, then recalculates combos and totals
        ' the same way as the full cancellation. It returns False at the first failing step or
        ' after an exception message.
        Dim retorno As Boolean = False
        Try
            If Not FuncaoMudaQuantidade(lstProduto, txtMesa.Text, Config.Config_Cartao_Happy_Hour, GuidVendaGravar.ToString) Then Return False
            CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, 0, 0, lblDesconto, txtDesconto, CDec(txtTotal.Text), GuidVendaGravar)
            If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, ComCLS.FrmVenda,
                                         txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, 0, 0, False, ComCLS.DescontoTrocaFidelidade) Then Return False


            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno
    End Function

    Private Sub btnMenuTransferencia_Atendimento_Atendente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTransferencia_Atendimento_Atendente.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If

            ' Guarded by ValidaEmDigitacao like the other menu items; the input box is reset only
            ' after the transfer returns.
            Transferir_Atendimento()

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Função que lança o repique
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function JogaRepique() As Boolean
        ' Records the repique for the attendant code in txtInputDado. It writes a commission
        ' payment and then a cash ("DINHEIRO") payment, both with ArmazenaValorRepique and the
        ' same receipt number and time. It returns True only when both inserts succeed.
        Dim retorno As Boolean = False
        Try
            ' An empty lblExibicao means no valid attendant was entered, so nothing is recorded.
            If lblExibicao.Text = "" Then
                MsgBox("Digite um atendente válido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Try
            End If

            'Joga o repique em caixa para o caixa
            If Not ComCLS.ProcuraCampos1("Nº Cupom Atual", Config.ConexaoDados, "Execute Numero_Cupom_Gera_Sequencial", False) Then Return False
            ' Hora captures Now once, so the commission and the cash records carry the same time
            ' text.
            Dim Hora As String = Now
            Dim NumeroCupom As String = ComCLS.Retorno1

            'Repique
            If Not ComCLS.ComissaoPagamentoInsert(Config.ConexaoDadosLocal, ComCLS.FrmVenda, txtInputDado.Text, Hora, NumeroCupom, ArmazenaValorRepique,
                                                  Config.ConfigUsuarioNome, True, "", False, Nothing, GuidVendaGravar.ToString, False) Then
                MsgBox("Erro ao gravar o repique !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Try
            End If

            ' The repique value is passed both as the payment amount and as the later amount
            ' argument.
            If Not ComCLS.CaixaInsertPagamento(Config.ConexaoDadosLocal, Config.ConexaoDados, ComCLS.FrmVenda, Hora, ArmazenaValorRepique, "DINHEIRO", NumeroCupom, Now,
                                               True, ArmazenaValorRepique, 0, "", "", "", "", "", False, False, "", "", "", "", False, "", "", False, "", 0,
                                               True, False, "", "", "", "", "", False, False, Config.Config_Data_Movimento_ECF, Config.ConfigUsuarioNome,
                                               False, False, Nothing, GuidVendaGravar.ToString, False, Nothing, Nothing, False, False, Nothing) Then
                MsgBox("Erro ao gravar o repique !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Try
            End If

            Return True
        Catch ex As Exception
            ' Exceptions here go to the error log through GravaLogErro instead of a message box,
            ' and the function returns False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return retorno
    End Function

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            ' The timer disables itself, so each enabling produces one run; Contador_Testes is
            ' typed in and then incremented for the next run.
            Timer2.Enabled = False
            txtInputDado.Text = Contador_Testes
            Contador_Testes += 1

            txtInputDado.Focus()

            'Vários itens e quantidades aleatórias
            If Lancar_Produtos Then
                ' The counter value is submitted first; when an attendant is required, "1" is
                ' entered next.
                AnalisaEnter(False)

                'Mesa
                If Config.Config_Vendas_Pedir_Atendente Then '#23744
                    txtInputDado.Text = 1
                    AnalisaEnter(False)
                    FrmEvento()
                    FrmEvento()
                End If

                For llista As Integer = 1 To 5
                    ' NextDouble gives [0,1), rounded to 3 decimals (0.4567 becomes 0.457); the
                    ' loop redraws while the value is 0.1 or less, so quantities end up between
                    ' just above 0.1 and 1.
                    Dim llistaqntd As Double = CDbl(Math.Round(rnd.NextDouble(), 3).ToString)
                    While llistaqntd <= 0.1
                        llistaqntd = CDbl(Math.Round(rnd.NextDouble(), 3).ToString)
                    End While

                    ' The repeated FrmEvento calls separate each step so the form handles one
                    ' input before the next is typed.
                    FrmEvento()
                    FrmEvento()

                    'Produto
                    txtInputDado.Text = llista
                    ' The product code is the loop index, so codes 1 to 5 are entered in turn.
                    AnalisaEnter(False)
                    FrmEvento()
                    FrmEvento()
                    FrmEvento()
                    FrmEvento()

                    'Quantidade
                    txtInputDado.Text = llistaqntd.ToString
                    ' The quantity stays in the input box until the next AnalisaEnter submits it.
                    FrmEvento()
                    FrmEvento()
                    FrmEvento()
                    FrmEvento()

                    'Aumenta a quantidade
                    AnalisaEnter(False)
                    FrmEvento()
                    FrmEvento()
                    FrmEvento()
                    FrmEvento()
                Next
            End If

            'Fecha a conta
            FrmEvento()
            FrmEvento()
            FrmEvento()
            FrmEvento()
            ' The account is closed whether or not products were entered.
            ContaRecebimento(False, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListaProdutos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduto.GotFocus
        Try
            'Move a barra de rolagem para o final
            If lstProduto.Items.Count > 0 Then
                ' On focus the first row is scrolled into view and selected; an empty list is left
                ' alone.
                lstProduto.EnsureVisible(0)
                Me.lstProduto.Items.Item(0).Selected = True
            End If

        Catch ex As Exception

        End Try
    End Sub

#Region "Setor"
    ''' <summary>
    ''' Captura o setor setado como default
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CapturaSetor(ByVal tela As String)
        ' Gets the screen name from the first word of FrmVenda (for example "Abc Def" gives "ABC")
        ' when a space follows position 0; otherwise it uses tela in upper case.
        Dim recuperaNomeTela As String

        'Tela Reduzida?
        If ComCLS.FrmVenda.IndexOf(" ") > 0 Then
            recuperaNomeTela = ComCLS.FrmVenda.Substring(0, ComCLS.FrmVenda.IndexOf(" ")).ToUpper
        Else
            recuperaNomeTela = tela.ToUpper
        End If


        ' When tela contains that name, the global selected sector moves into m_setorVenda and the
        ' global is cleared, so the selector starts empty.
        If tela.ToUpper.Contains(recuperaNomeTela) Then
            If GlobaisSetores.SetorSelecionado IsNot Nothing Then
                'Tela de origem
                m_setorVenda = GlobaisSetores.SetorSelecionado

                'Zerar
                GlobaisSetores.SetorSelecionado = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recupera o setor que estava setado
    ''' </summary>
    ''' <param name="tela"></param>
    ''' <remarks></remarks>
    Private Sub RecuperaSetor(ByVal tela As String)
        ' Gets the screen name the same way CapturaSetor does, so both agree on which saved sector
        ' belongs to this screen.
        Dim recuperaNomeTela As String

        'Tela Reduzida?
        If ComCLS.FrmVenda.IndexOf(" ") > 0 Then
            recuperaNomeTela = ComCLS.FrmVenda.Substring(0, ComCLS.FrmVenda.IndexOf(" ")).ToUpper
        Else
            recuperaNomeTela = tela.ToUpper
        End If

        If tela.ToUpper.Contains(recuperaNomeTela) Then
            ' The saved sector is handed back only if its Tela equals that name; m_setorVenda is
            ' then cleared so it cannot be restored twice.
            If m_setorVenda IsNot Nothing AndAlso m_setorVenda.Tela = recuperaNomeTela Then
                'Devolve o valor inicial
                GlobaisSetores.SetorSelecionado = m_setorVenda

                'Zerar
                m_setorVenda = Nothing
            End If

            ' PintaTela runs whenever the name matches, even if no sector was restored.
            PintaTela()
        End If
    End Sub

#End Region
#Region "Clicks botões"
    Private Sub btnMenuTelaMesa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaMesa.ItemClick
        Try
            ClickTelaMesa()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Lists the user's "Mesa" sectors. If there are any, it saves the current sector and opens the
    ''' selector, and a cancelled selector restores the sector and keeps this form open. With no
    ''' sectors the global sector is cleared. It then switches FrmVenda to "Mesa" and closes this
    ''' form.
    ''' </summary>
    Private Sub ClickTelaMesa()
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Return
            End If

            Dim setores = claSetores.DalSetores.ListarSetores("Mesa", Config.ConfigUsuarioCodigo)

            If setores.Count > 0 Then
                'Tela de origem - salva o setor
                CapturaSetor(ComCLS.FrmVenda)

                If Not TelaSeletorVenda(True, Me, True, setores) Then
                    'Devolvo o setor caso tinha selecionado
                    RecuperaSetor(ComCLS.FrmVenda)
                    Exit Sub
                End If
            Else
                'Zerar
                GlobaisSetores.SetorSelecionado = Nothing
            End If

            Me.Hide()
            ComCLS.FrmVenda = "Mesa"
            ComCLS.UsandoTouch = False
            ' Timer1 is stopped before closing, and FrmVenda and touch mode are set before Close
            ' so they already hold the new values when it runs.
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
            'Nao chamo o Enable = TRUE do TIMER1 pois na tela de MESA o usaremos para CONTAGEM
        End Try
    End Sub

    Private Sub btnMenuTelaCartao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaCartao.ItemClick
        Try
            ' Delegates to ClickTelaCartao; exceptions stop here.
            ClickTelaCartao()

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
