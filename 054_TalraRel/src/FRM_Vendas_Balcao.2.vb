' Prepares the counter-sale screen when it opens. FrmLoad runs the steps in order: it loads the
' configuration, prepares the optional tower display and calls CarregaInicio to set up menus and
' the title. It then resets the screen and clears leftover entries for this terminal's negative
' table key before showing the window. CarregaInicio decides, menu item by menu item, whether each
' entry and its shortcut key are enabled, based on fiscal printer use, system mode, licences,
' contingency mode, per-screen cashier blocks and the user's sectors. Any failing step makes
' FrmLoad return False, and carregouForm is set only after every step has passed.
Imports System.Drawing.Printing

Imports System.ServiceModel
Imports System.Threading
Imports System.Timers
Imports System.Media

Imports MisterNFeSAT.Models
Imports MisterNFeSAT.Models.FsgModal
Imports CupomNaoFiscal.EscPosEpsonCommands
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Pedido
Imports ClassesMisterChefNet.Integracao.SocioTorcedor
Imports ClassesMisterChefNet.Pessoas
Imports ClassesMisterChefNet.claTEF
Imports ClassesMisterChefNet.ClassesEmissor
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.claSetores
Imports ClassesMisterChefNet.claTermosPAF
Imports ClassesMisterChefNet.ClientesResgate
Imports ClassesMisterChefNet.Clientes
Imports ClassesMisterChefNet.Pdv
Imports ClassesMisterChefNet.claPlanoContas
Imports ClassesMisterChefNet.ClassesMomentoPagamento
Imports ClassesMisterChefNet.ClassesParametroSAT
Imports ClassesMisterChefNet.ClassesTermosPAF
Imports MisterChefNet.Fidelidade
Imports GalreVias._46Paf
Imports ComandoMaquinaViewModule

