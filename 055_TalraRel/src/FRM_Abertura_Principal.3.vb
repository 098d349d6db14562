' Main opening window of the program: on load it sets the default store when multi-store licensing
' is on, fills the operator, company-name and title captions, and starts Timer1, which keeps
' polling usuarioConectado until that returns False. Most menu handlers either open a registration
' screen with UsarCLS.TemWEB, or first call UsarCLS.acessoConfirma with the screen's title and
' show "Acesso negado!" when it refuses. bloqueio turns menu entries and their shortcuts on or off
' from the license flags and configuration values. The sales selector runs with this window hidden
' and TemWEB forced off, and closing the form finalizes the ECF when TelaChecouECF is set before
' exiting the application.
Partial Public Class FRM_Abertura_Principal
    Inherits System.Windows.Forms.Form

#Region "IMPLEMENTAÇÃO"

    ''' <summary>
    ''' A False result from abertura closes the form, and the Closing handler then exits the whole
    ''' application, so a failed startup never leaves the main window open.
    ''' </summary>
    Private Sub FRM_Abertura_Principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If abertura() = False Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when every step runs without an exception; any exception is shown in a
    ''' message box and leaves the result False. Timer1 is enabled as the last step, so polling of
    ''' the connected user starts only after the captions are filled.
    ''' </summary>
    Private Function abertura() As Boolean
        Dim Retorno As Boolean = False
        Try
            ' lojaEscolhida reads the store code from UsarCLS.Retorno1, so the configured default
            ' store must be copied there before the call.
            If Licenca_Multilojas Then
                UsarCLS.Retorno1 = UsarCLS.ConfigLojaPadrao
                Call lojaEscolhida()
            End If

            PbRodape.Text = "Operador: " & UsarCLS.ConfigUsuarioNome
            PbBarraNomeProprietario.Text = Meio(UsarCLS.ConfigNomeFantasia, 1, 40)
            Me.Text = "Sistema " & UsarCLS.paf_nome

            Timer1.Enabled = True

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Each menu is passed to DesbloqueiaMenu with the shortcut it should carry (Shortcut.None for
    ''' none) or to BloqueiaMenu. The result is True only when all checks run without an exception.
    ''' </summary>
    Private Function bloqueio() As Boolean
        Dim Retorno As Boolean = False

        Try
            If Licenca_Multilojas Then
                PbBarraLojaEscolhida.Visible = True

                'ACESSO AO CADASTRO DE LOJAS
                DesbloqueiaMenu(PbMenuCadastroLojas, Shortcut.None)

                ' Store-to-store stock transfer needs both the multi-store and the Office license;
                ' with multi-store alone it stays blocked.
                If Licenca_Office Then
                    DesbloqueiaMenu(PbMenuProdutoTransferenciaEstoqueLojas, Shortcut.None)
                Else
                    BloqueiaMenu(PbMenuProdutoTransferenciaEstoqueLojas)
                End If

                DesbloqueiaMenu(PbMenuConfiguracoes_Lojas, Shortcut.CtrlJ)

                DesbloqueiaMenu(PbMenuEnviarCadastroClientes, Shortcut.None)
                DesbloqueiaMenu(PbMenuEnviarCadastroFuncionario, Shortcut.None)
            Else
                PbBarraLojaEscolhida.Visible = False
                BloqueiaMenu(PbMenuCadastroLojas)
                BloqueiaMenu(PbMenuProdutoTransferenciaEstoqueLojas)

                BloqueiaMenu(PbMenuConfiguracoes_Lojas)
            End If

            If Licenca_Office Then
                DesbloqueiaMenu(PbMenuCadastroCFOP, Shortcut.None)
                DesbloqueiaMenu(PbMenuCadastroContasPagar, Shortcut.CtrlN)
                DesbloqueiaMenu(PbMenuCadastroContasFinanceiras, Shortcut.None)
                DesbloqueiaMenu(PbMenuCadastroCST, Shortcut.None)
                DesbloqueiaMenu(PbMenuCadastroFornecedores, Shortcut.None)
                DesbloqueiaMenu(PbMenuCadastroPlanoContas, Shortcut.None)
                DesbloqueiaMenu(PbMenuRelatoriosCalendarioAniversarios, Shortcut.None)
                DesbloqueiaMenu(PbMenuGraficos_Geral, Shortcut.None)
                DesbloqueiaMenu(PbMenuRelatoriosMalaDireta, Shortcut.None)
                DesbloqueiaMenu(PbMenuCalendarioContas, Shortcut.None)
                ' The cash book needs both the Office license and the financial-control setting;
                ' without Office it is blocked further down whatever the setting says.
                If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro Then
                    DesbloqueiaMenu(PbMenuLivroCaixa, Shortcut.None)
                Else
                    BloqueiaMenu(PbMenuLivroCaixa)
                End If

                DesbloqueiaMenu(PbMenuProdutoCotacaoCompras, Shortcut.None)
                DesbloqueiaMenu(PbMenuProdutoEntradaMercadoria, Shortcut.None)
                DesbloqueiaMenu(PbMenuProdutoProducao, Shortcut.None)
                DesbloqueiaMenu(PbMenuProdutoInventario, Shortcut.None)
                DesbloqueiaMenu(PbMenuProdutoAlmoxarifado, Shortcut.None)

                DesbloqueiaMenu(PbMenuProdutoCotacaoCompras, Shortcut.None)

                DesbloqueiaMenu(PbMenuEnviarCadastroProdutos, Shortcut.None)


            Else
                BloqueiaMenu(PbMenuCadastroCFOP)
                BloqueiaMenu(PbMenuCadastroContasPagar)
                BloqueiaMenu(PbMenuCadastroContasFinanceiras)
                BloqueiaMenu(PbMenuCadastroCST)
                BloqueiaMenu(PbMenuCadastroFornecedores)
                BloqueiaMenu(PbMenuCadastroPlanoContas)
                BloqueiaMenu(PbMenuRelatoriosCalendarioAniversarios)
                BloqueiaMenu(PbMenuGraficos_Geral)
                BloqueiaMenu(PbMenuRelatoriosMalaDireta)
                BloqueiaMenu(PbMenuCalendarioContas)

                BloqueiaMenu(PbMenuLivroCaixa)

                BloqueiaMenu(PbMenuProdutoCotacaoCompras)
                BloqueiaMenu(PbMenuProdutoEntradaMercadoria)
                BloqueiaMenu(PbMenuProdutoProducao)

                BloqueiaMenu(PbMenuProdutoAlmoxarifado)

                BloqueiaMenu(PbMenuProdutoCotacaoCompras)
                BloqueiaMenu(PbMenuEnviarCadastroProdutos)
            End If

            ' Cash reconciliation depends only on the financial-control setting, independent of
            ' any license flag.
            If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro Then
                DesbloqueiaMenu(PbMenuConciliacaoCaixa, Shortcut.None)
            Else
                BloqueiaMenu(PbMenuConciliacaoCaixa)
            End If

            'VERIFICAR MENUS REFERENTE AO LICENCIAMENTO
            'ATIVAR DIRETORIO SITE NÃO TERIA COBRANÇA DA MENSALIDADE POR ENVIO
            If Licenca_DiretorioSite = "" Then
                BloqueiaMenu(PbMenuReceberImportarTabelaPreco)
                BloqueiaMenu(PbMenuReceberImportarClientes)
                BloqueiaMenu(PbMenuReceberFuncionario)
                ' With no Licenca_DiretorioSite, cash-closing import is enabled only when closings
                ' arrive by FTP file. The other branch inverts this: with a directory set and FTP
                ' on, import is blocked, and with FTP off it is enabled with Ctrl+I.
                If UsarCLS.Config_Caixa_Fechamento_Arquivo_FTP Then
                    DesbloqueiaMenu(PbMenuReceberImportarCaixas, Shortcut.CtrlI)
                Else
                    BloqueiaMenu(PbMenuReceberImportarCaixas)
                End If
            Else
                If UsarCLS.Config_Caixa_Fechamento_Arquivo_FTP Then
                    BloqueiaMenu(PbMenuReceberImportarCaixas)
                Else
                    DesbloqueiaMenu(PbMenuReceberImportarCaixas, Shortcut.CtrlI)
                End If

                DesbloqueiaMenu(PbMenuReceberImportarTabelaPreco, Shortcut.None)
                DesbloqueiaMenu(PbMenuReceberImportarClientes, Shortcut.None)
                DesbloqueiaMenu(PbMenuReceberFuncionario, Shortcut.None)
            End If

            'DEVERA TER NO MINIMO UM DESTE TIPOS PARA FAZER ALGUM TIPO DE VENDA
            If Licenca_MesaECF Or _
                Licenca_MesaNFD Or _
                Licenca_CartaoECF Or _
                Licenca_CartaoNFD Or _
                Licenca_BalcaoECF Or _
                Licenca_BalcaoNFD Or _
                Licenca_EntregaECF Or _
                Licenca_EntregaNFD Or _
                Licenca_Portaria Or _
                Licenca_TouchECF Or _
                Licenca_TouchNFD Or _
                Licenca_Terminal_Lancamento _
            Then
                ' The condition uses Or rather than OrElse, so all twelve flags are evaluated; any
                ' single one being True is enough to enable the sales selector with Ctrl+S.
                DesbloqueiaMenu(PbMenuSeletorVendas, Shortcut.CtrlS)
            Else
                BloqueiaMenu(PbMenuSeletorVendas)
            End If

            ' "0" is passed as the third argument, and a value of "0" blocks the menu, while any
            ' other value read from the configuration file enables it. The Microsiga check below
            ' follows the same rule.
            If ReadConfig("Digitot", "Ativado", "0", UsarCLS.arqConfig) = "0" Then
                BloqueiaMenu(PbMenuEnviarDigitot)
            Else
                DesbloqueiaMenu(PbMenuEnviarDigitot, Shortcut.None)
            End If

            If ReadConfig("Microsiga", "Ativado", "0", UsarCLS.arqConfig) = "0" Then
                BloqueiaMenu(PbMenuEnviarMicrosiga)
            Else
                DesbloqueiaMenu(PbMenuEnviarMicrosiga, Shortcut.None)
            End If

            ' XML resend is offered only when multi-store configuration sends the cash data as
            ' XML.
            If UsarCLS.Config_MultiLojas_Envia_Caixa_XML = False Then
                BloqueiaMenu(PbMenuManutencaoReenvioXML)
            Else
                DesbloqueiaMenu(PbMenuManutencaoReenvioXML, Shortcut.None)
            End If

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Fades the given form out by lowering Opacity from 1 in steps of 0.15 (1, 0.85, 0.7, 0.55,
    ''' 0.4, 0.25 and about 0.1, depending on floating-point rounding). Application.DoEvents before
    ''' each step lets the form repaint. Any exception is swallowed, so a failed fade does not stop
    ''' the caller.
    ''' </summary>
    Public Sub efeitoClose(ByVal Frm As Form)
        Try
            Dim i As Double
            ' The loop stops at about 0.1 rather than at 0, so the form is still faintly visible
            ' when the loop ends; hiding or closing it is left to the caller.
            For i = 1 To 0.1 Step -0.15
                Application.DoEvents()
                Frm.Opacity = i
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuCadastroProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroProdutos.Click
        Call TelaCadastroProdutos(False, UsarCLS.TemWEB, False, "", "", "", "", "")
    End Sub

    Private Sub PbMenuOrdenacaoProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOrdenacaoProdutos.Click
        Call TelaOrdenacaoProdutos(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroContasPagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroContasPagar.Click
        Call TelaCadastroContasPagar(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroGrupoSubgrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroGrupoSubgrupo.Click
        Call TelaCadastroGrupoSubgrupo(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroPlanoContas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroPlanoContas.Click
        Call TelaCadastroPlanoContas(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroCartoesCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroCartoesCredito.Click
        Call TelaCadastroCartoesCredito(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroMotivosCancelamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroMotivosCancelamento.Click
        Call TelaCadastroMotivosCancelamentos(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroBairros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroBairros.Click
        Call TelaCadastroBairros(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroFornecedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroFornecedores.Click
        Call TelaCadastroFornecedor(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroTickets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroTickets.Click
        Call TelaCadastroTickets(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroObservacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroObservacoes.Click
        Call TelaCadastroObservacoesPedido(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroFuncionarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroFuncionarios.Click
        Call TelaCadastroFuncionarios(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroClientes.Click
        Call TelaCadastroClientes(False, UsarCLS.TemWEB)
    End Sub

    ''' <summary>
    ''' The timer is switched off while usuarioConectado runs so that ticks do not overlap during a
    ''' slow check. It is switched back on only on True, so the first False stops polling until
    ''' abertura or telaVendas enables it again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        If usuarioConectado(False, True) Then
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Both branches end with Application.Exit, and FinalizaECF runs first only when TelaChecouECF
    ''' is set. Exceptions are swallowed, so if FinalizaECF throws, Application.Exit in that branch
    ''' is skipped.
    ''' </summary>
    Private Sub FRM_Abertura_Principal_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If TelaChecouECF Then
                FinalizaECF()
                Application.Exit()
            Else
                Application.Exit()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function finaliza() As Boolean
        Try
            ' Util.Formulario.evento is called before the prompt is shown.
            Util.Formulario.evento()
            ' 36 is 32 (question icon) plus 4 (Yes/No buttons). Only Yes closes the form, which
            ' goes on to the Closing handler.
            If MsgBox("Encerrar o programa ?", 36, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                ' The terminal GUID is cleared through Util.Banco.redeLocal only when
                ' Licenca_TerminalServer converts to True under Util.Booleano.c_boolean.
                If Util.Booleano.c_boolean(Licenca_TerminalServer) Then
                    terminalZeraGuid(Util.Banco.redeLocal, NumeroPcExp)
                End If
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Function

    Private Sub PbMenuCalendarioRecebimentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCalendarioRecebimentos.Click
        ' Each protected screen calls acessoConfirma with its own title and the current user's
        ' code and GUID, and leaves before creating the form when access is refused.
        If UsarCLS.acessoConfirma("CALENDÁRIO DE RECEBIMENTOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Exit Sub
        End If

        Dim calendarioReceber As New FRM_Calendario_Recebimento
        calendarioReceber.ShowDialog()
    End Sub

    Private Sub PbMenuConciliacaoCaixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuConciliacaoCaixa.Click
        If UsarCLS.acessoConfirma("CONCILIAÇÕES PENDENTES", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Exit Sub
        End If

        Dim frmConciliacao As New FRM_Conciliacoes_Pendentes
        frmConciliacao.ShowDialog()
    End Sub

    ''' <summary>
    ''' Precondition: UsarCLS.Retorno1 holds the store code. After the lookup, Retorno1 is read
    ''' again as the store's display text and shown in the status bar through Meio with 1 and 40.
    ''' </summary>
    Private Sub lojaEscolhida()
        Try
            ' ConfigLoja is set equal to ConfigLojaPadrao, so the chosen store becomes both the
            ' default and the current store.
            UsarCLS.ConfigLojaPadrao = UsarCLS.Retorno1
            UsarCLS.ConfigLoja = UsarCLS.ConfigLojaPadrao
            ' The store code goes through crtNumero before it is appended to the stored-procedure
            ' call. A failed lookup only shows a warning (style 48, exclamation) and does not stop
            ' the method, so Retorno1 is still copied into ConfigLojaPadraoTexto afterward.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Lojas_Seleciona_Registro " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB, False, "Nome Loja") = False Then
                MsgBox("A loja selecionada não foi encontrada no cadastro, verifique se o mesmo foi efetuado !", 48, UsarCLS.paf_nome)
            End If
            UsarCLS.ConfigLojaPadraoTexto = UsarCLS.Retorno1
            PbBarraLojaEscolhida.Text = Meio("Loja Selecionada: " & UsarCLS.ConfigLojaPadraoTexto, 1, 40)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuLivroCaixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuLivroCaixa.Click
        Call TelaCadastroLivroCaixa(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuCadastroDescontos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroDescontos.Click
        Call TelaCadastroDesconto(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuSeletorVendas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuSeletorVendas.Click
        telaVendas(True)
    End Sub

    ''' <summary>
    ''' Password is True from the menu: the current user's code and name are saved, TelaPassword
    ''' must pass for "ABERTURA DE CAIXA", and UsuarioTrocaLogado must succeed; either failure
    ''' returns False before the window is hidden. With Password False the process is ended once the
    ''' sales screen returns, so Show and the timer restart are never reached.
    ''' </summary>
    Private Function telaVendas(ByVal Password As Boolean) As Boolean
        Dim bRetorno As Boolean = False
        Dim Codigo, Nome, OriginalWEB As String
        Try
            If Password Then
                Codigo = UsarCLS.ConfigUsuarioCodigo
                Nome = UsarCLS.ConfigUsuarioNome
                If TelaPassword(False, "ABERTURA DE CAIXA", "Visualizar", True) = False Then
                    bRetorno = False
                    Exit Function
                End If

                If UsuarioTrocaLogado() = False Then
                    bRetorno = False
                    Exit Function
                End If
            End If

            ' Timer1 stops before the window hides, so the connected-user poll does not run while
            ' the sales screen is open.
            Timer1.Enabled = False
            Me.Hide()
            OriginalWEB = UsarCLS.TemWEB
            ' TemWEB is forced off while the sales or gatehouse screen runs, and the saved value
            ' is restored afterward into both TemWEB and TemOriginalWEB.
            UsarCLS.TemWEB = False

            ' The gatehouse license replaces the sales selector with TelaPortaria; the two are
            ' never opened together.
            If Not Licenca_Portaria Then
                TelaSeletorVenda(False)
            Else
                TelaPortaria()
            End If

            UsarCLS.TemWEB = OriginalWEB
            UsarCLS.TemOriginalWEB = OriginalWEB

            If Password Then
                ' The user identity saved before the password prompt is put back, so a user switch
                ' made for opening the till does not carry over into the main window.
                UsarCLS.ConfigUsuarioNome = Nome
                UsarCLS.ConfigUsuarioCodigo = Codigo
            Else
                ' Here the terminal-server flag is tested with c_double > 0 and the GUID is
                ' cleared through UsarCLS.ConexaoDados, unlike in finaliza. The ECF is finalized
                ' only when TelaChecouECF is set, and both branches then end the process.
                If Util.Numero.c_double(Licenca_TerminalServer) > 0 Then
                    terminalZeraGuid(UsarCLS.ConexaoDados, NumeroPcExp)
                End If
                If TelaChecouECF Then
                    FinalizaECF()
                    End
                Else
                    End
                End If
            End If

            Me.Show()
            Timer1.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message)
            ' OriginalWEB is still Nothing when the exception came before TemWEB was saved, such
            ' as during the password prompt, and then TemWEB is left as it was.
            If OriginalWEB IsNot Nothing Then
                UsarCLS.TemWEB = OriginalWEB
            End If
            ' On the password path the saved user is restored and the window is shown again if the
            ' exception left it hidden, so the program does not stay running with no visible form.
            If Password Then
                UsarCLS.ConfigUsuarioNome = Nome
                UsarCLS.ConfigUsuarioCodigo = Codigo
                If Not Me.Visible Then
                    Me.Show()
                    Timer1.Enabled = True
                End If
            End If
        End Try
        Return bRetorno
    End Function

    Private Sub PbMenuGraficos_Geral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGraficos_Geral.Click
        If UsarCLS.acessoConfirma("GRÁFICOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Exit Sub
        End If

        Dim frm As New Frm_Grafico_Geral
        frm.ShowDialog()
    End Sub

    Private Sub PbMenuEnviarCadastroProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuEnviarCadastroProdutos.Click
        If UsarCLS.acessoConfirma("ENVIAR CADASTRO DE PRODUTOS E COMPOSIÇÕES", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            TelaExportaProduto()
        Else
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
        End If
    End Sub

    Private Sub PbMenuReceberImportarCaixas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuReceberImportarCaixas.Click
        If UsarCLS.acessoConfirma("RECEBER FECHAMENTOS DE CAIXA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) Then
            TelaImportaFechamento(False)
        Else
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
        End If
    End Sub

    ''' <summary>
    ''' After the settings screen closes, the configuration is reloaded through
    ''' ConfiguracaoMrCHEF(False), so the changes take effect without a restart; a False result
    ''' shows style 16, a critical error.
    ''' </summary>
    Private Sub PbMenuConfiguracoes_Geral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracoes_Geral.Click
        Call TelaConfiguracoesGeral()
        If UsarCLS.ConfiguracaoMrCHEF(False) = False Then
            MsgBox("Erro ao carregar as configurações!", 16, UsarCLS.paf_nome)
        End If
    End Sub

    Private Sub PbMenuRelatoriosCalendarioAniversarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuRelatoriosCalendarioAniversarios.Click
        If UsarCLS.acessoConfirma("CALENDÁRIO DE ANIVERSÁRIOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Exit Sub
        End If

        Dim telaCalendarioAniversario As New FRM_Calendario_Aniversarios
        telaCalendarioAniversario.ShowDialog()
    End Sub

    Private Sub PbMenuRelatoriosMalaDireta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuRelatoriosMalaDireta.Click

        Dim telaMalaDireta As New FRM_Mala_Direta_Seleciona
        telaMalaDireta.ShowDialog()
    End Sub

    Private Sub PbMenuRelatoriosDescritivos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuRelatoriosDescritivos.Click
        Call TelaRelatoriosDescritivos(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuProdutoCotacaoCompras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuProdutoCotacaoCompras.Click
        If UsarCLS.acessoConfirma("COTAÇÃO DE PREÇO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Exit Sub
        End If

        Dim FRM_Cota As New FRM_Cotacao_Preco
        FRM_Cota.ShowDialog()
    End Sub

    Private Sub PbMenuProdutoEntradaMercadoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuProdutoEntradaMercadoria.Click
        If UsarCLS.acessoConfirma("ENTRADA DE MERCADORIAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Exit Sub
        End If

        ' FRM_Compras is shown as a modal dialog directly, without creating a new instance as the
        ' other screens do.
        FRM_Compras.ShowDialog()
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Call finaliza()
    End Sub

    ''' <summary>
    ''' TelaEscolheItem leaves the chosen store in UsarCLS.Retorno1; an empty value means nothing
    ''' was chosen, and the current store is left unchanged.
    ''' </summary>
    Private Sub PbMenuConfiguracoes_Lojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuConfiguracoes_Lojas.Click
        TelaEscolheItem("Loja", btnTeste, "")
        If UsarCLS.Retorno1 <> "" Then
            lojaEscolhida()
        End If
    End Sub

    Private Sub PbMenuLiberar_Mesa_Cartao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuLiberar_Mesa_Cartao.Click
        Call LiberaNumeroTravado()
    End Sub

#End Region

    Private Sub PbMenuLicencas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuLicencas.Click
        Call TelaLicenca()
    End Sub

    Private Sub PbMenuCadastroComposicoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroComposicoes.Click
        ' CompostoProdutoLOAD is reset to VazioTxt before every opening, so a value set elsewhere
        ' is not passed into the composition screen.
        CompostoProdutoLOAD = VazioTxt
        TelaCadastroComposicoes(False, UsarCLS.TemWEB)
    End Sub

    Private Sub PbMenuProdutoInventario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuProdutoInventario.Click
        TelaInventario(False)
    End Sub
End Class
