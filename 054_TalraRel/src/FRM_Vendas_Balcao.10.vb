' Runs the counter-sales form's menu actions: extra change entry, receipt viewing, cancelling the
' last receipt with loyalty point reversal, suspending the current order as pending and recalling
' a pending order by number. Most handlers first check ValidaEmDigitacao and finish by calling
' LimpaeFoco on txtInputDado, so the typing box is the shared channel between the menu and the
' operator. Suspension runs in a fixed order: record the account, cancel the fiscal coupon, print,
' then SuspendeBalcao and ZeraTela. Recall reads the coupon number from txtInputDado, stores it
' and the pending name in ComCLS, then hands over to VendeItemPendente.
Imports Controles
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet.FidelidadeWebClasses
Imports System.Data.SqlClient


Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Only switches the input box into "Troco Extra" mode after the checks and a password prompt;
    ''' no amount is read or recorded here.
    ''' </summary>
    Private Sub btnMenuTroco_Extra_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuTroco_Extra.ItemClick
        Try
            If ModoContingencia Then
                MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(Me.txtInputDado, False)
                Exit Sub
            End If
            If Config.MODO_SISTEMA = ModoSistema.CONNECT Then
                ' In CONNECT mode the fiscal printer must answer as switched on; a failure reuses
                ' the contingency-mode message rather than a printer-specific one.
                If UsarECF.ValidaLigadoECF(Config.Config_Perifericos_Modelo_ECF, False, True) = False Then
                    MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Sub
                End If
            End If


            ' Any refusal or cancel at the password screen resets the input box and stops before
            ' the mode change.
            If TelaPassword(False, "TROCO EXTRA", "Visualizar", True) = False Then
                LimpaeFoco(Me.txtInputDado, False)
                Exit Sub
            End If

            MudaStatusDigitacao(Me.lblOperacoes, Me.txtInputDado, "Troco Extra", 8, "", False)
            LimpaeFoco(Me.txtInputDado, False)

            ' Lets the form repaint the new operation label and focus before the handler returns.
            Application.DoEvents()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The three viewing menus share VisualizaCupons and differ only in the screen key passed;
    ''' their own exceptions are discarded silently.
    ''' </summary>
    Private Sub btnMenuVisualiza_Ultimo_Recebimento_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuVisualiza_Ultimo_Recebimento.ItemClick
        Try
            VisualizaCupons("ULTIMO CUPOM")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuVisualizaRecebimentos_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuVisualizaRecebimentos.ItemClick
        Try
            VisualizaCupons("CUPONS LOCAL")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuVisualiza_Cupons_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuVisualiza_Cupons.ItemClick
        Try
            VisualizaCupons("CUPONS CAIXA FECHADO")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub VisualizaCupons(ByVal Tela As String)
        Try
            ' The input box is disabled before any check; the Finally block's LimpaeFoco runs on
            ' every exit, including both early ones.
            Me.txtInputDado.Enabled = False

            ' Viewing is refused while the operator has text in the input box, so a half-typed
            ' entry is not overwritten.
            If Me.txtInputDado.Text <> "" Then
                Exit Sub
            End If

            If ValidaEmDigitacao(False) = False Then Exit Sub

            TelaVisualizaCupons(Tela, True)

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(Me.txtInputDado, False)
        End Try
    End Sub

    Private Sub btnMenuCancela_Ultimo_Cupom_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuCancela_Ultimo_Cupom.ItemClick
        Try
            CtrlAMenu()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when CupomDeleteUltimo succeeds; the loyalty reversal outcome never
    ''' changes the result, it only shows messages or queues work.
    ''' </summary>
    Private Function CtrlAMenu() As Boolean
        Dim RetornoFuncao As Boolean = False
        Try
            ' The menu item is locked for the duration; the Finally block unlocks it and registers
            ' Ctrl+A again, so even the early Return paths release it.
            BloqueiaMenu(btnMenuCancela_Ultimo_Cupom)

            Me.txtInputDado.Enabled = False

            If Me.txtInputDado.Text <> "" Then
                Return False
            End If

            If ValidaEmDigitacao(False) = False Then Return False

            ' These start empty and are read after the cancel as the cancelled coupon's number and
            ' date; dataCupom goes through Convert.ToDateTime, which throws on an empty or
            ' unparsable string and lands in the Catch.
            Dim CupomCNF As String = String.Empty
            Dim CCF As String = String.Empty
            Dim dataCupom As String = String.Empty

            ' True for a manual-entry sale, e.g. TipoVenda = "LancamentoManual" passes
            ' Descontinuar = True to the cancel routine.
            Dim Descontinuar As Boolean = TipoVenda = "LancamentoManual"

            If CupomDeleteUltimo(Descontinuar, GuidVendaGravar, CupomCNF, dataCupom) Then
                RetornoFuncao = True

                ' The reversal is attempted only when loyalty is both enabled in configuration and
                ' licensed.
                If Config.Config_Fidelidade_FidelidadeWeb And Config.Licenca_FidelidadeWeb Then
                    Dim Retorno As TipoRetornoEnum = FidelidadeWeb.EstornoPontoFidelidade(GuidVendaGravar, CupomCNF)

                    Select Case Retorno
                        Case TipoRetornoEnum.ResgatarPontoFalha_PontosResgatadas
                            MsgBox("Falha ao efetuar estorno dos pontos fidelidade. Pontos já resgatados !", vbCritical, Config.paf_nome)
                        Case TipoRetornoEnum.ResgatarPontoFalha_PontosVencidos
                            MsgBox("Falha ao efetuar estorno dos pontos fidelidade. Pontos estão vencidos !", vbCritical, Config.paf_nome)
                        ' When the reversal is moved to the send queue, the coupon's CCF is looked
                        ' up in the local log by sale GUID and queued with the coupon date, the
                        ' current time and type EstornarPonto.
                        Case TipoRetornoEnum.ResgatarPontoFalha_VendaMigradaFilaEnvio
                            MsgBox("Falha ao efetuar estorno dos pontos fidelidade. Estorno será enviado para a fila de envio!", vbCritical, Config.paf_nome)

                            Dim SQL1 As String = String.Format("SELECT [CCF] FROM [Ecf Log Local] WHERE [GuidVenda] = '{0}'", GuidVendaGravar)
                            Call ComCLS.ProcuraCampoBD1("CCF", Configuracoes.Config.ConexaoDadosLocal, SQL1, Config.TemWEB, True)

                            ' CCF comes from ComCLS.Retorno1 after the lookup; it stays empty if
                            ' nothing is found there.
                            CCF = ComCLS.Retorno1

                            FidelidadeWeb.GravarFilaReenvio(CupomCNF, CCF, GuidVendaGravar, Convert.ToDateTime(dataCupom), DateTime.Now, "", TipoLancamentoEnum.EstornarPonto, 0)

                        ' Return values not listed here show no message.
                        Case TipoRetornoEnum.EstornoPontoComSucesso

                            MsgBox("Ponto(s) de fidelidade estornado(s) com sucesso !", MsgBoxStyle.Information, Config.paf_nome)

                    End Select
                End If

            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            DesbloqueiaMenu(btnMenuCancela_Ultimo_Cupom, Shortcut.CtrlA)
            LimpaeFoco(Me.txtInputDado, False)
        End Try

        Return RetornoFuncao
    End Function

    ''' <summary>
    ''' btnPendenteToPay appears in this Handles list and in btnMenuLista_Balcao_Pendente_ItemClick,
    ''' so one click on it runs both ColocaPendente and VendeItemPendente. The result of
    ''' ColocaPendente is discarded and exceptions are swallowed.
    ''' </summary>
    Private Sub btnMenuBalcao_Pendente_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuBalcao_Pendente.ItemClick, btnPendenteToPay.ItemClick
        Try

            If ComCLS.TerminalOffLine = True Then
                MsgBox("Função não disponível em modo off-line!", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If
            ColocaPendente()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every step through SuspendeBalcao succeeds; each failing step leaves
    ''' the result False and jumps to Finally, which restores the cursor and input focus.
    ''' </summary>
    Private Function ColocaPendente() As Boolean
        Dim RetornoFuncao As Boolean
        Dim Cancelou As Boolean = False
        RetornoFuncao = False
        Try
            ' Nothing is suspended unless an order has been started and the total is non-zero,
            ' e.g. txtTotal "0,00" exits at once.
            If ComecoPedido = False Or CDbl2(Me.txtTotal.Text) = 0 Then
                RetornoFuncao = False
                Exit Try
            End If

            ' An order already marked pending only has its account reprinted or FrmEvento run; a
            ' new one gets a name, account record and fiscal cancellation in the Else branch.
            If arzBalcaoPendente = True Then

                ' Copies the pending coupon number into Config.CupomPgto; the Else branch copies
                ' in the opposite direction after recording the account.
                Config.CupomPgto = ComCLS.CupomTelaBalcao

                'imprime conferencia no ECF
                If Config.Config_Balcao_Imprimir_Conferencia_ao_Fazer_Pedido_Pendente = False Then
                    Me.Cursor = Cursors.WaitCursor
                    FrmEvento()
                Else
                    If ComCLS.ContaNumeroImprime(Config.ConexaoDados, arzMesa, ComCLS.FrmVenda, "CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", "Rot: 2", 0, "", Config.ConfigUsuarioNome, 0, Config.TerminalNumero, "", Config.ConfigEstado, ECF_OK, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, TemBNF(), False, "", "", 0D, 0D, comboDesconto.Resumo.ValorCombos, Nothing, True, False, False, Nothing) = False Then
                        RetornoFuncao = False
                        Exit Try
                    End If
                    ' COO/CER on the account are updated only after the account print succeeded;
                    ' either failure aborts the suspension.
                    If UsarECF.AtualizaCOOCERConta(Config.ConexaoDados, arzMesa, "C:\ms\misterchefnet\misterchefnet.ini", Config.ConfigEstado, ECF_OK, TemBNF()) = False Then
                        RetornoFuncao = False
                        Exit Try
                    End If
                    Me.Cursor = Cursors.WaitCursor
                    Application.DoEvents()
                    If ComCLS.TextoCaixaECF <> "" Then
                        If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "CONFER. DE MESA", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") = False Then
                            MsgBox("Erro ao imprimir conferencia de produtos no ECF !", MsgBoxStyle.Exclamation, "ECF")
                        End If
                    End If
                End If

            Else
                ' The operator must supply a pending name; cancelling that screen aborts before
                ' any fiscal change.
                If TelaNomePendente("SuspenderPedidoBalcao") = False Then
                    RetornoFuncao = False
                    Exit Try
                End If
                Me.Cursor = Cursors.WaitCursor
                Application.DoEvents()
                ' Outside the special regime the open fiscal coupon and its cancelled products on
                ' the ECF are cancelled first; Cancelou records this so the later block does not
                ' cancel twice.
                If Config.Config_Vendas_Regime_Especial = False Then
                    Cancelou = CancelaCupomFiscal()
                    If Cancelou = False Then
                        RetornoFuncao = False
                        Exit Try
                    End If
                    If ComCLS.CancelaProdutoCanceladoECF(arzMesa, Config.ConexaoDados, False) = False Then
                        RetornoFuncao = False
                        Exit Try
                    End If
                End If
                If ComCLS.NumeroContaInsert(Config.ConexaoDados, arzMesa, 1, 0, True, "", 0, "", Config.Config_Balcao_Imprimir_Conferencia_ao_Fazer_Pedido_Pendente, False, "Rot: 2", "C:\Ms\Misterchefnet\Misterchefnet.ini", "", "", Config.ConfigUsuarioNome, "", "BALCÃO", 0, Config.TerminalNumero, "", Config.ConfigEstado, ECF_OK, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", "", False, False, TemBNF(), "", "", "", 0D, "", "", 0D, comboDesconto.Resumo.ValorCombos, Nothing, ComCLS.DescontoTrocaFidelidade) = False Then
                    RetornoFuncao = False
                    Exit Try
                End If
                If UsarECF.AtualizaCOOCERConta(Config.ConexaoDados, arzMesa, "C:\ms\misterchefnet\misterchefnet.ini", Config.ConfigEstado, ECF_OK, TemBNF()) = False Then
                    RetornoFuncao = False
                    Exit Try
                End If
                ' From here the order counts as pending, so a later suspension of the same order
                ' takes the first branch.
                arzBalcaoPendente = True
                'imprime conferencia no ECF
                ComCLS.CupomTelaBalcao = Config.CupomPgto
                If ComCLS.TextoCaixaECF <> "" Then
                    ' Check-out and self-service check-out modes write the conference text to a
                    ' print file instead of the ECF; a failed ECF print only warns and does not
                    ' stop the suspension.
                    If Config.MODO_SISTEMA = ModoSistema.CHECK_OUT Or Config.MODO_SISTEMA = ModoSistema.AUTO_ATENDIMENTO_CHECK_OUT Then
                        ComCLS.CriarArquivoImpressao(Config.ConexaoDadosLocal, "CAIXA", ComCLS.TextoCaixaECF, "C:\ms\misterchefnet\misterchefnet.ini", "", False)
                    Else
                        If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "CONFER. DE MESA", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") = False Then
                            MsgBox("Erro ao imprimir conferencia de produtos no ECF !", MsgBoxStyle.Exclamation, "ECF")
                        End If
                    End If
                End If
            End If

            ' Cancelou is only set in the new-pending branch, so an order that was already pending
            ' gets its fiscal coupon cancelled here; e.g. arzBalcaoPendente True and regime False
            ' leads to CancelaCupomFiscal at this point.
            If Config.Config_Vendas_Regime_Especial = False And Cancelou = False Then
                Dim CancelouNovamente As Boolean = CancelaCupomFiscal()
                If CancelouNovamente = False Then
                    RetornoFuncao = False
                    Exit Try
                End If
                If ComCLS.CancelaProdutoCanceladoECF(arzMesa, Config.ConexaoDados, False) = False Then
                    RetornoFuncao = False
                    Exit Try
                End If
            End If

            ' After the order is printed, any fiscal slip text is sent to the ECF; a print failure
            ' there stops the suspension with the result False.
            If ComCLS.FinalizaImprimePedido(Config.ConexaoDados, arzMesa, True, 6, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, Config.Config_Vendas_Nao_Imprimir_ProdutosF3, Config.TerminalNumero, ComCLS.FrmVenda, ComCLS.UsandoTouch, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, False, Config.ConfigUsuarioNome, ConfigLoja, False, ComCLS.ComPrint, ComCLS.CupomTelaBalcao, 0, 0, ComCLS.NomeTelaBalcao, "", SetorSelecionado, True, "") = False Then
                RetornoFuncao = False
                Exit Try
            Else
                If ComCLS.TextoBoquetaBalcaoFiscal <> "" Then
                    If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoBoquetaBalcaoFiscal, "Confer. de Mesa", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") = False Then
                        MsgBox("Erro ao imprimir boqueta no ECF !", MsgBoxStyle.Critical, "ECF")
                        Exit Try
                    End If
                End If
            End If
            ' Only after SuspendeBalcao succeeds is the screen reset and True returned.
            If ComCLS.SuspendeBalcao(Config.ConexaoDados, ComCLS.CupomTelaBalcao, ComCLS.NomeTelaBalcao, arzMesa, -9999) = False Then
                RetornoFuncao = False
                Exit Try
            Else
                ZeraTela(arzBalcaoPendente)
                RetornoFuncao = True
                Exit Try
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Try
        Finally
            Me.Cursor = Cursors.Default
            LimpaeFoco(Me.txtInputDado, False)
        End Try

        Return RetornoFuncao
    End Function

    Private Sub btnMenu_Cupom_Pendente_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenu_Cupom_Pendente.ItemClick
        Try
            If ValidaEmDigitacao(False) = False Then
                Exit Sub
            End If

            ' Puts the input box into "Nº Cupom Pendente" mode; the typed number is later read by
            ' CupomPendente.
            MudaStatusDigitacao(Me.lblOperacoes, Me.txtInputDado, "Nº Cupom Pendente", 8, "", False)

            LimpaeFoco(Me.txtInputDado, True)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False on a number CDbl2 reads as 0, an unknown coupon, a failed query or any
    ''' exception; Retorno is never assigned, so the early Exit Function paths return the default
    ''' False.
    ''' </summary>
    Public Function CupomPendente(Optional ByVal ModoBackGround As Boolean = False) As Boolean
        Dim Retorno As Boolean = False

        Try
            If CDbl2(Me.txtInputDado.Text) = 0 Then
                MontaMsgBox("Digite um número de cupom válido!", 2, Config.paf_nome)
                Exit Function
            End If


            ' Runs Balcao_Pendente_F8 with the typed number; Retorno1 is then read as the row
            ' count and Retorno2 as the pending name.
            If ComCLS.ProcuraCampoBD("Rows", "Nome Balcão Pendente", Config.ConexaoDados, "Execute Balcao_Pendente_F8 " & crtNumero(Me.txtInputDado.Text), False) = False Then
                Return False
            End If

            If CDbl2(ComCLS.Retorno1) = 0 Then
                MontaMsgBox("Número de cupom não encontrado!", 2, Config.paf_nome)
                Exit Function
            End If

            ' The recalled coupon number and name are stored in ComCLS before the sale resumes,
            ' where suspension and printing read them.
            ComCLS.CupomTelaBalcao = Me.txtInputDado.Text
            ComCLS.NomeTelaBalcao = ComCLS.Retorno2

            ' Switches the input box back to product-code entry before the pending items are
            ' loaded.
            MudaStatusDigitacao(Me.lblOperacoes, Me.txtInputDado, "Código", 14, "", False)

            If VendeItemPendente(True, ModoBackGround) = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Opens the pending list in foreground mode; also runs on btnPendenteToPay together with the
    ''' suspend handler.
    ''' </summary>
    Private Sub btnMenuLista_Balcao_Pendente_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuLista_Balcao_Pendente.ItemClick, btnPendenteToPay.ItemClick
        Try
            VendeItemPendente(False, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


End Class