Imports AlertaMesaViewModule
Imports AlertaManutencaoViewModule
Imports TalraRel.FuncoesDados
Imports DevExpress.Utils.Menu
Imports VintasoftWrapper
Imports CupomNaoFiscal
Imports DevExpress.XtraPrinting
Imports ClassesMisterChefNet.Integracao
Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Declaracoes "
    ''' <summary>
    ''' Reset to False on every load.
    ''' </summary>
    Private TefAtivado As Boolean
    ''' <summary>
    ''' Table key for this terminal's counter sale: the terminal number negated and stored as text,
    ''' so terminal "35" gives "-35".
    ''' </summary>
    Private arzMesa As String
#End Region

#Region "Load Form"
    ''' <summary>
    ''' Returns True only when every step succeeds. A configuration or recovery failure returns
    ''' False, and an exception shows its message and returns the default False. With ModoBackGround
    ''' set, the form is not shown or focused, but every other step, including maximizing, still
    ''' runs.
    ''' </summary>
    Public Function FrmLoad(Optional ModoBackGround As Boolean = False) As Boolean
        Try
            PintaTela()


            Me.Focus()
            TefAtivado = False
            ' Timer1 is switched on before the remaining steps run.
            Timer1.Enabled = True
            ' Context strings set here, before the other calls run.
            FormularioProgramaErro = "Vendas Balcao"
            ExeProgramaErro = "TalraRel"
            lblOperador.Text = Config.ConfigUsuarioNome

            ' Nothing else can run without configuration, so loading stops here and the caller
            ' gets False.
            If Not ComCLS.ConfiguracaoMrCHEF() Then
                MsgBox("Erro ao carregar as configurações !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            End If

            ' Display errors are ignored on purpose, so a missing or faulty tower display never
            ' stops the sale screen from opening.
            Try
                If Config.Config_Perifericos_Display_Torre <> "" Then
                    PreparaDisplay2()
                End If
            Catch ex As Exception
            End Try
            ' Menus and the window title are set up before the screen is cleared and the pending
            ' sale is checked.
            CarregaInicio()

            lblHora.Text = Format(Now, "dd/MM/yy HH:mm")
            ZeraTela()
            ' Subtracting from zero negates the number, and assigning the Double to a String
            ' stores it as text, e.g. "12" becomes "-12".
            arzMesa = 0 - CDbl2(Config.TerminalNumero)
            ' Called with 0 and this terminal's number; a False result aborts the load.
            If Not ProdutoCanceloF8(0, Config.TerminalNumero, ComCLS) Then Return False

            ' Called with the current sale GUID before the pending sale is corrected.
            FidelidadeWebResgateDelete(GuidVendaGravar)

            ' Uses the negative key built above, together with user, store, cash date and
            ' register, to correct any sale left open on this terminal; a False result aborts the
            ' load.
            If Not ComCLS.CorrigeVendaLoad(Config.ConexaoMDB, arzMesa, Config.ConexaoDadosLocal, Config.ConfigUsuarioNome, ConfigLoja, Config.ConfigDataCaixa,
                                           Config.CaixaNumero, ComCLS.FrmVenda) Then Return False
            ' The paper alignment reminder appears only when no fiscal printer, no NF-e emission,
            ' and neither mode 5 (NFC-e) nor mode 11 (S@T) is in use.
            If Not ComCLS.UsandoECF And Not ComCLS.nfe_Emite And Not Config.MODO_SISTEMA = 5 And Not Config.MODO_SISTEMA = 11 Then
                MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", MsgBoxStyle.Information, Config.paf_nome)
            End If
            LimpaeFoco(txtInputDado, True)

            If Not ModoBackGround Then
                Me.Show()
                Me.Focus()
            End If

            ' Runs whether or not the form was shown above.
            MaximizarJanela()

            frmAlerta()

            ' An empty context menu replaces the default one, so right-clicking the input box
            ' offers no entries.
            txtInputDado.ContextMenu = New ContextMenu

            If Config.MODO_SISTEMA = 5 Or Config.MODO_SISTEMA = 11 Then
                btnMenuFiscalRelatorioComissoesECF.Caption = "Relatório de Comissões na Impressora"
            End If

            ' Loyalty menus need both the configuration flag and the licence; the print-balance
            ' entry gets Shift+F2 only when balance printing is also configured.
            If Config.Config_Fidelidade_FidelidadeWeb And Config.Licenca_FidelidadeWeb Then
                If Config.Config_Fidelidade_ImprimirSaldo Then
                    DesbloqueiaMenu(btnMenuImprimirSaldoFidelidade, Shortcut.ShiftF2)
                End If
                DesbloqueiaMenu(btnMenuVisualizaEnvioPontoPendente)
                DesbloqueiaMenu(btnMenuFidelidadeWeb, Shortcut.ShiftF1)
            Else
                BloqueiaMenu(btnMenuImprimirSaldoFidelidade)
                BloqueiaMenu(btnMenuVisualizaEnvioPontoPendente)
                BloqueiaMenu(btnMenuFidelidadeWeb)
            End If


            ' The compare is case-insensitive because the name is upper-cased first; any TEF name
            ' other than "OUTROS" gets the cancellation caption.
            If Config.ConfiguracaoTefDll.NomeTef.ToUpper <> "OUTROS" Then
                btnMenuTEFADMGP.Caption = "Cancelamento TEF"
            Else
                btnMenuTEFADMGP.Caption = "TEF ADM"
            End If

            ' Switches the input box so the next entry asks for the attendant, using status code
            ' 4.
            If Config.Config_Balcao_PedirAtendenteAgente Then
                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Atendente / Agente", 4)
            End If
            ' Set only after every previous step has succeeded.
            carregouForm = True

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The title number is the terminal number minus 31, so terminal "32" shows "Cx: 1". The
    ''' Terminal Server licence changes the wording to "Terminal". Any exception shows its message
    ''' and leaves the menus as set up to that point.
    ''' </summary>
    Private Sub CarregaInicio()
        Try
            If ComCLS.UsandoECF Then
                DesbloqueiaMenu(btnMenuFLeituraX, Shortcut.CtrlX)
                DesbloqueiaMenu(btnMenuFReducaoZ, Shortcut.CtrlZ)
                DesbloqueiaMenu(btnMenuFRelatorio)
                ' The BNF menu state set here can be overridden by the mode checks further down.
                If Not Licenca_BalcaoBNF Then
                    BloqueiaMenu(btnMenuConfiguracaoBNF)
                Else
                    DesbloqueiaMenu(btnMenuConfiguracaoBNF)
                End If

                ' Special regime always blocks consumer identification; otherwise it is blocked
                ' only when consumer data is already requested on the fiscal printer.
                If Config.Config_Vendas_Regime_Especial Then
                    BloqueiaMenu(btnMenuConsumidorIdentifica)
                Else
                    If Config.Config_Pedir_Dados_Consumidor_ECF Then
                        BloqueiaMenu(btnMenuConsumidorIdentifica)
                    Else
                        DesbloqueiaMenu(btnMenuConsumidorIdentifica, Shortcut.F1)
                    End If
                End If

                If Not Licenca_TEF Then
                    BloqueiaMenu(btnMenuTEFADMGP)
                Else
                    DesbloqueiaMenu(btnMenuTEFADMGP)
                End If

                ' In ECF mode the program switch uses Ctrl+N; the non-ECF branch uses Ctrl+E.
                If Not Licenca_BalcaoNFD Then
                    BloqueiaMenu(btnMenuSelecionaPrograma)
                Else
                    DesbloqueiaMenu(btnMenuSelecionaPrograma, Shortcut.CtrlN)
                End If
                If CDbl2(Licenca_TerminalServer) <> 0 Then
                    Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - ECF - Terminal: " & CDbl(Config.TerminalNumero) - 31
                Else
                    Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - ECF - Cx: " & CDbl(Config.TerminalNumero) - 31
                End If
            Else
                BloqueiaMenu(btnMenuFLeituraX)
                BloqueiaMenu(btnMenuFReducaoZ)
                BloqueiaMenu(btnMenuFRelatorio)
                ' Without a fiscal printer, TEF administration is available only when licensed and
                ' in mode 5 or 11.
                If Not Licenca_TEF Or (Config.MODO_SISTEMA <> 5 And Config.MODO_SISTEMA <> 11) Then
                    BloqueiaMenu(btnMenuTEFADMGP)
                Else
                    DesbloqueiaMenu(btnMenuTEFADMGP)
                End If

                If (Config.MODO_SISTEMA = 5 Or Config.MODO_SISTEMA = 11) And Not Config.Config_Pedir_Dados_Consumidor_ECF Then
                    DesbloqueiaMenu(btnMenuConsumidorIdentifica, Shortcut.F1)
                Else
                    BloqueiaMenu(btnMenuConsumidorIdentifica)
                End If

                If Licenca_BalcaoECF And Config.MODO_SISTEMA <> 5 And Config.MODO_SISTEMA <> 11 Then
                    DesbloqueiaMenu(btnMenuSelecionaPrograma, Shortcut.CtrlE)
                Else
                    BloqueiaMenu(btnMenuSelecionaPrograma)
                End If

                ' Chooses the document label for the title. Mode 5 wins over mode 11, mode 11 over
                ' NF-e emission, and "PED" is the fallback.
                Dim strNomeComanda As String = ""
                If Config.MODO_SISTEMA = 5 Then
                    strNomeComanda = "NFC-e"
                ElseIf Config.MODO_SISTEMA = 11 Then
                    strNomeComanda = "S@T"
                ElseIf ComCLS.nfe_Emite Then
                    strNomeComanda = "NFE"
                Else
                    strNomeComanda = "PED"
                End If
                If CDbl2(Licenca_TerminalServer) <> 0 Then
                    Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - Terminal de Lançamento - Terminal: " & CDbl(Config.TerminalNumero) - 31
                Else
                    Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - " & strNomeComanda & " - Cx: " & CDbl(Config.TerminalNumero) - 31
                End If
            End If

            ' Blocked first and then re-enabled, so voiding NFC-e numbers is available only in
            ' mode 5.
            BloqueiaMenu(btnMenuInutilizarNotasNFCe)
            If Config.MODO_SISTEMA = 5 Then
                DesbloqueiaMenu(btnMenuInutilizarNotasNFCe)
            End If

            ' Order matters: these lines block BNF outside modes 5 and 11 or without the licence,
            ' and the next block re-enables it for mode 3.
            If (Config.MODO_SISTEMA <> 5 And Config.MODO_SISTEMA <> 11) Or Not Licenca_BalcaoBNF Then
                BloqueiaMenu(mnuMenuConfiguracaoBNF)
                BloqueiaMenu(btnMenuConfiguracaoBNF)
            End If

            If Config.MODO_SISTEMA = 3 And Licenca_BalcaoBNF Then
                DesbloqueiaMenu(mnuMenuConfiguracaoBNF)
                DesbloqueiaMenu(btnMenuConfiguracaoBNF)
            End If

            If Config.Config_Conta_NaoPermitir_Fechamento_F5 Then
                BloqueiaMenu(btnMenuRecebimento)
            Else
                DesbloqueiaMenu(btnMenuRecebimento, Shortcut.F5)
            End If


            ' Each sales screen is enabled only when the cashier block for that screen name is off
            ' and the system is not in contingency.
            If FrmCaixaBloqueia("Cartão") Or ModoContingencia Then
                BloqueiaMenu(btnMenuTelaCartao)
                BloqueiaMenu(btnMenuTransferir_Para_Cartao)

            Else
                DesbloqueiaMenu(btnMenuTelaCartao, Shortcut.F12)
                DesbloqueiaMenu(btnMenuTransferir_Para_Cartao, Shortcut.F7)
            End If


            If FrmCaixaBloqueia("Mesa") Or ModoContingencia Then
                BloqueiaMenu(btnMenuTelaMesa)
                BloqueiaMenu(btnMenuTransferir_Para_Mesa)

            Else
                DesbloqueiaMenu(btnMenuTelaMesa, Shortcut.F11)
                DesbloqueiaMenu(btnMenuTransferir_Para_Mesa, Shortcut.F3)
            End If

            If FrmCaixaBloqueia("Entrega") Or ModoContingencia Then
                BloqueiaMenu(btnMenuTelaEntrega)
            Else
                DesbloqueiaMenu(btnMenuTelaEntrega, Shortcut.F10)
            End If

            If FrmCaixaBloqueia("Balcão Touch") Or ModoContingencia Then
                BloqueiaMenu(btnMenuTelaBalcaoTouch)
            Else
                DesbloqueiaMenu(btnMenuTelaBalcaoTouch, Shortcut.CtrlF10)
            End If

            If FrmCaixaBloqueia("Mesa Touch") Or ModoContingencia Then
                BloqueiaMenu(btnMenuTelaMesaTouch)
            Else
                DesbloqueiaMenu(btnMenuTelaMesaTouch, Shortcut.CtrlF11)
            End If

            If FrmCaixaBloqueia("Cartão Touch") Or ModoContingencia Then
                BloqueiaMenu(btnMenuTelaCartaoTouch)
            Else
                DesbloqueiaMenu(btnMenuTelaCartaoTouch, Shortcut.CtrlF12)
            End If

            ' These same entries are set again below for normal sales and blocked for manual
            ' entry, so the later block decides the final state.
            If Config.Config_Balcao_Bloquear_Pedido_Pendente Then
                BloqueiaMenu(btnMenuBalcao_Pendente)
                BloqueiaMenu(btnMenuLista_Balcao_Pendente)
            Else
                DesbloqueiaMenu(btnMenuBalcao_Pendente, Shortcut.F4)
                DesbloqueiaMenu(btnMenuLista_Balcao_Pendente, Shortcut.F6)
            End If


            Dim telaVenda As String

            ' Sector switching is enabled only if the user has at least one "BALCÃO" sector. If
            ' FrmVenda names neither counter nor contingency, this menu is left unchanged.
            If ComCLS.FrmVenda.Contains("Balcão") Then
                telaVenda = "BALCÃO"
                Dim list As List(Of SetorTO) = DalSetores.ListarSetores(telaVenda, Config.ConfigUsuarioCodigo)

                If list.Count > 0 Then
                    DesbloqueiaMenu(btnMenuTrocarSetor, Shortcut.CtrlShiftT)
                Else
                    BloqueiaMenu(btnMenuTrocarSetor)
                End If

            End If


            ' The contingency screen reuses the counter sector list.
            If ComCLS.FrmVenda.Contains("Contingência") Then
                telaVenda = "BALCÃO"
                Dim list As List(Of SetorTO) = DalSetores.ListarSetores(telaVenda, Config.ConfigUsuarioCodigo)

                If list.Count > 0 Then
                    DesbloqueiaMenu(btnMenuTrocarSetor, Shortcut.CtrlShiftT)
                Else
                    BloqueiaMenu(btnMenuTrocarSetor)
                End If

            End If

            'menu funcoes de lancamento manual   RFPAF
            If TipoVenda = "LancamentoManual" Then
                ' In manual entry mode the title gets a marker and the ECF label in every case,
                ' and menus that would leave this mode are blocked.
                Me.Text = "***Lançamento Manual*** - " & Config.paf_nome & " - " & Config.TextoVersao & " - ECF - Cx: " & CDbl(Config.TerminalNumero) - 31
                BloqueiaMenu(btnMenuLancarNotaManual)
                BloqueiaMenu(btnMenuBalcao_Pendente)
                BloqueiaMenu(btnMenuLista_Balcao_Pendente)
                BloqueiaMenu(btnMenuTrocarSetor)
            Else


                ' VB's Or evaluates every operand, so the PAF check runs twice and getPed always
                ' runs. Manual note entry is enabled only when the PAF state is neither
                ' NaoBloqueado nor LancaLeituras, getPed is False and the mode is not 5 or 11.
                If ComCLS.VerificaBloqueioPafRequisitoXXVIII = BloqueioPaf.NaoBloqueado Or ComCLS.VerificaBloqueioPafRequisitoXXVIII = BloqueioPaf.LancaLeituras Or getPed() Or (Config.MODO_SISTEMA = 5 Or Config.MODO_SISTEMA = 11) Then
                    BloqueiaMenu(btnMenuLancarNotaManual)
                Else
                    DesbloqueiaMenu(btnMenuLancarNotaManual)
                End If

                If Config.Config_Balcao_Bloquear_Pedido_Pendente Then
                    BloqueiaMenu(btnMenuBalcao_Pendente)
                    BloqueiaMenu(btnMenuLista_Balcao_Pendente)
                Else
                    DesbloqueiaMenu(btnMenuBalcao_Pendente, Shortcut.F4)
                    DesbloqueiaMenu(btnMenuLista_Balcao_Pendente, Shortcut.F6)
                End If

            End If


            ' The contingency screen entry is always blocked from this form.
            BloqueiaMenu(btnMenuTelaContingencia)


            ZerarCombo()



        Catch ex As Exception
            ' The error is shown; the screen still opens with the menus set up to this point.
            MsgBox(ex.Message)
        End Try
    End Sub


#End Region

End Class
