' Runs the startup of the main window: the constructor checks the license, attaches the local
' database, loads configuration, asks for a login and then routes the user by system mode and
' cashier settings. Some paths never show this form: they open the sales screen and end the
' process. When the form is shown, Load adds the fiscal menu, checks the monthly SPED inventory
' and calls abertura to set labels and menu visibility. License flags read by leSeguranca drive
' which menus are hidden in both the constructor and abertura, and any failed step ends the
' process through End.
Imports DevExpress.XtraBars
Imports Util
Imports ClassesMisterChefNet

Partial Public Class FRM_Abertura_Principal
    Inherits Form

    ''' <summary>
    ''' Each failed check below stops the process immediately with End, so later steps can assume
    ''' every earlier step succeeded.
    ''' </summary>
    Sub New()

        If Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Televendas Then
            ' ped is set before InitializeComponent. The Televendas case at the end of the
            ' constructor sets it again.
            ped = True
        End If

        InitializeComponent()

        retornoSeguranca = ComSEG.VerificaSeguranca()

        ' An empty security result means no license file was found. The authenticator tool is
        ' launched so the user can create one before the app exits.
        If Trim(retornoSeguranca) = "" Then
            MsgBox("Arquivo de licença não encontrado !", MsgBoxStyle.Critical, "Licença")
            Shell("c:\ms\misterchefnet\Uteis\Autenticador.exe", AppWinStyle.NormalFocus)
            Application.Exit()
            End
        End If

        ' A result starting with "Erro" is shown to the user as it is, and the app exits.
        If Meio(retornoSeguranca, 1, 4) = "Erro" Then
            MsgBox(retornoSeguranca, MsgBoxStyle.Critical, "Licença")
            Application.Exit()
            End
        End If

        If leSeguranca(retornoSeguranca, Me) = False Then
            Application.Exit()
            End
        End If

        ' The Licenca_ values tested from here on are read only after leSeguranca has returned
        ' True.
        Configuracoes.Config.Licenca_TerminalServer = Licenca_TerminalServer

        ' A terminal-server value of zero skips the terminal steps below. In that case the
        ' reseller warning appears only when ConfigLicenca differs from the one value tested here.
        If c_double(Licenca_TerminalServer) = 0 Then

            If c_boolean(Licenca_Revenda) _
            And Configuracoes.Config.ConfigLicenca <> "96700001" Then
                evento()
                MsgBox("Este aplicativo é de uso exclusivo para revendedores. Esta versão não pode ser comercializada. O uso em clientes para demo por mais de 3 dias uteis caracteriza PIRATARIA. Em caso de duvidas denuncie: " & Configuracoes.Config.telefoneContato, MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If

        Else

            If c_boolean(Licenca_Revenda) Then
                evento()
                MsgBox("Este aplicativo é de uso exclusivo para revendedores. Esta versão não pode ser comercializada. O uso em clientes para demo por mais de 3 dias uteis caracteriza PIRATARIA. Em caso de duvidas denuncie: " & Configuracoes.Config.telefoneContato, MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If

            ' In terminal-server mode, three steps must each succeed in turn (server, selector for
            ' the current Windows user, number assignment), or the process ends.
            If terminalServer(Configuracoes.Config.ConexaoMDB) = False Then
                End
            End If

            If terminalSeletor(Configuracoes.Config.ConexaoMDB, Environment.UserName) = False Then
                End
            End If

            If terminalAtribui(Configuracoes.Config.ConexaoMDB, NumeroPcExp) = False Then
                End
            End If

        End If

        If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.temBanco() Then
            MsgBox("Não foi possível anexar o banco de dados local !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            End
        End If

        If ComCLS.ConfiguracaoMrCHEF(True, False) = False Then
            MsgBox("Erro ao carregar as configurações !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            End
        End If

        ' After the configuration loads, these steps run in order: md5, employee import, starting
        ' the MSDTC Windows service, and the system-opening login.
        md5()

        TelaFuncionarioImporta(True)

        IniciarServico("MSDTC")

        If TelaPassword(True, "ABERTURA DO SISTEMA", "Visualizar", True) = False Then
            End
        End If

        ' Only an exact "1" enables the Peltebex operations. A missing key defaults to "0".
        Dim Peltebex As String = ConfigFile.Ler("Dados do Cliente", "Peltebex", "0", "C:\ms\misterchefnet\misterchefnet.ini")

        ' Any INI value other than exactly "1", including a missing key, skips the Peltebex
        ' operations.
        If Peltebex = "1" Then
            ComCLS.PeltebexOperacoesPPD(Configuracoes.Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, Now())
        End If

        Dim abrirCaixa As Boolean = True

        ' When the updater requests a forced cashier close, the inventory update and the
        ' selection-screen test are skipped, so abrirCaixa stays True and the cashier path runs.
        If ComCLS.REQAtualizador = "FORCAR FECHAMENTO CAIXA" Then
        Else
            ComCLS.Folha_Inventario_Update_Geral("")

            ' abrirCaixa becomes False unless "Tela Selecao" is 0 or getPed() is true, and also
            ' whenever Licenca_Office is set. For example, "1" with getPed False gives Not(False
            ' Or False) = True, so the normal menu opens. "0" with Licenca_Office False leaves
            ' abrirCaixa True.
            If Not (CDbl(ConfigFile.Ler("Caixa", "Tela Selecao", "1", "C:\ms\misterchefnet\misterchefnet.ini")) = 0 _
            Or getPed()) _
            OrElse Licenca_Office Then
                abrirCaixa = False
            End If
        End If

        If abrirCaixa Then

            ' If the current user lacks cashier-opening access, another user may log in. That user
            ' then replaces the session's name and code in Config once ControleAcessoUpdate
            ' succeeds.
            If ComCLS.acessoConfirma("ABERTURA DE CAIXA", Configuracoes.Config.ConfigUsuarioCodigo, Configuracoes.Config.ConfigGuidUsuario, 0, 0, 0, 1, True) = False Then
                If TelaPassword(False, "ABERTURA DE CAIXA", "Visualizar", True) = False Then
                    End
                Else
                    If ControleAcessoUpdate(Configuracoes.Config.ConfigUsuarioCodigoProvisorio, Configuracoes.Config.TerminalNumero, Configuracoes.Config.ConfigUsuarioCodigo) = False Then
                        MsgBox("Erro ao trocar usuário !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                        End
                    Else
                        Configuracoes.Config.ConfigUsuarioNome = Configuracoes.Config.ConfigUsuarioNomeProvisorio
                        Configuracoes.Config.ConfigUsuarioCodigo = Configuracoes.Config.ConfigUsuarioCodigoProvisorio

                    End If
                End If
            End If

            ' On the cashier path the main form stays hidden. After the sales screen returns, the
            ' terminal GUID is cleared (terminal-server only), the ECF is checked and finalized,
            ' and the process ends without showing the menu.
            Me.Hide()

            telaVendas(False)

            If c_double(Licenca_TerminalServer) <> 0 Then
                terminalZeraGuid(Configuracoes.Config.ConexaoDados, NumeroPcExp)
            End If

            If Not TelaChecouECF Then
                End
            End If

            FinalizaECF()
            End

        End If

        ' Pending TEF transactions are checked only when a dedicated TEF is configured and
        ' licensed.
        If Configuracoes.Config.Config_Perifericos_TEF_Dedicado Then
            If Licenca_TEF Then
                UsarTEF.Verifica_Pendencias("Dedicado")
            End If
        End If

        bloqueio()

        Select Case Configuracoes.Config.MODO_SISTEMA

            Case Configuracoes.ModoSistema.PDV,
                 Configuracoes.ModoSistema.RetaguardaPortaria,
                 Configuracoes.ModoSistema.DataSnap

                ' PDV, portaria and DataSnap modes hide back-office menus and open the sales
                ' screen. The form is still shown afterward.
                OcultarMenusRetaguardaNoPdv()

                telaVendas(False)

            Case Configuracoes.ModoSistema.Retaguarda

                ' Retaguarda mode exits here without an office license. abertura calls the same
                ' check again.
                ValidarLicencaParaModoRetaguarda()

            Case Configuracoes.ModoSistema.Televendas

                ped = True

        End Select

    End Sub

    Private Sub ValidarLicencaParaModoRetaguarda()

        ' An office license is the only thing that allows Retaguarda mode. Without it the message
        ' is shown and the process ends.
        If Licenca_Office Then
            Return
        End If
        MessageBox.Show("A licença não suporta o modo Retaguarda.")

        Application.Exit()
        End
    End Sub

    Private Sub OcultarMenusPdvNaRetaguarda()

        ' Without a portaria license, the sales selector button is hidden in Retaguarda.
        If Licenca_Portaria = False Then
            Me.btnMenuSeletorVendas.Visibility = BarItemVisibility.Never
        End If

        ' cboMenuPaf is created in Load only outside RetaguardaPortaria and DataSnap modes, so it
        ' can be Nothing here.
        If Me.cboMenuPaf IsNot Nothing Then
            Me.cboMenuPaf.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub OcultarMenusRetaguardaNoPdv()

        BloqueiaMenu(Me.btnMenuCadastroCFOP)
        BloqueiaMenu(Me.btnMenuCadastroContasPagar)
        BloqueiaMenu(Me.btnMenuCadastroContasFinanceiras)
        BloqueiaMenu(Me.btnMenuCadastroContadores)
        BloqueiaMenu(Me.btnMenuCadastroCST)
        BloqueiaMenu(Me.btnMenuCadastroFornecedores)
        BloqueiaMenu(Me.btnMenuCadastroLojaPontosFranquia)
        BloqueiaMenu(Me.btnMenuCadastroLojaLancamentoPontosFranquia)
        BloqueiaMenu(Me.btnMenuCadastroLojaArea)
        BloqueiaMenu(Me.btnMenuCadastroLojaModelo)
        BloqueiaMenu(Me.cboMenuCadastroLojaMix)
        BloqueiaMenu(Me.btnMenuCadastroPlanoContas)
        BloqueiaMenu(Me.btnMenuCadastroRegiao)
        BloqueiaMenu(Me.btnMenuCadastroTipoNota)
        BloqueiaMenu(Me.btnMenuCadastroTipoNotaCFOP)
        BloqueiaMenu(Me.btnControleIdentificadores)
        BloqueiaMenu(Me.btnOrcamento)
        BloqueiaMenu(Me.btnMenuPedido)
        BloqueiaMenu(Me.btnMenuRetornoConsignacao)
        BloqueiaMenu(Me.btnMenuFaturarPedido)
        BloqueiaMenu(Me.btnConsultaCancelaNFe)
        BloqueiaMenu(Me.btnMenuRelatoriosCalendarioAniversarios)
        BloqueiaMenu(Me.btnMenuGraficos_Geral)
        BloqueiaMenu(Me.btnMenuRelatoriosMalaDireta)
        BloqueiaMenu(Me.btnMenuMeusRelatoriosEP)

        ' The report generator and online-order menus stay available only when their licenses are
        ' held. All other listed menus are always blocked in these modes.
        If Licenca_Gerador_Relatorio = False Then
            BloqueiaMenu(Me.btnMenuMeusRelatoriosGerador)
        End If

        BloqueiaMenu(Me.btnMenuCalendarioContas)
        BloqueiaMenu(Me.btnMenuLivroCaixa)
        BloqueiaMenu(Me.btnMenuDebitoAutomatico)
        BloqueiaMenu(Me.btnMenuProdutoCotacaoCompras)
        BloqueiaMenu(Me.btnMenuProdutoCotacaoComprasSimples)
        BloqueiaMenu(Me.btnMenuProdutoEntradaMercadoria)
        BloqueiaMenu(Me.btnMenuProdutoProducao)
        BloqueiaMenu(Me.btnMenuProdutoAlmoxarifado)
        BloqueiaMenu(Me.btnMenuProdutoTransferenciaEstoqueLojas)
        BloqueiaMenu(Me.btnMenuMelneLix)
        BloqueiaMenu(Me.cboMenuConfiguracoes)
        BloqueiaMenu(Me.btnMenuConfiguracoes_Lojas)
        BloqueiaMenu(Me.btnMenuManutencaoReenvioXML)
        BloqueiaMenu(Me.btnMenuEnviarCadastroProdutos)
        BloqueiaMenu(Me.btnMenuEnviarDigitot)
        BloqueiaMenu(Me.btnMenuEnviarMicrosiga)

        If Licenca_PedidoOnline = False Then
            BloqueiaMenu(Me.btnMenuCadastroIntegracaoPedidosOnline)
        End If

    End Sub

    Private Sub FRM_Abertura_Principal_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' ECF_OK is reset each time the form is activated.
        ECF_OK = False
    End Sub

    ''' <summary>
    ''' Adds the fiscal menu to the bar in Load, and its result is kept in cboMenuPaf.
    ''' </summary>
    Friend WithEvents menu1 As New MenuPAF.TaldaviaMenuFiscal

    Private Sub FRM_Abertura_Principal_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Configuracoes.Config.MODO_SISTEMA <> Configuracoes.ModoSistema.RetaguardaPortaria _
            And Configuracoes.Config.MODO_SISTEMA <> Configuracoes.ModoSistema.DataSnap Then

            ' The fiscal menu is added at positions 4, 2 of the bar, except in RetaguardaPortaria
            ' and DataSnap modes.
            cboMenuPaf = menu1.AddMenuPaf(Me.barMenu, Me.bmrMenu, 4, 2)

        End If

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try

            ' The SPED inventory check runs only when the terminal is online. A failure ends the
            ' process.
            If Not ComCLS.TerminalOffLine Then

                If VerificaInventarioSPED() = False Then
                    MsgBox("Problema ao gerar Inventario mensal para o SPED Fiscal." + vbNewLine + vbNewLine + "Entre em contato com o suporte.", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                    Application.Exit()
                    End
                End If

            End If

            ' A False result from abertura, which includes an exception caught inside it, closes
            ' the form before it is maximized.
            If abertura() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
            ' Exceptions are logged and the form is closed, as when abertura fails.
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Me.Close()
            Exit Sub
        End Try

        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Function abertura() As Boolean

        Try

            ' With a multi-store license, the default store is copied into Retorno1 before
            ' lojaEscolhida runs. The status label is then cut with Meio from position 1 for 40
            ' characters.
            If Licenca_Multilojas Then
                ComCLS.Retorno1 = ComCLS.ConfigLojaPadrao
                lojaEscolhida()
                lblBarraLojaEscolhida.Text = Meio("Loja Selecionada: " & ComCLS.ConfigLojaPadraoTexto, 1, 40)
            End If

            lblRodaPe.Text = "Operador: " & Configuracoes.Config.ConfigUsuarioNome
            lblBarraNomeProprietario.Text = Meio(Configuracoes.Config.ConfigNomeFantasia, 1, 40)
            Me.Text = "Pririro Chef - " & Configuracoes.Config.NomeApp & " - " & Configuracoes.Config.TextoVersao

            ' The Orçamento and Pedido Venda buttons are hidden when FrmCaixaBloqueia returns True
            ' for that screen.
            If FrmCaixaBloqueia("Orçamento") = False Then
            Else
                btnOrcamento.Visibility = BarItemVisibility.Never
            End If

            If FrmCaixaBloqueia("Pedido Venda") = False Then
            Else
                btnMenuPedido.Visibility = BarItemVisibility.Never
            End If

            If Licenca_NFe Then
                btnMenuCadastroTipoNota.Visibility = BarItemVisibility.Always
            Else
                btnMenuCadastroTipoNota.Visibility = BarItemVisibility.Never
            End If

            If Configuracoes.Config.Licenca_FidelidadeWeb Then
                DesbloqueiaMenu(btnCadastroFidelidadeWeb, Shortcut.None)
            Else
                BloqueiaMenu(btnCadastroFidelidadeWeb)
            End If

            ' Retaguarda mode hides PDV menus and checks the office license again, ending the
            ' process if it is missing.
            Select Case Configuracoes.Config.MODO_SISTEMA
                Case Configuracoes.ModoSistema.Retaguarda
                    OcultarMenusPdvNaRetaguarda()
                    ValidarLicencaParaModoRetaguarda()
            End Select

            If Not Configuracoes.Config.Licenca_Debito_Automatico Then
                BloqueiaMenu(btnMenuDebitoAutomatico)
            End If

            ' The timer starts, and abertura returns True, only when every step above ran without
            ' an exception.
            Timer1.Enabled = True

            abertura = True

        Catch ex As Exception
            ' After this message the function returns its default False, so Load closes the form.
            MsgBox(ex.Message)
        End Try

    End Function

End Class
