' Prepares the payment screen for one sale before it is shown. It picks the local or online
' database, resets the per-sale payment flags, shows or hides touch and keyboard panels, and locks
' or unlocks each menu shortcut by terminal mode, licences and sale type. As it unlocks menus it
' builds the footer text. It then restores earlier state: delivery amounts for Entrega sales, or
' split-bill rows from [Divide Cupom] for a table. For NFe sales it reserves a coupon number.
' State set here (CartoesCredito, QuantosF2, ObjFoco, CarregouValor, ComFDLE.ComCLS) is read by
' the other parts of FRM_Pagamento.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports Fidelidade
Imports Util
Imports ACTIVEZIPLib
Imports GalreVia
Imports RalreTix
Imports Microsoft.SqlServer.Management.Smo
Imports IntegracaoSocioTorcedor.IntegracaoSocioTorcedor
Imports ElroTor.Classes
Imports MisterNetECF.Classes
Imports ElroTor


Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    'FrmLoad: Atributos q precisam ser carregados todos os MS necessário para uso
    Public Function FrmLoad() As Boolean

        ' Loads the payment screen for one sale. It returns False when loading stops early: touch
        ' keyboard failure, split-discount query failure, card-list failure or, for NFe, coupon
        ' number failure. This call runs before the Try, so an exception here reaches the caller
        ' instead of being logged below.
        parametrizacaoControleFidelidadeWeb()
        'SE FOR TERMINAL, CONECTA BASE LOCAL, SENAO BASE ON LINE

        Dim db As String = Nothing
        ' db serves the split-bill queries and the NFe coupon sequence. The Entrega lookup below
        ' always uses Config.ConexaoDados, whatever this choice.
        If ComCLS.TerminalOffLine Then
            db = Config.ConexaoDadosLocal
        Else
            db = Config.ConexaoDados
        End If

        ' Exceptions are shown and logged by the Catch, not rethrown. The result is whatever
        ' FrmLoad held when the exception occurred: False before it is first set to True further
        ' down, True after that.
        Try
            Me.AllowClose = False
            ' This total of split parts already paid by TEF is rebuilt from zero on every load,
            ' because the split loop below only adds to it.
            valorRecebidoComanda = 0

            ' A new GUIDVenda replaces any left from an earlier sale. Entrega sales get theirs
            ' from the delivery row below instead.
            If (Config.MODO_SISTEMA = 3) And ComCLS.FrmVenda <> "Entrega" Then
                GuidVenda = New GUIDVenda
                TipoNfeEntrega = TipoNota.Venda
            End If

            ' The GUID stored on the first Movimentação row for this table number is reused. If
            ' the lookup fails or returns an empty string, GuidVenda and TipoNfeEntrega keep their
            ' earlier values.
            If ComCLS.FrmVenda = "Entrega" Then
                Dim sql As String = "SELECT TOP 1 CAST(GuidNfe AS VARCHAR(100)) AS GuidNfe FROM [Movimentação] WHERE Mesa = " & Util.Texto.banco(Me.arzNumero, 0, False)
                If ComCLS.ProcuraCampoBD1("GuidNfe", Config.ConexaoDados, sql, False, True) Then
                    If ComCLS.Retorno1 <> "" Then
                        GuidVenda = New GUIDVenda
                        TipoNfeEntrega = TipoNota.Venda
                        GuidVenda(TipoNfeEntrega) = ComCLS.Retorno1.ToString
                    End If
                End If
            End If

            ' Offline terminals never show Assinada. Online, the label and text box are always
            ' shown, and only the touch button follows the INI flag. A missing key reads as "1",
            ' so the button appears.
            If ComCLS.TerminalOffLine = True Then
                lblAssinada.Visible = False
                txtAssinada.Visible = False
                btnAssinadaTouch.Visible = False
            Else
                lblAssinada.Visible = True
                txtAssinada.Visible = True
                If Util.ConfigFile.Ler("Pagamentos", "Assinada", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                    btnAssinadaTouch.Visible = True
                Else
                    btnAssinadaTouch.Visible = False
                End If
            End If
            ' Unlike Assinada, the Cortesia INI flag controls the label, the text box and the
            ' button together. Offline hides all three.
            If ComCLS.TerminalOffLine = True Then
                lblCortesia.Visible = False
                txtCortesia.Visible = False
                btnCortesiaTouch.Visible = False
            Else
                If ComCLS.CampoRetornoINI("Pagamentos", "Cortesia", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                    lblCortesia.Visible = True
                    txtCortesia.Visible = True
                    btnCortesiaTouch.Visible = True
                Else
                    lblCortesia.Visible = False
                    txtCortesia.Visible = False
                    btnCortesiaTouch.Visible = False
                End If
            End If

            ' Keyboard mode uses PnNaoTouch and the regular operations menu, with Timer2 off.
            ' Touch mode swaps in PnTouch, the touch menu and Timer2.
            If ComCLS.UsandoTouch = False Then

                Timer2.Enabled = False
                btnMenuOperacoes.Visibility = BarItemVisibility.Always
                btnMenuOperacaoTouch.Visibility = BarItemVisibility.Never

                PnNaoTouch.Visible = True
                PnTouch.Visible = False

                pnlInfosFidelidadeWeb.Visible = True

            Else

                Timer2.Enabled = True
                btnMenuOperacoes.Visibility = BarItemVisibility.Never
                btnMenuOperacaoTouch.Visibility = BarItemVisibility.Always

                PnNaoTouch.Visible = False
                PnTouch.Visible = True

                ' If the on-screen keyboard cannot be configured, loading stops here. The rest of
                ' the per-sale reset below then never runs.
                If ControleTeclado1.Configura_Teclado("Valor On Line", False) = False Then
                    MsgBox("Erro ao carregar teclado touch !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)
                    Exit Function
                End If

                ' Each payment button depends on its own INI key in misterchefnet.ini. The default
                ' "1" shows the button when the key is absent.
                If ComCLS.CampoRetornoINI("Pagamentos", "Dinheiro", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                    btnDinheiroTouch.Visible = True
                Else
                    btnDinheiroTouch.Visible = False
                End If

                If ComCLS.CampoRetornoINI("Pagamentos", "Cheque", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                    btnChequeTouch.Visible = True
                Else
                    btnChequeTouch.Visible = False
                End If
                ' The Cartao flag sets TEF and HiperCard here, but the block below sets both
                ' again. In the end the flag decides only btnCartaoTouch.
                If ComCLS.CampoRetornoINI("Pagamentos", "Cartao", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                    btnCartaoTouch.Visible = True
                    btnTefTouch.Visible = True
                    btnHiperCardTouch.Visible = True
                Else
                    btnCartaoTouch.Visible = False
                    btnTefTouch.Visible = False
                    btnHiperCardTouch.Visible = False
                End If

                If ComCLS.CampoRetornoINI("Pagamentos", "Ticket", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                    btnTicketTouch.Visible = True
                Else
                    btnTicketTouch.Visible = False
                End If

                If ComCLS.CampoRetornoINI("Pagamentos", "ContraVale", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                    btnCValeTouch.Visible = True
                Else
                    btnCValeTouch.Visible = False
                End If

                ' TEF buttons need a fiscal context (ECF, PDV or SAT), a TEF licence and getPed()
                ' False. Otherwise both TEF and HiperCard are hidden, even when the Cartao flag
                ' allowed them.
                If (ComCLS.UsandoECF = True Or Config.MODO_SISTEMA = ModoSistema.Caixa_Ponto_De_Venda Or
                    Config.MODO_SISTEMA = ModoSistema.SAT) And Licenca_TEF = True And getPed() = False Then
                    btnTefTouch.Visible = True

                    ' With a dedicated TEF device or in PDV/SAT mode, HiperCard is hidden and the
                    ' card button is 140 wide. Otherwise the card button narrows to 94 and
                    ' HiperCard shows.
                    If Config.Config_Perifericos_TEF_Dedicado = True Or
                        Config.MODO_SISTEMA = ModoSistema.Caixa_Ponto_De_Venda Or
                        Config.MODO_SISTEMA = ModoSistema.SAT Then

                        btnHiperCardTouch.Visible = False
                        btnCartaoTouch.Size = New Size(140, 56)
                        btnCartaoTouch.Font = New Font("Arial", 20, FontStyle.Bold)

                    Else
                        btnHiperCardTouch.Visible = True
                        btnCartaoTouch.Size = New Size(94, 56)
                        btnCartaoTouch.Font = New Font("Arial", 20, FontStyle.Bold)
                    End If

                Else
                    btnTefTouch.Visible = False
                    btnHiperCardTouch.Visible = False
                    ' With no TEF buttons, the card button takes the cash button's size and a
                    ' larger 24-point font.
                    btnCartaoTouch.Size = btnDinheiroTouch.Size
                    btnCartaoTouch.Font = New Font("Arial", 24, FontStyle.Bold)
                End If

            End If
            ' Per-sale state from a previous payment is reset here. The form object can be reused,
            ' so stale flags such as TrocoEmRepique or PedidoRecebidoOk would otherwise carry
            ' over.
            NumeroNFD = Nothing
            MultiplyPgto = False
            Varios_ECF = False
            CarregouValor = False
            NSU = ""
            ValorCV = 0
            TrocoEmRepique = False
            RespostaJogarRepique = "N"
            ComCLS.gValorRepique = 0
            OriginalDinheiro = 0
            TelaBloqueada = False
            EstouNoF2 = False
            arzImprime = True
            PedidoRecebidoOk = False
            ' When pedidoTopay is set, the earlier F2 count, the card choice, the cleared text
            ' boxes and the focus target are kept, so that order continues where it stopped.
            If Not pedidoTopay Then
                QuantosF2 = 0
            End If

            lblTrocoDiferenca.Text = "Troco/Dif."

            'inicializa as variaveis para forçar o preenchimento correto dos campos
            PassouECF = False
            'inicializa as variaveis para
            FrmOkContravale = False
            ' Each FrmOk flag starts False so the matching step has to be completed again for this
            ' sale.
            FrmOkCaixa = False
            FrmOkProduto = False
            FrmOkComissao = False
            FrmOkCliente = False
            FrmOkDesconto = False
            FrmOkLive = False
            FrmOkCartao = False
            FrmOkAssinada = False
            FrmOkGiro = False
            PassouPeloBNF = False
            FrmOkFidelidade = False
            'inicializa as variáveis pra saber se escolheu alguma tela
            EscolheuCheque = False
            ChequeParcelaQTDE = ""
            If Not pedidoTopay Then EscolheuCartao = False
            EscolheuTicket = False
            EscolheuAssinada = False
            EscolheuCortesia = False
            arzCOOUsado = ""
            arzCCFUsado = ""
            chaveCFe = ""
            arzCodigoIntegracao = ""
            arzCodigoExterno = ""
            arzPagoOnline = False
            arzValorMaior = Nothing
            TipoTEF = ""
            TipoOperacaoTEF = ""
            lblAprovacaoTEF.Visible = False
            ImprimirTEF = False
            ComCLS.TextoBoquetaBalcaoFiscal = Nothing
            ComCLS.TextoFidelidadeECF = Nothing
            ' The fidelity state on ComFDLE is cleared, so a confirmed card or password from the
            ' last sale cannot be reused.
            FrmFdle = True
            ComFDLE.clOkFidelidade = False
            ComFDLE.clPwdFidelidade = ""

            If Not pedidoTopay Then
                ' Credit sales cannot also be paid as Assinada, so that field is disabled.
                If ComCLS.FrmVenda = "Crédito" Then
                    txtAssinada.Enabled = False
                Else
                    txtAssinada.Enabled = True
                End If
            End If


            ' gFlagRespondeEventos is False only while LimpaTxtTela runs. It ends True whether or
            ' not clearing happened.
            gFlagRespondeEventos = False
            If Not pedidoTopay Then LimpaTxtTela()
            gFlagRespondeEventos = True

            'MONTA A LABEL DA GAVETA NA LINHA DO RODAPE
            Dim linha_Rodape As String = "   F2 - Gaveta   |   F3 - Desconto   |   "

            ' The CPF/CNPJ menu is always locked for Entrega. Outside ECF, PDV and SAT it is
            ' locked when NFD demands consumer data. In fiscal modes it is locked when ECF demands
            ' consumer data, or for Balcão sales outside the special regime in ECF mode. When
            ' unlocked it binds F1, which the footer does not list.
            If ComCLS.FrmVenda = "Entrega" Then
                FuncoesDados.BloqueiaMenu(Me.btnMenuCPF_CNPJ)
            ElseIf (ComCLS.UsandoECF = False) And (Config.MODO_SISTEMA <> ModoSistema.Caixa_Ponto_De_Venda) And
                   (Config.MODO_SISTEMA <> ModoSistema.SAT) Then
                If Config.Config_Pedir_Dados_Consumidor_NFD Then
                    FuncoesDados.BloqueiaMenu(Me.btnMenuCPF_CNPJ)
                Else
                    FuncoesDados.DesbloqueiaMenu(Me.btnMenuCPF_CNPJ, Shortcut.F1)
                End If
            Else
                If Config.Config_Pedir_Dados_Consumidor_ECF Then
                    FuncoesDados.BloqueiaMenu(Me.btnMenuCPF_CNPJ)
                ElseIf InStr(ComCLS.FrmVenda, "Balcão") <> 0 And Not (Config.Config_Vendas_Regime_Especial) And
                     (Config.MODO_SISTEMA <> ModoSistema.Caixa_Ponto_De_Venda) And
                     (Config.MODO_SISTEMA <> ModoSistema.SAT) Then
                    FuncoesDados.BloqueiaMenu(Me.btnMenuCPF_CNPJ)
                Else
                    FuncoesDados.DesbloqueiaMenu(Me.btnMenuCPF_CNPJ, Shortcut.F1)
                End If
            End If

            'SE Não FOR CAIXA E NÃO ESTIVER CADASTRADO O RECEBIMENTO DE BNF, BLOQUEIA O RECEBIMENTO DE BNF PRO MS INFORMADO

            FuncoesDados.BloqueiaMenu(Me.btnMenuBNF)
            ' All BNF menus start locked. The block below unlocks them only in PDV or SAT mode,
            ' for a sale type whose BNF licence is held.
            FuncoesDados.BloqueiaMenu(Me.btnReceberBNF)
            FuncoesDados.BloqueiaMenu(Me.btnBNF_Divide)
            FuncoesDados.BloqueiaMenu(Me.btnBNF_TEF)

            ' The sale type is matched as an uppercase substring. For example, "Mesa 12" contains
            ' "MESA", so it needs Licenca_MesaBNF.
            If (Config.MODO_SISTEMA = ModoSistema.Caixa_Ponto_De_Venda Or
                Config.MODO_SISTEMA = ModoSistema.SAT) AndAlso
                ((InStr(ComCLS.FrmVenda.ToUpper(), "BALCÃO") > 0 And Licenca_BalcaoBNF) Or
                (InStr(ComCLS.FrmVenda.ToUpper(), "MESA") > 0 And Licenca_MesaBNF) Or
                (InStr(ComCLS.FrmVenda.ToUpper(), "CARTÃO") > 0 And Licenca_CartaoBNF)) Then
                FuncoesDados.DesbloqueiaMenu(Me.btnMenuBNF, Shortcut.None)
                FuncoesDados.DesbloqueiaMenu(Me.btnReceberBNF, New BarShortcut(Keys.Control Or Keys.F2))
                ' BNF split (Ctrl+F7) also needs the split-coupon setting and a non-Balcão sale.
                ' BNF by TEF (Ctrl+F11) needs the TEF licence.
                If Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito = True And InStr(ComCLS.FrmVenda, "Balcão") = 0 Then
                    FuncoesDados.DesbloqueiaMenu(Me.btnBNF_Divide, New BarShortcut(Keys.Control Or Keys.F7))
                End If
                If Licenca_TEF = True Then
                    FuncoesDados.DesbloqueiaMenu(Me.btnBNF_TEF, New BarShortcut(Keys.Control Or Keys.F11))
                End If
            End If

            'SE FOR CAIXA SEMPRE BLOQUEIA MENUS QUE N SE APLICA
            If ComCLS.UsandoECF Then
                ' Opening the drawer without printing (F5) is offered only without ECF, and only
                ' when the receive-without-conference-print setting is on. Only then is F5 added
                ' to the footer.
                FuncoesDados.BloqueiaMenu(Me.btnMenuGaveta_SemImprimir)
            ElseIf Config.Config_Conta_Receber_Sem_Impressao_DeConferencia = False Then
                FuncoesDados.BloqueiaMenu(Me.btnMenuGaveta_SemImprimir)
            Else
                FuncoesDados.DesbloqueiaMenu(Me.btnMenuGaveta_SemImprimir, Shortcut.F5)
                linha_Rodape = linha_Rodape & "F5 - Gaveta s/ Imprimir   |   "
            End If

            'SE FOR PEDIDO DE VENDA, COMPROMISSO..,USA MENOS OPÇÕES
            If ComCLS.FrmVenda = "PedidoVenda" Or ComCLS.FrmVenda = "NFe" Then
                ' Order and NFe sales lose the fidelity, split, valet, conference and cancel-split
                ' menus.
                FuncoesDados.BloqueiaMenu(btnMenuFidelidadeWeb)
                FuncoesDados.BloqueiaMenu(btnMenuDivideCupom)
                FuncoesDados.BloqueiaMenu(btnMenuValetes)
                FuncoesDados.BloqueiaMenu(btnMenuConferencia)
                FuncoesDados.BloqueiaMenu(btnMenuCancelaDivideCupom)
                FuncoesDados.BloqueiaMenu(btnMenuFidelidade)
            Else
                ' The menu is locked outright only when FidelidadeWeb is neither configured nor
                ' licensed and local fidelity is not both licensed and enabled. Every other path
                ' applies the same sale-type test: locked for Entrega, Crédito, or Cartão with
                ' gate registration, otherwise F6 is unlocked and listed.
                If Not Config.Config_Fidelidade_FidelidadeWeb And Not Config.Licenca_FidelidadeWeb Then
                    If Not Licenca_Fidelidade Or Not Config.Config_Controle_Fidelidade Then
                        FuncoesDados.BloqueiaMenu(btnMenuFidelidadeWeb)
                    Else
                        If ComCLS.FrmVenda = "Entrega" Or ComCLS.FrmVenda = "Crédito" Or (ComCLS.FrmVenda = "Cartão" And
                            Config.Config_Cartao_Cadastro_Portaria) Then
                            FuncoesDados.BloqueiaMenu(btnMenuFidelidadeWeb)
                        Else
                            FuncoesDados.DesbloqueiaMenu(btnMenuFidelidadeWeb, Shortcut.F6)
                            linha_Rodape = linha_Rodape & "F6 - Fidelidade Web   |   "
                        End If
                    End If
                Else
                    If Licenca_Fidelidade And Config.Config_Controle_Fidelidade Then
                        If ComCLS.FrmVenda = "Entrega" Or ComCLS.FrmVenda = "Crédito" Or (ComCLS.FrmVenda = "Cartão" And
                            Config.Config_Cartao_Cadastro_Portaria) Then
                            FuncoesDados.BloqueiaMenu(btnMenuFidelidadeWeb)
                        Else
                            FuncoesDados.DesbloqueiaMenu(btnMenuFidelidadeWeb, Shortcut.F6)
                            linha_Rodape = linha_Rodape & "F6 - Fidelidade Web   |   "
                        End If
                    Else
                        If ComCLS.FrmVenda = "Entrega" Or ComCLS.FrmVenda = "Crédito" Or (ComCLS.FrmVenda = "Cartão" And
                            Config.Config_Cartao_Cadastro_Portaria) Then
                            FuncoesDados.BloqueiaMenu(btnMenuFidelidadeWeb)
                        Else
                            FuncoesDados.DesbloqueiaMenu(btnMenuFidelidadeWeb, Shortcut.F6)
                            linha_Rodape = linha_Rodape & "F6 - Fidelidade Web   |   "
                        End If
                    End If

                End If

                ' Splitting into several fiscal documents (F7) needs the split setting and a
                ' non-Balcão sale. The caption says cupom with ECF and nota otherwise.
                If Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito = False Or (InStr(ComCLS.FrmVenda,
                    "Balcão") > 0) Then
                    FuncoesDados.BloqueiaMenu(btnMenuDivideCupom)
                Else
                    FuncoesDados.DesbloqueiaMenu(btnMenuDivideCupom, Shortcut.F7)
                    If ComCLS.UsandoECF Then btnMenuDivideCupom.Caption = "Divide Cupom Fiscal" Else btnMenuDivideCupom.Caption = "Divide Nota Fiscal"
                End If

                ' Valets (F9) are unavailable on touch screens and for Balcão sales.
                If ComCLS.UsandoTouch = True Then
                    FuncoesDados.BloqueiaMenu(btnMenuValetes)
                Else
                    If (InStr(ComCLS.FrmVenda, "Balcão") <> 0) Then
                        FuncoesDados.BloqueiaMenu(btnMenuValetes)
                    Else
                        FuncoesDados.DesbloqueiaMenu(btnMenuValetes, Shortcut.F9)
                        linha_Rodape = linha_Rodape & "F9 - Valetes   |   "
                    End If
                End If

                ' The F11 footer label depends only on the TEF licence and a non-Entrega sale. The
                ' TEF menu itself is unlocked by the separate tests further down.
                If Licenca_TEF And Not (ComCLS.FrmVenda = "Entrega") Then linha_Rodape = linha_Rodape & "F11 - TEF   |   "

                ' Conference (F12) applies only when the sale type is exactly "Cartão".
                If Not ComCLS.FrmVenda = "Cartão" Then
                    FuncoesDados.BloqueiaMenu(btnMenuConferencia)
                Else
                    FuncoesDados.DesbloqueiaMenu(btnMenuConferencia, Shortcut.F12)
                    linha_Rodape = linha_Rodape & "F12 - Conferência   |   "
                End If

                If Not Config.Config_Controle_Fidelidade Or Not Licenca_Fidelidade Then
                    FuncoesDados.BloqueiaMenu(Me.btnMenuFidelidade)
                Else
                    If ComCLS.FrmVenda = "Entrega" Or ComCLS.FrmVenda = "Crédito" Or (ComCLS.FrmVenda = "Cartão" And
                        Config.Config_Cartao_Cadastro_Portaria) Then
                        FuncoesDados.BloqueiaMenu(Me.btnMenuFidelidade)
                    Else
                        FuncoesDados.DesbloqueiaMenu(Me.btnMenuFidelidade, Shortcut.None)
                    End If
                End If

                ' Cancelling a split (Ctrl+D) is offered only when FrmVenda begins with "Mesa" or
                ' "Cartão". InStr returns 1 only for a match at the first character.
                If Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito = False Or (InStr(ComCLS.FrmVenda,
                    "Balcão") > 0) Then
                    FuncoesDados.BloqueiaMenu(Me.btnMenuCancelaDivideCupom)
                Else
                    If InStr(ComCLS.FrmVenda, "Mesa") = 1 Or (InStr(ComCLS.FrmVenda, "Cartão") = 1) Then
                        FuncoesDados.DesbloqueiaMenu(Me.btnMenuCancelaDivideCupom, Shortcut.CtrlD)
                        If ComCLS.UsandoECF Then btnMenuCancelaDivideCupom.Caption = "Cancela Divisão do Cupom Fiscal" Else btnMenuCancelaDivideCupom.Caption = "Cancela Divisão da Nota Fiscal"
                    Else
                        FuncoesDados.BloqueiaMenu(btnMenuCancelaDivideCupom)
                    End If
                End If
            End If

            ' With ECF and no pending order, the note-number menu stays locked and TEF menus
            ' follow the licence. F8 HiperCard is skipped when a dedicated TEF device is
            ' configured. With getPed() True, control goes to the non-ECF branch.
            If ComCLS.UsandoECF And getPed() = False Then
                FuncoesDados.BloqueiaMenu(Me.btnMenuNumNotaFiscal)
                If Licenca_TEF Then
                    FuncoesDados.DesbloqueiaMenu(Me.btnMenuTEF, Shortcut.None)
                    FuncoesDados.DesbloqueiaMenu(Me.btnMenuTEFPadrao, Shortcut.F11)

                    If Config.Config_Perifericos_TEF_Dedicado Then
                        FuncoesDados.BloqueiaMenu(Me.btnMenuTEFHipercard)
                    Else
                        FuncoesDados.DesbloqueiaMenu(Me.btnMenuTEFHipercard, Shortcut.F8)
                    End If
                Else
                    FuncoesDados.BloqueiaMenu(Me.btnMenuTEF)
                    FuncoesDados.BloqueiaMenu(Me.btnMenuTEFPadrao)
                    FuncoesDados.BloqueiaMenu(Me.btnMenuTEFHipercard)
                End If
            Else
                ' Outside the ECF path, TEF is unlocked only in PDV or SAT mode with a licence and
                ' a non-Entrega sale. The note-number menu (F10) is unlocked only outside PDV and
                ' SAT.
                If (Config.MODO_SISTEMA = ModoSistema.Caixa_Ponto_De_Venda Or
                    Config.MODO_SISTEMA = ModoSistema.SAT) And
                     Licenca_TEF And ComCLS.FrmVenda.ToUpper <> "ENTREGA" Then
                    FuncoesDados.DesbloqueiaMenu(Me.btnMenuTEF, Shortcut.None)
                    FuncoesDados.DesbloqueiaMenu(Me.btnMenuTEFPadrao, Shortcut.F11)

                    If Config.Config_Perifericos_TEF_Dedicado Then
                        FuncoesDados.BloqueiaMenu(Me.btnMenuTEFHipercard)
                    Else
                        FuncoesDados.DesbloqueiaMenu(Me.btnMenuTEFHipercard, Shortcut.F8)
                    End If
                Else
                    FuncoesDados.BloqueiaMenu(Me.btnMenuTEF)
                    FuncoesDados.BloqueiaMenu(Me.btnMenuTEFPadrao)
                    FuncoesDados.BloqueiaMenu(Me.btnMenuTEFHipercard)
                End If

                If Config.MODO_SISTEMA = ModoSistema.Caixa_Ponto_De_Venda Or
                    Config.MODO_SISTEMA = ModoSistema.SAT Then
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNumNotaFiscal)
                Else
                    FuncoesDados.DesbloqueiaMenu(Me.btnMenuNumNotaFiscal, Shortcut.F10)
                End If
            End If

            ' The fixed calculator, load-total and divide keys always close the footer, after
            ' every shortcut label added above.
            linha_Rodape = linha_Rodape & "+ Calculadora   |   * Carrega Total   |   / Divide   "
            lblBarraRodape.Text = linha_Rodape

            ' The deposit field is cleared and hidden for every delivery. It reappears read-only
            ' only when scheduled delivery is enabled and licensed and a non-blank deposit was
            ' recorded.
            If ComCLS.FrmVenda = "Entrega" Then
                lblSinal.Visible = False
                txtSinal.Visible = False
                txtSinal.Enabled = False
                txtSinal.Text = ""
                If Config.Config_Entrega_Habilitar_Entrega_Programada = True And Licenca_Entrega_Programada Then
                    If Trim(objEP.SinalRecebido) <> "" Then
                        lblSinal.Visible = True
                        txtSinal.Visible = True
                        txtSinal.Enabled = False
                        txtSinal.Text = FuncoesDados.FormataPreco(objEP.SinalRecebido)
                    End If
                End If
                ' Each delivery amount above zero fills its field and moves ObjFoco. The last
                ' non-zero field in this order wins. For example, cash 50 and card 30 leave the
                ' focus on CARTAO.
                If C_decCampo(ComCLS.EntregaDINHEIRO) > 0 Then txtDinheiro.Text = FuncoesDados.FormataPreco(ComCLS.EntregaDINHEIRO) : ObjFoco = "DINHEIRO"
                If C_decCampo(ComCLS.EntregaCHEQUE) > 0 Then txtCheque.Text = FuncoesDados.FormataPreco(ComCLS.EntregaCHEQUE) : ObjFoco = "CHEQUE"
                If C_decCampo(ComCLS.EntregaCARTAO) > 0 Then txtCartao.Text = FuncoesDados.FormataPreco(ComCLS.EntregaCARTAO) : ObjFoco = "CARTAO"
                If C_decCampo(ComCLS.EntregaTICKET) > 0 Then txtTicket.Text = FuncoesDados.FormataPreco(ComCLS.EntregaTICKET) : ObjFoco = "TICKET"
                If C_decCampo(ComCLS.EntregaCONTRAVALE) > 0 Then txtContraVale.Text = FuncoesDados.FormataPreco(ComCLS.EntregaCONTRAVALE) : ObjFoco = "CONTRA VALE"
                If C_decCampo(ComCLS.EntregaCORTESIA) > 0 Then txtCortesia.Text = FuncoesDados.FormataPreco(ComCLS.EntregaCORTESIA) : ObjFoco = "CORTESIA"
                If C_decCampo(ComCLS.EntregaASSINADA) > 0 Then txtAssinada.Text = FuncoesDados.FormataPreco(ComCLS.EntregaASSINADA) : ObjFoco = "ASSINADA"
            Else
                If Not pedidoTopay Then ObjFoco = "DINHEIRO"
            End If
            ' Split-bill restore runs only for a new payment on a numbered table that is not an
            ' order or NFe.
            If Not pedidoTopay AndAlso Not arzNumero = "" And (Not ComCLS.FrmVenda = "PedidoVenda") And (Not ComCLS.FrmVenda = "NFe") Then
                Dim Rst_Divide_Conta As New DataSet
                ' Rows are open parts plus closed parts that carry a TEF NSU. Encerrado sorts open
                ' parts first, so row 0 is the next unpaid part whenever one exists.
                Rst_Divide_Conta = ComCLS.RetornaDataSet(db, "SELECT *, ISNULL([NsuTef],0) AS NsuTefComanda FROM [Divide Cupom] WHERE Mesa = " & Util.Texto.banco(Me.arzNumero, 0, False) & " AND (Encerrado = 0 OR (Encerrado = 1 AND  ISNULL(NsuTef,0) > 0)) ORDER BY Encerrado, [Contador], [Cartão] DESC", False, True)
                If (Rst_Divide_Conta.Tables(0).Rows.Count > 0) Then

                    ' Any payment type other than DINHEIRO or CHEQUE is placed in the card field.
                    Select Case Rst_Divide_Conta.Tables(0).Rows(0)("Tipo Pagamento").ToString
                        Case "DINHEIRO"
                            txtDinheiro.Text = FuncoesDados.FormataPreco(CStr(Rst_Divide_Conta.Tables(0).Rows(0)("Valor")))
                            ObjFoco = "DINHEIRO"
                        Case "CHEQUE"
                            txtCheque.Text = FuncoesDados.FormataPreco(CStr(Rst_Divide_Conta.Tables(0).Rows(0)("Valor")))
                            ObjFoco = "CHEQUE"
                        Case Else
                            txtCartao.Text = FuncoesDados.FormataPreco(CStr(Rst_Divide_Conta.Tables(0).Rows(0)("Valor")))
                            ObjFoco = "CARTAO"
                    End Select
                    Dim decDesconto As Decimal = FuncoesDados.C_decCampo(Rst_Divide_Conta.Tables(0).Rows(0)("Desconto").ToString)
                    Dim sqlDesconto As String = ""
                    ' Every other part of the same table counts as discount, so the screen charges
                    ' only row 0. For example, a bill of 110 split 40 and 70, with row 0 at 40 and
                    ' no own discount, gives discount 70 and total 110 − 70 = 40.
                    sqlDesconto = " SELECT ISNULL(SUM(Valor),0) 'Desconto' FROM [Divide Cupom] WHERE Contador NOT IN (" & Rst_Divide_Conta.Tables(
                        0).Rows(0)("Contador") & ") AND Mesa = " & Util.Texto.banco(Me.arzNumero, 0, False) & ""
                    If Not ComCLS.ProcuraCampoBD("Desconto", "", db, sqlDesconto, False) Then
                        MsgBox("Erro ao calcular desconto !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)
                        Exit Function
                    Else
                        txtDesconto.Text = FuncoesDados.FormataPreco(C_decCampo(ComCLS.Retorno1) + decDesconto)
                    End If
                    ' The total is subtotal plus service minus the discount just set. FrmTroco
                    ' then runs on that total.
                    txtTotal.Text = FuncoesDados.FormataPreco((C_decCampo(txtSubtotal.Text) + C_decCampo(txtServico.Text)) -
                                                               C_decCampo(txtDesconto.Text))
                    FrmTroco()
                    Rst_Divide_Conta.Dispose()
                    ' This reload reads every part of the table, closed or not, to rebuild the
                    ' card list and the totals.
                    Rst_Divide_Conta = ComCLS.RetornaDataSet(db, "SELECT *, ISNULL([NsuTef],0) AS NsuTefComanda FROM [Divide Cupom] WHERE Mesa = " & Util.Texto.banco(Me.arzNumero, 0, False) & " ORDER BY [Contador]", False, True)

                    Dim decTotalizador As Decimal = 0
                    ' Each part becomes a CartaoCredito added to CartoesCredito, which this loop
                    ' does not clear first. Parts with an NSU above zero count as already received
                    ' by TEF.
                    For indice As Integer = 0 To Rst_Divide_Conta.Tables(0).Rows.Count - 1
                        Dim CartaoCredito1 As New CartaoCredito
                        CartaoCredito1.CartaoCod = Rst_Divide_Conta.Tables(0).Rows(indice)("Código Pagamento")
                        CartaoCredito1.CartaoNome = Rst_Divide_Conta.Tables(0).Rows(indice)("Tipo Pagamento")
                        CartaoCredito1.CartaoValor = Rst_Divide_Conta.Tables(0).Rows(indice)("Valor")
                        CartaoCredito1.Credito = Rst_Divide_Conta.Tables(0).Rows(indice)("Tipo Cartão")
                        CartaoCredito1.RecebimentoComanda = IIf(C_numCampo(Rst_Divide_Conta.Tables(0).Rows(indice)("NsuTefComanda"), False) > 0, True, False)
                        valorRecebidoComanda += C_decCampo(IIf(C_numCampo(Rst_Divide_Conta.Tables(0).Rows(indice)("NsuTefComanda"), False) > 0, Rst_Divide_Conta.Tables(0).Rows(indice)("Valor"), 0))
                        decTotalizador += C_decCampo(Rst_Divide_Conta.Tables(0).Rows(indice)("Valor").ToString)
                        CartoesCredito.Add(CartaoCredito1)

                        ' If a detail line cannot be added, the cash field is cleared and loading
                        ' stops with a False result.
                        If Not AddListaDetalhesTouch(ListaDetalhesTouch, "Cartão", CartaoCredito1.CartaoValor,
                                                     CartaoCredito1.CartaoNome, "", "", C_numCampo(Rst_Divide_Conta.Tables(0).Rows(indice)("NsuTefComanda"), False) > 0, False) Then
                            Me.txtDinheiro.Text = ""
                            Exit Function
                        End If
                    Next

                    ' This case applies when some parts were paid by TEF and the parts do not add
                    ' up to subtotal + service − own discount. The paid amount is then treated as
                    ' discount. For example, subtotal 100, service 10, own discount 5 and TEF-paid
                    ' 30 give discount 35, total 75, and card = TotalConta − 30.
                    If valorRecebidoComanda > 0 And FuncoesDados.FormataPreco(CStr(FuncoesDados.C_decCampo(Me.txtSubtotal.Text) + FuncoesDados.C_decCampo(Me.txtServico.Text) - decDesconto)) <> decTotalizador Then
                        Me.txtDesconto.Text = FuncoesDados.FormataPreco(CStr(valorRecebidoComanda + decDesconto))
                        Me.txtTotal.Text = FuncoesDados.FormataPreco((FuncoesDados.C_decCampo(Me.txtSubtotal.Text) + FuncoesDados.C_decCampo(Me.txtServico.Text)) - FuncoesDados.C_decCampo(txtDesconto.Text))
                        Me.txtCartao.Text = FuncoesDados.FormataPreco(FuncoesDados.C_decCampo(Rst_Divide_Conta.Tables(0).Rows(0)("TotalConta")) - valorRecebidoComanda)
                        FrmTroco()
                        ObjFoco = "CARTAO"
                    End If

                    ' The chosen-cards list view is filled from CartoesCredito. If that fails,
                    ' loading ends with False.
                    If Not AddCartoesTicketsEscolhidos(ListViewCartaoTicket, "Cartão", False) Then
                        Return False
                    End If

                    ' DescontoConferido is True when the parts add up exactly to subtotal +
                    ' service − row 0's discount. Both sides are compared after FormataPreco.
                    Dim DescontoConferido As Boolean = decTotalizador = FuncoesDados.FormataPreco(FuncoesDados.C_decCampo(Me.txtSubtotal.Text) + FuncoesDados.C_decCampo(Me.txtServico.Text) - decDesconto)


                    ' A matching split counts as a card payment already chosen, with one F2 step
                    ' taken and several fiscal documents. In PDV or SAT, a TEF-paid comanda also
                    ' counts as a loaded value.
                    EscolheuCartao = DescontoConferido
                    QuantosF2 = IIf(DescontoConferido, 1, 0)
                    Varios_ECF = DescontoConferido
                    RecebimentoComanda = valorRecebidoComanda > 0
                    CarregouValor = ((DescontoConferido) Or (RecebimentoComanda And ((Config.MODO_SISTEMA = ModoSistema.Caixa_Ponto_De_Venda) Or (Config.MODO_SISTEMA = ModoSistema.SAT))))
                End If
            End If

            ' The fidelity helper gets the same ComCLS instance, so both share the sale context.
            ComFDLE.ComCLS = ComCLS
            carregouForm = True
            FrmLoad = True
            If Em_Teste Then
                Timer1.Enabled = True
            End If

            ' A CPF/CNPJ menu hidden at this point has its name appended to
            ' NomeMenusNaoDesbloqueaveis.
            If btnMenuCPF_CNPJ.Visibility = BarItemVisibility.Never Then
                NomeMenusNaoDesbloqueaveis = NomeMenusNaoDesbloqueaveis & "btnMenuCPF_CNPJ"
            End If

            ' For NFe the result is False while the coupon number is generated, so a failed
            ' stored-procedure call returns False. Only after the number is in Config.CupomPgto
            ' and the NFe settings and values are loaded does the result go back to True.
            If ComCLS.FrmVenda = "NFe" Then
                FrmLoad = False
                If ComCLS.ProcuraCampos1("Nº Cupom Atual", db, "Execute Numero_Cupom_Gera_Sequencial", False) = False Then
                    MsgBox("Ocorreu um erro ao gerar nº de cupom !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)
                    Exit Function
                End If

                Config.CupomPgto = ComCLS.Retorno1
                parametrizacoesNFe()
                preencheValoresNFe()
                FrmLoad = True
            End If

            ' PDV and SAT never show the fiscal menu. The Nothing check covers forms where it does
            ' not exist.
            If ((Config.MODO_SISTEMA = ModoSistema.Caixa_Ponto_De_Venda Or
                    Config.MODO_SISTEMA = ModoSistema.SAT) And
                btnMenuFiscal IsNot Nothing) Then
                btnMenuFiscal.Visibility = BarItemVisibility.Never
            End If

            ' The DLL-based TEF session counts as not started for every newly loaded sale.
            tefPorDllIniciado = False


            RenderTela()

            MotivoDescontoPedidoVenda = ""


        Catch ex As Exception
            ' The error is shown to the user and written to the error log. The caller sees only
            ' the Boolean result.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function



End Class
