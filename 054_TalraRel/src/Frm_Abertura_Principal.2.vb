' Builds the main window's menu state and routes its menu clicks. bloqueio reads licence flags,
' Configuracoes.Config settings and INI entries, and passes each menu item to BloqueiaMenu or
' DesbloqueiaMenu, some with a keyboard shortcut. Most click handlers open a screen through
' FuncoesDados, and several first check access through ComCLS.acessoConfirma. telaVendas hides
' this form and stops Timer1 while the sales or gate screen runs, swapping TemWEB and the logged
' user out and back. Closing asks for confirmation through finaliza before the application exits.
Imports System.Media
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports DevExpress.XtraBars
Imports ClassesDraveDex
Imports Util

Partial Public Class FRM_Abertura_Principal
    Inherits System.Windows.Forms.Form

#Region "Bloqueia - Desbloqueia Menu"
    ''' <summary>
    ''' Returns True only when every menu decision below runs without an exception; any exception
    ''' shows its message and leaves the result False. Later blocks can override earlier ones for
    ''' the same item, so the order of the blocks matters.
    ''' </summary>
    Private Function bloqueio() As Boolean

        Dim ret As Boolean = False
        Try

            ' Multi-store licence: the chosen-store label is shown, store settings get Ctrl+J, and
            ' the client and employee send menus are enabled. Without it, stock transfer between
            ' stores also needs TemWEB together with the Office licence.
            If Licenca_Multilojas Then
                lblBarraLojaEscolhida.Visible = True

                If Licenca_Office Then
                    DesbloqueiaMenu(Me.btnMenuProdutoTransferenciaEstoqueLojas)
                Else
                    BloqueiaMenu(Me.btnMenuProdutoTransferenciaEstoqueLojas)
                End If

                ' Per-store replication blocks the store mix menu; with replication off it stays
                ' available.
                If Configuracoes.Config.Config_MultiLojas_Replicacao_Por_Loja Then
                    BloqueiaMenu(Me.cboMenuCadastroLojaMix)
                Else
                    DesbloqueiaMenu(Me.cboMenuCadastroLojaMix)
                End If

                DesbloqueiaMenu(Me.btnMenuConfiguracoes_Lojas, Shortcut.CtrlJ)

                DesbloqueiaMenu(btnMenuEnviarCadastroClientes)
                DesbloqueiaMenu(btnMenuEnviarCadastroFuncionario)
            Else
                lblBarraLojaEscolhida.Visible = False
                If Configuracoes.Config.TemWEB And Licenca_Office Then
                    DesbloqueiaMenu(btnMenuProdutoTransferenciaEstoqueLojas)
                Else
                    BloqueiaMenu(btnMenuProdutoTransferenciaEstoqueLojas)
                End If

                BloqueiaMenu(Me.btnMenuConfiguracoes_Lojas)
            End If

            ' The Office licence enables or blocks the whole back-office group together. Inside
            ' it, the cash book item also needs the financial control setting.
            If Licenca_Office Then

                DesbloqueiaMenu(Me.btnMenuCadastroCFOP)
                DesbloqueiaMenu(Me.btnMenuCadastroContasPagar, Shortcut.CtrlN)
                DesbloqueiaMenu(Me.btnMenuCadastroContasFinanceiras)
                DesbloqueiaMenu(Me.btnMenuCadastroCST)
                DesbloqueiaMenu(Me.btnMenuCadastroFornecedores)
                DesbloqueiaMenu(Me.btnMenuCadastroPlanoContas)
                DesbloqueiaMenu(Me.btnMenuRelatoriosCalendarioAniversarios)
                DesbloqueiaMenu(Me.btnMenuGraficos_Geral)
                DesbloqueiaMenu(Me.btnMenuRelatoriosMalaDireta)
                DesbloqueiaMenu(Me.btnMenuCalendarioContas)
                If Configuracoes.Config.Config_Financeiro_Usar_Controle_Financeiro Then
                    DesbloqueiaMenu(Me.btnMenuLivroCaixa)
                Else
                    BloqueiaMenu(Me.btnMenuLivroCaixa)
                End If

                DesbloqueiaMenu(Me.btnMenuProdutoCotacaoCompras)
                DesbloqueiaMenu(Me.btnMenuProdutoEntradaMercadoria)

                DesbloqueiaMenu(Me.btnMenuProdutoProducao)
                DesbloqueiaMenu(Me.btnMenuProdutoInventario)
                DesbloqueiaMenu(Me.btnMenuProdutoAlmoxarifado)
                DesbloqueiaMenu(Me.btnMenuProdutoCotacaoCompras)
                DesbloqueiaMenu(Me.btnMenuEnviarCadastroProdutos)

                DesbloqueiaMenu(btnMenuMeusRelatoriosGerador)

            Else

                BloqueiaMenu(Me.btnMenuCadastroCFOP)
                BloqueiaMenu(Me.btnMenuCadastroContasPagar)
                BloqueiaMenu(Me.btnMenuCadastroContasFinanceiras)
                BloqueiaMenu(Me.btnMenuCadastroCST)
                BloqueiaMenu(Me.btnMenuCadastroFornecedores)
                BloqueiaMenu(Me.btnMenuCadastroPlanoContas)
                BloqueiaMenu(Me.btnMenuRelatoriosCalendarioAniversarios)
                BloqueiaMenu(Me.btnMenuGraficos_Geral)
                BloqueiaMenu(Me.btnMenuRelatoriosMalaDireta)
                BloqueiaMenu(Me.btnMenuCalendarioContas)
                BloqueiaMenu(Me.btnMenuLivroCaixa)

                BloqueiaMenu(Me.btnMenuProdutoCotacaoCompras)
                BloqueiaMenu(Me.btnMenuProdutoEntradaMercadoria)

                BloqueiaMenu(Me.btnMenuProdutoProducao)

                BloqueiaMenu(Me.btnMenuProdutoAlmoxarifado)
                BloqueiaMenu(Me.btnMenuProdutoCotacaoCompras)
                BloqueiaMenu(Me.btnMenuEnviarCadastroProdutos)

                BloqueiaMenu(btnMenuMeusRelatoriosGerador)

            End If

            ' Cash reconciliation depends only on the financial control setting, whatever the
            ' licence.
            If Configuracoes.Config.Config_Financeiro_Usar_Controle_Financeiro Then
                DesbloqueiaMenu(Me.btnMenuConciliacaoCaixa)
            Else
                BloqueiaMenu(Me.btnMenuConciliacaoCaixa)
            End If

            'TROCA DE DADOS
            If Licenca_DiretorioSite = "" Then
                BloqueiaMenu(Me.btnMenuReceberImportarTabelaPreco)
                BloqueiaMenu(Me.btnMenuReceberImportarClientes)
                BloqueiaMenu(Me.btnMenuReceberFuncionario)

                If Configuracoes.Config.Config_Caixa_Fechamento_Arquivo_FTP Then
                    DesbloqueiaMenu(Me.btnMenuReceberImportarCaixas, Shortcut.CtrlI)
                Else
                    BloqueiaMenu(Me.btnMenuReceberImportarCaixas)
                End If

            Else
                If Configuracoes.Config.Config_Caixa_Fechamento_Arquivo_FTP Then
                    BloqueiaMenu(Me.btnMenuReceberImportarCaixas)
                Else
                    DesbloqueiaMenu(Me.btnMenuReceberImportarCaixas, Shortcut.CtrlI)
                End If
                DesbloqueiaMenu(Me.btnMenuReceberImportarTabelaPreco)
                DesbloqueiaMenu(Me.btnMenuReceberImportarClientes)
                DesbloqueiaMenu(Me.btnMenuReceberFuncionario)
            End If


            ' The sales selector gets Ctrl+S when any one of these sales-mode licences, or the
            ' order/quote licence, is on. It is blocked only when all of them are off.
            If Licenca_MesaECF Or Licenca_MesaNFD Or Licenca_CartaoECF Or Licenca_CartaoNFD Or Licenca_BalcaoECF Or
               Licenca_BalcaoNFD Or Licenca_EntregaECF Or Licenca_EntregaNFD Or Licenca_Portaria Or Licenca_TouchECF Or Licenca_TouchNFD _
Or Licenca_Terminal_Lancamento Or Configuracoes.Config.Licenca_PedidoOrcamento Then
                DesbloqueiaMenu(btnMenuSeletorVendas, Shortcut.CtrlS)
            Else
                BloqueiaMenu(btnMenuSeletorVendas)
            End If

            'ENVIAR PARA O DIGITOT
            If ReadConfig("Digitot", "Ativado", "0", "C:\ms\dravedex\dravedex.ini") = "0" Then
                BloqueiaMenu(btnMenuEnviarDigitot)
            Else
                DesbloqueiaMenu(btnMenuEnviarDigitot)
            End If

            'ENVIAR PARA O MICROSIGA
            If ReadConfig("Microsiga", "Ativado", "0", "C:\ms\dravedex\dravedex.ini") = "0" Then
                BloqueiaMenu(btnMenuEnviarMicrosiga)
            Else
                DesbloqueiaMenu(btnMenuEnviarMicrosiga)
            End If
            'MULTILOJAS XML
            If Configuracoes.Config.Config_MultiLojas_Envia_Caixa_XML = False Then
                BloqueiaMenu(btnMenuManutencaoReenvioXML)
            Else
                DesbloqueiaMenu(btnMenuManutencaoReenvioXML)
            End If


            ' Scheduled delivery reports need both the licence and the configuration switch.
            If Licenca_Entrega_Programada And Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada Then
                DesbloqueiaMenu(btnMenuMeusRelatoriosEP)
            Else
                BloqueiaMenu(btnMenuMeusRelatoriosEP)
            End If
            ' Invoicing orders, consignment return and identifier control share the one
            ' order/quote licence flag.
            If Configuracoes.Config.Licenca_PedidoOrcamento Then
                DesbloqueiaMenu(btnMenuFaturarPedido)
                DesbloqueiaMenu(btnMenuRetornoConsignacao)
                DesbloqueiaMenu(btnControleIdentificadores)
            Else
                BloqueiaMenu(btnMenuFaturarPedido)
                BloqueiaMenu(btnMenuRetornoConsignacao)
                BloqueiaMenu(btnControleIdentificadores)
            End If
            ret = True

        Catch Ex As Exception

            MsgBox(Ex.Message)

        End Try

        Return ret

    End Function


#End Region
    ''' <summary>
    ''' Lowers opacity in steps of 0.15 from 1 (1, 0.85, 0.7, …) until the counter drops below 0.1.
    ''' DoEvents runs before each step so the form can repaint between them. Exceptions are ignored.
    ''' </summary>
    Public Sub efeitoClose(ByVal Frm As Form)
        Try
            Dim t As Double = 1
            Do
                Application.DoEvents()
                Frm.Opacity = t
                t = t - 0.15
            Loop Until t < 0.1
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Each handler of this kind passes False and the current TemWEB value to a FuncoesDados screen
    ''' method.
    ''' </summary>
    Private Sub btnMenuOrdenacaoProdutos_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuOrdenacaoProdutos.ItemClick
        FuncoesDados.TelaOrdenacaoProdutos(False, Configuracoes.Config.TemWEB)

    End Sub

    Private Sub btnMenuCadastroProdutos_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCadastroProdutos.ItemClick

        ' The five trailing empty strings are passed as given for the product screen's extra
        ' arguments.
        FuncoesDados.TelaCadastroProdutos(False, Configuracoes.Config.TemWEB, False, "", "", "", "", "")
    End Sub

    Private Sub btnMenuCadastroContasPagar_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCadastroContasPagar.ItemClick

        FuncoesDados.TelaCadastroContasPagar(False, Configuracoes.Config.TemWEB)

    End Sub

    Private Sub btnMenuCadastroGrupoSubgrupo_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCadastroGrupoSubgrupo.ItemClick

        FuncoesDados.TelaCadastroGrupoSubgrupo(False, Configuracoes.Config.TemWEB)

    End Sub

    Private Sub btnMenuCadastroPlanoContas_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCadastroPlanoContas.ItemClick

        FuncoesDados.TelaCadastroPlanoContas(False, Configuracoes.Config.TemWEB)

    End Sub

    Private Sub btnMenuCadastroCartoesCredito_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCadastroCartoesCredito.ItemClick

        FuncoesDados.TelaCadastroCartoesCredito(False, Configuracoes.Config.TemWEB)

    End Sub

    Private Sub btnMenuCadastroMotivosCancelamento_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCadastroMotivosCancelamento.ItemClick

        FuncoesDados.TelaCadastroMotivosCancelamentos(False, Configuracoes.Config.TemWEB)

    End Sub
    Private Sub btnMenuCadastroBairros_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCadastroBairros.ItemClick

        FuncoesDados.TelaCadastroBairros(False, Configuracoes.Config.TemWEB)

    End Sub
    Private Sub btnMenuCadastroFornecedores_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCadastroFornecedores.ItemClick

        FuncoesDados.TelaCadastroFornecedor(False, Configuracoes.Config.TemWEB)

    End Sub

    Private Sub btnMenuCadastroTickets_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCadastroTickets.ItemClick

        FuncoesDados.TelaCadastroTickets(False, Configuracoes.Config.TemWEB)

    End Sub
    Private Sub btnMenuCadastroObservacoes_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCadastroObservacoes.ItemClick

        FuncoesDados.TelaCadastroObservacoesPedido(False, Configuracoes.Config.TemWEB)

    End Sub
    Private Sub btnMenuCadastroFuncionarios_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCadastroFuncionarios.ItemClick

        FuncoesDados.TelaCadastroFuncionarios(False, Configuracoes.Config.TemWEB)

    End Sub

    Private Sub btnMenuCadastroClientes_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCadastroClientes.ItemClick

        FuncoesDados.TelaCadastroClientes(False, Configuracoes.Config.TemWEB)

    End Sub
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The timer stays off while usuarioConectado runs so ticks cannot overlap. It is turned
        ' back on only when that call returns True; a False result ends the polling until some
        ' other code enables Timer1 again.
        Timer1.Enabled = False
        If FuncoesDados.usuarioConectado(False, True) Then
            Timer1.Enabled = True
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' A False result from finaliza cancels the close and keeps the window open.
    ''' </summary>
    Private Sub FRM_Abertura_Principal_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If Not finaliza() Then
                e.Cancel = True
            Else
                ' The handler is removed first so the closing triggered by Application.Exit does
                ' not ask the question again.
                RemoveHandler Me.Closing, AddressOf FRM_Abertura_Principal_Closing
                Application.Exit()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' evento runs before the prompt on every close attempt. The function returns True only on a
    ''' Yes answer. A No answer or an exception falls through to the end with no Return, so the
    ''' Boolean default False comes back and the close is cancelled.
    ''' </summary>
    Private Function finaliza() As Boolean

        Try
            evento()

            If MsgBox("Encerrar o programa ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = vbYes Then

                ' Under a terminal-server licence the machine's GUID is reset on the local
                ' connection before exit.
                If c_boolean(Licenca_TerminalServer) Then
                    terminalZeraGuid(Configuracoes.Config.ConexaoDadosLocal, NumeroPcExp)
                End If

                Return True
            End If
        Catch ex As Exception

        End Try

    End Function

#Region "GERENCIAL"


    Private Sub btnMenuCalendarioRecebimentos_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCalendarioRecebimentos.ItemClick
        ' Access is checked under the module's title with the current user code and GUID. On
        ' refusal the handler stops before the form is created. The dialog is modal, so this
        ' handler waits until it is closed.
        If Not ComCLS.acessoConfirma("CALENDÁRIO DE RECEBIMENTOS", Configuracoes.Config.ConfigUsuarioCodigo, Configuracoes.Config.ConfigGuidUsuario, "0", "0", "0", "1", False) Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Dim newFRM As New FRM_Calendario_Recebimento
        newFRM.ShowDialog()
    End Sub

    Private Sub btnMenuConciliacaoCaixa_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuConciliacaoCaixa.ItemClick
        If Not ComCLS.acessoConfirma("CONCILIAÇÕES PENDENTES", Configuracoes.Config.ConfigUsuarioCodigo, Configuracoes.Config.ConfigGuidUsuario, "0", "0", "0", "1", False) Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Dim newFRM As New FRM_Conciliacoes_Pendentes
        newFRM.ShowDialog()
    End Sub
    Private Sub btnMenuLivroCaixa_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuLivroCaixa.ItemClick
        FuncoesDados.TelaCadastroLivroCaixa(False, Configuracoes.Config.TemWEB)
    End Sub
    Private Sub btnMenuCadastroDescontos_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuCadastroDescontos.ItemClick
        FuncoesDados.TelaCadastroDesconto(False, Configuracoes.Config.TemWEB)
    End Sub
#End Region

#Region "CAIXAS - DESBLOQUEIA TELA"

    ''' <summary>
    ''' The menu path always goes through the password check and the user switch.
    ''' </summary>
    Private Sub btnMenuSeletorVendas_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuSeletorVendas.ItemClick
        telaVendas(True)
    End Sub

    ''' <summary>
    ''' With Password set, the current user code and name are saved, then the password screen and
    ''' the user switch must both succeed. If either fails, the method leaves before the form is
    ''' hidden or the timer changed.
    ''' </summary>
    Private Function telaVendas(ByVal Password As Boolean) As Boolean
        'HABILITAR BLOCO
        Dim ret As Boolean = False
        Dim old_usuario As String
        Dim old_senha As String
        Dim WEB As String = Nothing
        Try

            If Password Then
                old_usuario = Configuracoes.Config.ConfigUsuarioCodigo
                old_senha = Configuracoes.Config.ConfigUsuarioNome
                If Not FuncoesDados.TelaPassword(False, "ABERTURA DE CAIXA", "Visualizar", True) Then
                    ret = False
                    Exit Try
                End If
                'TROCA USUARIO
                If Not FuncoesDados.UsuarioTrocaLogado() Then
                    ret = False
                    Exit Try
                End If
            End If
            ' The timer is stopped and the form hidden while the sales screen has control. TemWEB
            ' is saved in WEB and forced to False for the duration.
            Timer1.Enabled = False
            Me.Hide()
            WEB = Configuracoes.Config.TemWEB
            Configuracoes.Config.TemWEB = False
            ' The gate licence sends control to the portaria screen instead of the sales selector.
            ' Only the selector path clears EncerraTelaVendas afterwards.
            If Not Licenca_Portaria Then
                FuncoesDados.TelaSeletorVenda(False, Me, False, Nothing)
                EncerraTelaVendas = False
            Else
                FuncoesDados.TelaPortaria()
            End If
            ' TemOriginalWEB is also set from the saved value, so both flags match after the sales
            ' screen returns.
            Configuracoes.Config.TemWEB = WEB
            Configuracoes.Config.TemOriginalWEB = WEB
            ' With a password, the saved user is restored and the main form returns. Without one,
            ' the terminal GUID is reset and the ECF is finalised when it was checked and OK. The
            ' method then exits leaving this form hidden and Timer1 off.
            If Password Then
                Configuracoes.Config.ConfigUsuarioNome = old_senha
                Configuracoes.Config.ConfigUsuarioCodigo = old_usuario
            Else
                If c_double(Licenca_TerminalServer) > 0 Then
                    terminalZeraGuid(Configuracoes.Config.ConexaoDados, NumeroPcExp)
                End If

                If TelaChecouECF Then
                    If ECF_OK Then FinalizaECF()
                End If
                Exit Try
            End If
            Me.Show()
            Timer1.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message)
            ' WEB is still Nothing when the failure came before the TemWEB swap, and then there is
            ' nothing to restore. On a password run the form is shown again and the timer
            ' restarted. On a passwordless run it stays hidden.
            If WEB IsNot Nothing Then
                Configuracoes.Config.TemWEB = WEB
                Configuracoes.Config.TemOriginalWEB = WEB
                If Password Then
                    Configuracoes.Config.ConfigUsuarioNome = old_senha
                    Configuracoes.Config.ConfigUsuarioCodigo = old_usuario
                    Me.Show()
                    Timer1.Enabled = True
                End If
            End If
        End Try
        Return ret
    End Function

#End Region

#Region "CHARTS"

    ''' <summary>
    ''' After the access check passes, any exception raised while creating or showing the chart form
    ''' is swallowed without a message.
    ''' </summary>
    Private Sub btnMenuGraficos_Geral_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnMenuGraficos_Geral.ItemClick
        If Not ComCLS.acessoConfirma("GRÁFICOS", Configuracoes.Config.ConfigUsuarioCodigo, Configuracoes.Config.ConfigGuidUsuario, "0", "0", "0", "1", False) Then
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Try
            Dim newFRM As New Frm_Grafico_Geral
            newFRM.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub


#End Region
    Private Sub btnMenuEnviarCadastroProdutos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEnviarCadastroProdutos.ItemClick
        ' The access test is inverted compared with the other handlers: the export runs inside the
        ' success branch, and refusal only shows the message.
        If ComCLS.acessoConfirma("ENVIAR CADASTRO DE PRODUTOS E COMPOSIÇÕES", Configuracoes.Config.ConfigUsuarioCodigo, Configuracoes.Config.ConfigGuidUsuario, "0", "0", "0", "1", False) Then
            FuncoesDados.TelaExportaProduto()
        Else
            MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)

        End If
    End Sub
End Class
