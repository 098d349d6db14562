' Prepares and resets the delivery sales screen. CarregaInicio enables or blocks menu commands and
' their shortcuts according to licence flags, the fiscal mode (ECF, NFC-e or SAT), screen-blocking
' rules and configuration, and it builds the window title. FrmErase clears every visible field and
' the sale state held on ComCLS so a new order can start from phone entry. FrmClearE blanks only
' the order-detail fields, and FrmErase calls it. Each routine catches its own exceptions and logs
' them through ComCLS.cErro; FrmErase also shows the message to the user.
#Region "Option "

Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic

Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Imports MenuPAF.ClasseMenuPaf
Imports PAFNFCE
Imports Util.Conversoes
Imports Util.Funcoes
Imports ClassesMisterChefNet.Interface
Imports ClassesMisterChefNet.ClassesPedidoEmpresarial
Imports ClassesMisterChefNet.Formularios
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.FuncoesMisterChef
Imports ClassesMisterChefNet.FuncoesVendas
Imports ClassesEntidades.MisterChef
Imports IntegracaoSocioTorcedor.FuncoesIntegracaoSocioTorcedor
Imports RalreTix.Models

#End Region

Partial Public Class FRM_Vendas_Entrega
    Inherits XtraForm

    ''' <summary>
    ''' With ModoBackGround True the form is neither shown nor focused, but every menu item is still
    ''' configured, so the same setup can run while the form stays hidden.
    ''' </summary>
    Private Sub CarregaInicio(Optional ByVal ModoBackGround As Boolean = False)
        Try
            If Not ModoBackGround Then
                Me.Show() : Me.Focus()
            End If
            ' Cancel-discount always starts blocked here, whatever the mode or licences.
            btnMenuCancelaDesconto.BloqueiaMenu()
            ' The ECF branch and the non-ECF branch set the same group of items (Reduction Z,
            ' report, BNF configuration, TEF admin, program switch and title), so a change to one
            ' item usually has to be made in both branches.
            If ComCLS.UsandoECF Then
                btnMenuFiscalReducaoZ.DesbloqueiaMenu(Shortcut.CtrlZ)
                btnMenuFiscalRelatorio.DesbloqueiaMenu()
                If Not Licenca_EntregaBNF Then
                    btnMenuConfiguracaoBNF.BloqueiaMenu()
                Else
                    btnMenuConfiguracaoBNF.DesbloqueiaMenu()
                End If
                If Licenca_TEF Then
                    btnMenuTEFADMGP.DesbloqueiaMenu()
                Else
                    btnMenuTEFADMGP.BloqueiaMenu()
                End If
                If Licenca_EntregaNFD Then
                    btnMenuSelecionaPrograma.DesbloqueiaMenu(Shortcut.CtrlN)
                Else
                    btnMenuSelecionaPrograma.BloqueiaMenu()
                End If
                ' Under ECF the switch item reads "Mister Chef PED" and uses Ctrl+N with the
                ' EntregaNFD licence; outside ECF it reads "Mister Chef ECF" and uses Ctrl+E.
                btnMenuSelecionaPrograma.Caption = "Mister Chef PED"
                ' A positive terminal-server licence value labels the title "Terminal:", otherwise
                ' "Cx:". The number shown is TerminalNumero minus 31, so a TerminalNumero of "33"
                ' displays 2. A non-numeric TerminalNumero makes CDbl throw, and the catch block
                ' leaves the title unchanged.
                If Converters.C_dblCampo(Licenca_TerminalServer) > 0 Then
                    If Licenca_Terminal_Lancamento Then
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - Terminal de Lançamento - Terminal: " & (CDbl(Config.TerminalNumero) - 31)
                    Else
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - ECF - Terminal: " & (CDbl(Config.TerminalNumero) - 31)
                    End If
                Else
                    If Licenca_Terminal_Lancamento Then
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - Terminal de Lançamento - Cx: " & (CDbl(Config.TerminalNumero) - 31)
                    Else
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - ECF - Cx: " & (CDbl(Config.TerminalNumero) - 31)
                    End If
                End If
            Else
                btnMenuFiscalReducaoZ.BloqueiaMenu()
                btnMenuFiscalRelatorio.BloqueiaMenu()
                ' This condition only ever blocks the BNF configuration item. When it is false,
                ' the item keeps whatever state it already had, because nothing in this branch
                ' unblocks it.
                If (Config.MODO_SISTEMA <> ModoSistema.NFC_e And Config.MODO_SISTEMA <> ModoSistema.SAT) Or Not Licenca_EntregaBNF Then
                    btnMenuConfiguracaoBNF.BloqueiaMenu()
                End If
                ' Outside ECF, TEF administration needs both NFC-e or SAT mode and the TEF
                ' licence.
                If (Config.MODO_SISTEMA = ModoSistema.NFC_e Or Config.MODO_SISTEMA = ModoSistema.SAT) And Licenca_TEF Then
                    btnMenuTEFADMGP.DesbloqueiaMenu()
                Else
                    btnMenuTEFADMGP.BloqueiaMenu()
                End If
                ' The switch to ECF is offered only with the EntregaECF licence and when the mode
                ' is neither NFC-e nor SAT.
                If Licenca_EntregaECF And Config.MODO_SISTEMA <> ModoSistema.NFC_e And Config.MODO_SISTEMA <> ModoSistema.SAT Then
                    btnMenuSelecionaPrograma.DesbloqueiaMenu(Shortcut.CtrlE)
                Else
                    btnMenuSelecionaPrograma.BloqueiaMenu()
                End If
                btnMenuSelecionaPrograma.Caption = "Mister Chef ECF"
                ' The title label is "NFC-e" or "S@T" by mode. In any other mode it is "NFE" when
                ' ComCLS.nfe_Emite is set, else "PED". A launch terminal ignores this label and
                ' shows "Terminal de Lançamento" instead.
                Dim titulo As String = ""
                If Config.MODO_SISTEMA = ModoSistema.NFC_e Then
                    titulo = "NFC-e"
                ElseIf Config.MODO_SISTEMA = ModoSistema.SAT Then
                    titulo = "S@T"
                Else
                    If ComCLS.nfe_Emite Then
                        titulo = "NFE"
                    Else
                        titulo = "PED"
                    End If
                End If
                If Converters.C_dblCampo(Licenca_TerminalServer) > 0 Then
                    If Licenca_Terminal_Lancamento Then
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - Terminal de Lançamento - Terminal: " & (CDbl(Config.TerminalNumero) - 31)
                    Else
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - " & titulo & " - Terminal: " & (CDbl(Config.TerminalNumero) - 31)
                    End If
                Else
                    If Licenca_Terminal_Lancamento Then
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - Terminal de Lançamento - Cx: " & (CDbl(Config.TerminalNumero) - 31)
                    Else
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - " & titulo & " - Cx: " & (CDbl(Config.TerminalNumero) - 31)
                    End If
                End If
            End If
            ' All three BNF items are blocked first, then reopened only in NFC-e or SAT mode with
            ' the EntregaBNF licence. Receiving uses Ctrl+F3, and the BNF TEF item also needs the
            ' TEF licence and uses Ctrl+Shift+F11.
            btnMenuBNF.BloqueiaMenu()
            btnBNF_Receber.BloqueiaMenu()
            btnBNF_TEF.BloqueiaMenu()
            If (Config.MODO_SISTEMA = ModoSistema.NFC_e Or Config.MODO_SISTEMA = ModoSistema.SAT) And Licenca_EntregaBNF Then
                btnMenuBNF.DesbloqueiaMenu()
                btnBNF_Receber.DesbloqueiaMenu(New BarShortcut(Keys.Control Or Keys.F3))
                If Licenca_TEF Then
                    btnBNF_TEF.DesbloqueiaMenu(New BarShortcut(Keys.Control Or Keys.Shift Or Keys.F11))
                End If
            End If
            ' When the configuration forbids closing with F5, both receipt commands are blocked,
            ' including the delivery-person receipt on Ctrl+M.
            If Config.Config_Conta_NaoPermitir_Fechamento_F5 Then
                btnMenuRecebimento.BloqueiaMenu()
                btnMenuRecebimentoEntregador.BloqueiaMenu()
            Else
                btnMenuRecebimento.DesbloqueiaMenu(Shortcut.F5)
                btnMenuRecebimentoEntregador.DesbloqueiaMenu(Shortcut.CtrlM)
            End If
            ' A launch terminal hides the PAF combo and blocks the cash operations: cash
            ' withdrawal, extra change and tip. The combo is touched only when it exists.
            If Not Licenca_Terminal_Lancamento Then
                If cboMenuPaf IsNot Nothing Then cboMenuPaf.Visibility = BarItemVisibility.Always
                btnMenuSangria.DesbloqueiaMenu(Shortcut.CtrlS)
                btnMenuRetiradaCaixa.DesbloqueiaMenu()
                btnMenuTroco_Extra.DesbloqueiaMenu(Shortcut.CtrlT)
                btnMenuRepique.DesbloqueiaMenu(Shortcut.CtrlR)
            Else
                If cboMenuPaf IsNot Nothing Then cboMenuPaf.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnMenuSangria.BloqueiaMenu()
                btnMenuRetiradaCaixa.BloqueiaMenu()
                btnMenuTroco_Extra.BloqueiaMenu()
                btnMenuRepique.BloqueiaMenu()
            End If
            ' FrmCaixaBloqueia is asked per screen name. True blocks that screen's item, and false
            ' enables it with its shortcut.
            If FrmCaixaBloqueia("Cartão") Then
                btnMenuTelaCartao.BloqueiaMenu()
            Else
                btnMenuTelaCartao.DesbloqueiaMenu(Shortcut.F10)
            End If
            If FrmCaixaBloqueia("Cartão Touch") Then
                btnMenuTelaCartaoTouch.BloqueiaMenu()
            Else
                btnMenuTelaCartaoTouch.DesbloqueiaMenu(Shortcut.CtrlF10)
            End If
            ' F11 stays usable under ECF with TEF even when the table screen is blocked. The
            ' caption then reads "TEF Padrão" only, and without ECF and TEF the item is fully
            ' blocked.
            If FrmCaixaBloqueia("Mesa") Then
                If ComCLS.UsandoECF And Licenca_TEF Then
                    btnMenuTelaMesa.DesbloqueiaMenu(Shortcut.F11)
                    btnMenuTelaMesa.Caption = "TEF Padrão"
                Else
                    btnMenuTelaMesa.BloqueiaMenu()
                    btnMenuTelaMesa.Caption = "Tela de Mesa"
                End If
            Else
                If ComCLS.UsandoECF And Licenca_TEF Then
                    btnMenuTelaMesa.DesbloqueiaMenu(Shortcut.F11)
                    btnMenuTelaMesa.Caption = "Tela de Mesa | TEF Padrão"
                Else
                    btnMenuTelaMesa.DesbloqueiaMenu(Shortcut.F11)
                    btnMenuTelaMesa.Caption = "Tela de Mesa"
                End If
            End If
            If FrmCaixaBloqueia("Mesa Touch") Then
                btnMenuTelaMesaTouch.BloqueiaMenu()
            Else
                btnMenuTelaMesaTouch.DesbloqueiaMenu(Shortcut.CtrlF11)
            End If
            ' F8 shares its key with a TEF function under ECF with TEF, so the caption advertises
            ' both uses.
            If ComCLS.UsandoECF And Licenca_TEF Then
                btnMenuCancela_Operacao_F8.Caption = "Cancela Operação | TEF Hipercard"
            Else
                btnMenuCancela_Operacao_F8.Caption = "Cancela Operação"
            End If
            If FrmCaixaBloqueia("Balcão") Then
                btnMenuTelaBalcao.BloqueiaMenu()
            Else
                btnMenuTelaBalcao.DesbloqueiaMenu(Shortcut.F12)
            End If
            If FrmCaixaBloqueia("Balcão Touch") Then
                btnMenuTelaBalcaoTouch.BloqueiaMenu()
            Else
                btnMenuTelaBalcaoTouch.DesbloqueiaMenu(Shortcut.CtrlF12)
            End If
            If Not Config.Config_Entrega_Habilitar_Pedido_Espera Then
                btnMenuColocaAtendimentoEspera.BloqueiaMenu()
            Else
                btnMenuColocaAtendimentoEspera.DesbloqueiaMenu()
            End If
            If Not Config.Config_Controle_Fidelidade Then
                btnMenuLiquidaPontoCliente.BloqueiaMenu()
            Else
                btnMenuLiquidaPontoCliente.DesbloqueiaMenu(Shortcut.CtrlL)
            End If
            ' Cancel-last-coupon is always blocked at setup.
            btnMenuCancela_Ultimo_Cupom.BloqueiaMenu()
            ' The central order number is offered only when central delivery is enabled and this
            ' installation is not the central itself.
            If Config.Config_Entrega_Central_de_Entrega_Habilitado And Not Config.Config_Entrega_Central_de_Entrega_Central Then
                btnMenuNPedidoCentral.DesbloqueiaMenu()
            Else
                btnMenuNPedidoCentral.BloqueiaMenu()
            End If
            If Not Config.Config_Entrega_Central_de_Entrega_Habilitado Then
                btnMenuStatusCaptura.BloqueiaMenu()
            Else
                ' Both roles get Ctrl+B. The caption tells a central that it watches the stores
                ' and tells a store that it watches the central.
                If Config.Config_Entrega_Central_de_Entrega_Central Then
                    btnMenuStatusCaptura.DesbloqueiaMenu(Shortcut.CtrlB)
                    btnMenuStatusCaptura.Caption = "Status das Lojas"
                Else
                    btnMenuStatusCaptura.DesbloqueiaMenu(Shortcut.CtrlB)
                    btnMenuStatusCaptura.Caption = "Status da Central"
                End If
            End If
        Catch ex As Exception
            ' Errors are only logged, so a failure part-way leaves the later menu items in their
            ' previous state.
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub FrmErase()
        Try
            ' Clears the screen and the shared ComCLS sale fields so that nothing from the
            ' previous order carries into the next one.
            txtStatus.Text = ""
            limpaVendaConsumidor()
            LimpaArrayEntrega()
            ModuloClienteCodigo = ""
            ModuloClienteLoja = ""
            PedidoComecou = False
            ' Puts the input prompt back to phone entry, which is where a new delivery order
            ' begins.
            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 50)
            lstProduto.Items.Clear()
            txtInputDado.Text = ""
            lblExibicao.Text = ""
            txtSubtotal.Text = FormataPreco(0)
            txtServico.Text = FormataPreco(0)
            txtDesconto.Text = FormataPreco(0)
            txtTaxaEntrega.Text = FormataPreco(0)
            txtTotal.Text = FormataPreco(0)
            ' The integer 0 is converted to the text "0" on assignment.
            txtContadorInteiros.Text = 0
            FrmClearE()
            FrmClearC()
            FrmClearL()
            FrmClearT()
            ComCLS.StatusNumeroDelete(Config.ConexaoDados, 0, Config.TerminalNumero, ComCLS.FrmVenda)
            txtInputDado.Focus()
            ' These ComCLS fields hold state outside this form, so they must be blanked here or
            ' the next order would inherit the previous customer, address, payment and timing.
            ComCLS.ClienteTelaEntrega = ""
            ComCLS.EnderecoTelaEntrega = ""
            ComCLS.BairroTelaEntrega = ""
            ComCLS.TelefoneTelaEntrega = ""
            ComCLS.ObservacaoTelaEntrega = ""
            ComCLS.CupomEntrega = ""
            ComCLS.PagamentoTelaEntrega = ""
            ComCLS.TrocoParaTelaEntrega = ""
            ComCLS.TempoPrevistoTelaEntrega = ""
            ComCLS.RetiradaBalcaoTelaEntrega = False
            ComCLS.NewPedidoTelaEntrega = False
            Recebimento = False
            itemEntregadorSaiu = False
            ' The previous-orders option is reset along with its caption.
            itemAnteriorPedido = True
            btnMenuListarPedidosAnteriores.Caption = "Listar Pedidos Anteriores do Cliente"
            ' Obtained and normal discounts are zeroed here and again, together with the combo
            ' discount, further down.
            ComCLS.DescontoObtido = 0
            ComCLS.DescontoNormal = 0
            DescontoCancelou = False
            ExiteItemCanceladoPedido = False
            itemRetiradaBalcao = False
            txtTaxaCliente.ReadOnly = False
            txtTelefone.BackColor = Color.White
            txtObs.BackColor = Color.White
            ' Each per-payment-type amount and change amount is zeroed, and the tip and question
            ' flags are cleared.
            ComCLS.EntregaDINHEIRO = 0
            ComCLS.EntregaCHEQUE = 0
            ComCLS.EntregaCARTAO = 0
            ComCLS.EntregaTICKET = 0
            ComCLS.EntregaCONTRAVALE = 0
            ComCLS.EntregaASSINADA = 0
            ComCLS.EntregaCORTESIA = 0
            ComCLS.EntregaTrocoDINHEIRO = 0
            ComCLS.EntregaTrocoTICKET = 0
            ComCLS.EntregaREPIQUE = False
            ComCLS.EntregaPERGUNTO = False
            FrmClearE()
            ValorComplementoConsumo = 0
            ComCLS.ValorConsumoTotal = 0
            ComCLS.CleanAtualTxtBNF()
            TipoTEF = ""
            TipoOperacaoTEF = ""
            ImprimirTEF = False
            EntregaCentralLoja = ""
            ' The supporter state is reset only when supporter verification is on.
            If ComCLS.VerificarSocioTorcedor Then
                ComCLS.SocioTorcedor.ReiniciaSocioTorcedor()
            End If
            ComCLS.ExpliqueDescontoImprimir = ""
            ComCLS.ExpliqueDesconto = ""
            ComCLS.ExpliqueDescontoCombo = ""
            ComCLS.DescontoNormal = 0
            ComCLS.DescontoCombo = 0
            ComCLS.DescontoObtido = 0
            ComCLS.NomeDesconto = ""
            ' The combo discount table is reinitialised so that combo rules from the last order no
            ' longer apply.
            comboDesconto.IniciaDataTableCombos()
            lblDesconto.Text = "Desconto"
            ' Cleared so that no identifier from the previous sale stays attached to the next
            ' save.
            GuidVendaGravar = Nothing
            ' Loyalty points, the redemption discount and the web balance are cleared, so the next
            ' customer's balance must be queried again.
            ComCLS.PontosGanhos = 0
            ComCLS.PontosResgate = 0
            ComCLS.DescontoTrocaFidelidade = 0
            FidelidadeWeb.saldoCliente.ConsultarSaldoResult = Nothing
            FidelidadeWeb.SaldoImpresso = False
            ComCLS.PontosDobroSemanaAniversario = False
        Catch ex As Exception
            ' Any exception stops the remaining resets, so the later fields keep their old values.
            ' The user sees the message as well as the log.
            ComCLS.cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the order number together with its Tag, plus the payment, order time, elapsed time
    ''' and delivery-person fields. FrmErase calls this, so a new order never shows the last order's
    ''' details.
    ''' </summary>
    Private Sub FrmClearE()
        Try
            txtPedido.Text = ""
            txtPedido.Tag = ""
            txtFormaPgto.Text = ""
            txtHoraPedido.Text = ""
            txtTempo.Text = ""
            txtEntregador.Text = ""
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

End Class
