' Runs the quote entry screen as a DevExpress form. It loads the screen through FrmLoad, keeps the
' window maximized and the product column sized, and allows closing only when AllowClose is set.
' Keystrokes in the input box and the note-type combo go to AnalisaEsc, AnalisaEnter or
' AnalisaSetaParaBaixo, and the mode shown in lblOperacoes decides how typed text is used. After
' each action, HabilitaMenuOperacao works out which menus are enabled from Status, AcaoUsuario,
' OrcamentoOperacao, ImpressoECF and the number of listed products. ajustarRodape then rebuilds
' the footer key hints from those enabled flags.
Imports System.Threading
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports System.Windows.Forms
Imports GalreVia
Imports System.Data.DataSetExtensions
Imports FuncoesDados
Imports ComBematech
Imports System.Runtime.InteropServices
Imports EmissorEletronico
Imports System.Reflection.MethodBase
Imports System.Reflection
Imports TalraRel.Funcoes
Imports System.Data.SqlClient
Imports MisterchefOF
Imports ClassesMisterChefNet.ClasseBuscaProduto
Imports RalreTix
Imports ElroTor


Partial Public Class FRM_Orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    '############## VARIAVEIS DO FORMULÁRIO ###############

    ' Este campo deve ser reinicializado, sempre, para praticar o fluxo do programa.
    '   0 = desbloqueia todos os recursos de consulta ao cliente (busca na barra)
    '   1 = já abriu uma comanda/ficha e está preenchendo o cabeçalho do caixa.

    'Variável controle nativa do programa caixa.
    'Deve ser reinicializada toda vez que inicializar uma nova venda e marcar "New Venda as True"
    '   0-NewVenda = True 1-Prepara a Venda 2-Venda iniciada: avança todo processo da operação,
    '   NovaVenda    Consulta Cliente, Informa Cliente, Consulta Produto, Informa Produto.

    ' Se True, já foi enviado algo para o ECF neste orçamento! Vai bloquear clientes,
    '   produtos, cancelar itens e avisar o vendedor para cancelar o DAV caso de erro.

#Region " EVENTOS DO FORMULÁRIO "

    '################ EVENTOS DO FORMULÁRIO ################
    Private Sub FRM_Orcamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form starts in the Normal state so that the later MaximizarJanela call in FrmLoad
        ' sees a change to Maximized and runs FrmEvento.
        Me.WindowState = FormWindowState.Normal
        ' Registers the skin assembly with the DevExpress skin manager so the skins it contains
        ' can be used by the form's controls.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try
            ' FrmLoad returns False when company configuration fails or when it catches an
            ' exception, because a Boolean function that reaches its end without Return gives
            ' False. In that case the form is torn down here.
            If Not FrmLoad() Then
                '28/05/09
                ComCLS.FrmVenda = Nothing
                ' AllowClose must be True before Close is called; otherwise the Closing handler
                ' sets e.Cancel and the form stays open.
                AllowClose = True

                'Desativa Timer
                Me.timer_Orcamento.Enabled = False
                Me.Close()
                ' Close only queues the shutdown, so the handler must stop here rather than carry
                ' on with a form that is closing.
                Exit Sub
            End If
        Catch ex As Exception
            'Mensagem de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes the product column width on every paint so the column takes up whatever width the
    ''' window gains or loses.
    ''' </summary>
    Private Sub FRM_Orcamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        '[PROPRIEDADE A]
        If Me.Width > 820 Then
            ' Above 820 pixels the column grows only past 1030, with 125 as the floor. At 1230 the
            ' width is 125 + 200 = 325; at 900 it is Max(125, -5) = 125.
            Me.ColunaProduto.Width = Math.Max(125, 125 + (Me.Width - 1030))
        Else
            ' At or below 820 the width tracks an 800 pixel base with no floor. At 810 the width
            ' is 135, and at 700 it is 125 - 100 = 25.
            Me.ColunaProduto.Width = 125 + (Me.Width - 800)
        End If
    End Sub

    ''' <summary>
    ''' Every close request, including the window's own close box, is refused unless AllowClose has
    ''' been set first.
    ''' </summary>
    Private Sub FRM_Orcamento_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try

            If Me.AllowClose Then
                e.Cancel = False
                Exit Sub
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            'Mensagem de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me)
        End Try


    End Sub

    ''' <summary>
    ''' FrmEvento runs only when the window moves into the maximized state. The assignment after the
    ''' If sets Maximized again either way.
    ''' </summary>
    Private Sub MaximizarJanela()
        If Me.WindowState <> FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            FrmEvento()
        End If
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' After loading, any resize, such as a restore or a minimize, is forced back to maximized. The
    ''' carregouForm check keeps this from running while FrmLoad is still setting up the form.
    ''' </summary>
    Private Sub FRM_Orcamento_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If carregouForm Then
            MaximizarJanela()
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Dispatches keys from the single input box. Left moves focus to the product list, and any
    ''' error from that is ignored.
    ''' </summary>
    Private Sub txtInputDado_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtInputDado.KeyDown
        Try
            If e.KeyCode = Keys.Left Then
                Try
                    lstProduto.Focus()
                Catch ex As Exception
                End Try
            ElseIf e.KeyValue = Keys.Escape Then 'Esc
                ' Esc, Enter and Down each disable the box before calling their handler, then pass
                ' the box to LimpaeFoco once the handler returns.
                Me.txtInputDado.Enabled = False
                e.Handled = False
                AnalisaEsc()
                FuncoesDados.LimpaeFoco(Me.txtInputDado)
            ElseIf e.KeyValue = Keys.Enter Then 'Enter
                Me.txtInputDado.Enabled = False 'Sempre
                e.Handled = False
                AnalisaEnter()
                FuncoesDados.LimpaeFoco(Me.txtInputDado)
                ' Only Enter refreshes the menus here, because it is the key that can change the
                ' quote's state. Esc and Down leave the menus as they were.
                Me.HabilitaMenuOperacao()
            ElseIf e.KeyValue = Keys.Down Then 'Seta para baixo
                Me.txtInputDado.Enabled = False 'Sempre
                e.Handled = False
                AnalisaSetaParaBaixo()
                FuncoesDados.LimpaeFoco(Me.txtInputDado)
            ElseIf e.KeyValue = Keys.Space Then 'Space
                ' In "Código" mode, Space opens the product search instead of typing a space. In
                ' any other mode, Handled stays False and the space reaches the box.
                If lblOperacoes.Text.Equals("Código") Then
                    btnMenuConsultaProduto_ItemClick(sender, Nothing)
                Else
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            'Mensagem de erro
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try
    End Sub

    ''' <summary>
    ''' Fires on every key release in "Código" mode, including arrows and Enter, and passes the
    ''' box's current text to SelecionaProdutoDigitado.
    ''' </summary>
    Private Sub txtInputDado_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtInputDado.KeyUp
        Try
            Select Case lblOperacoes.Text
                Case "Código"
                    ' The CType requires txtInputDado to be a TextBox or a type derived from it.
                    ' Otherwise the cast throws, and the error is logged.
                    SelecionaProdutoDigitado(CType(txtInputDado, TextBox).Text)
                    Exit Sub
            End Select
        Catch ex As Exception
            'Mensagem de erro
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' When the box is emptied in "Código" mode, lblExibicao is cleared as well, so it no longer
    ''' shows the last product looked up.
    ''' </summary>
    Private Sub txtInputDado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInputDado.TextChanged
        Try
            Select Case lblOperacoes.Text
                Case "Código"
                    If CType(txtInputDado, TextBox).Text = "" Then
                        Me.lblExibicao.Text = ""
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
            'Mensagem de erro
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            CloseFRM()

        Catch ex As Exception
            'Mensagem de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    '################ EVENTOS Menu ################
    Private Sub btnMenuConsultaCliente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConsultaCliente.ItemClick
        ' If the client search is abandoned or fails, nothing changes. On success the screen moves
        ' into "Código" mode, which the KeyDown, KeyUp and TextChanged handlers check.
        If Not TelaPesquisa("", True) Then
            Exit Sub
        End If

        MudaStatusDigitacao(Me.lblOperacoes, Me.txtInputDado, "Código", 14, String.Empty, False)
        ' AcaoUsuario 2 marks item entry. In HabilitaMenuOperacao this disables client search and
        ' allows product search.
        Me.AcaoUsuario = 2
        HabilitaMenuOperacao()
    End Sub

    Private Sub btnMenuCancelaOrcamento_ItemClick(ByVal sender As Object, _
                                                      ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaOrcamento.ItemClick

        ' A password is required before anything else. Answering No to the confirmation exits
        ' without clearing the screen.
        If Not TelaPassword(False, "CANCELAR ORÇAMENTO", "Gravar", True) Then
            Exit Sub
        End If

        ' Only a quote with Status 0 is actually cancelled. For any other status, FrmErase still
        ' clears the screen once the password is accepted.
        If Status = 0 Then
            If MsgBox("Confirma o cancelamento do Orçamento Nº: " & OrcamentoAtual.Numero & " ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                Exit Sub
            End If

            CancelaOrcamento()
        End If

        FrmErase()
    End Sub

    Private Sub btnMenuConsultaEstoque_ItemClick(ByVal sender As Object, _
                                            ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConsultaEstoque.ItemClick
        Me.PesquisaEstoque()

    End Sub

    Private Sub pbMenuConsultaCliente_Disposed(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub btnMenuGravaOrcamento_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                    Handles btnMenuGravaOrcamento.ItemClick

        FrmErase()

    End Sub

    Private Sub btnMenuCancelaItem_ItemClick(ByVal sender As Object, _
                                             ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaItem.ItemClick

        CancelaItem()
    End Sub

    Private Sub btnMenuConsultaProduto_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConsultaProduto.ItemClick
        PesquisaProduto()
    End Sub

    ''' <summary>
    ''' The selected quote is read from the dialog before Dispose, because it has to be taken while
    ''' the dialog object is still live. Closing the dialog without a selection leaves the current
    ''' screen unchanged.
    ''' </summary>
    Private Sub btnMenuConsultarOrcamento_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConsultarOrcamento.ItemClick
        Dim ConsultaOrcamento As New FRM_Consulta_Orcamento 'Classe Form
        ConsultaOrcamento.ShowDialog() ' Chama o form

        If Not ConsultaOrcamento.OrcamentoSelecionado Is Nothing Then
            PopulaOrcamento(ConsultaOrcamento.OrcamentoSelecionado)
        End If

        ConsultaOrcamento.Dispose()
        ConsultaOrcamento = Nothing ' Libera a memória
    End Sub

    Private Sub btnMenuEnviarEmail_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEnviarEmail.ItemClick
        Dim ConsultaOrcamento As New FRM_Consulta_Orcamento 'Classe Form
        ' Uses the same report call as the print path, but with False as the first argument.
        ConsultaOrcamento.GerarRelatorio(False, OrcamentoAtual.Numero, OrcamentoAtual.CodigoLoja)
        ConsultaOrcamento = Nothing ' Libera a memória
    End Sub

    Private Sub btnMenuImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimir.ItemClick

        ' Decides between printing on the ECF and printing a report. If
        ' Config_Controle_Impressao_DAV_ECF is True, the ECF is always used. If it is False and
        ' the ECF is OK, the user is asked. If it is False and the ECF is not OK, the report is
        ' produced.
        Dim ImprimirVendaNoECF As Boolean = False

        If Not Config.Config_Controle_Impressao_DAV_ECF And FuncoesDados.ECF_OK Then
            If MsgBox("Deseja efetuar impressão via ECF ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                ImprimirVendaNoECF = True
            End If
        ElseIf Config.Config_Controle_Impressao_DAV_ECF Then
            ImprimirVendaNoECF = True
        End If


        If ImprimirVendaNoECF Then
            ' The forced ECF path has not checked the device yet, so the check is repeated here
            ' before anything is sent.
            If Not FuncoesDados.ECF_OK Then
                MsgBox("Falha na checagem do ECF!", MsgBoxStyle.Critical, Config.paf_nome)

                Exit Sub
            End If

            ' If the DAV cannot be issued, the quote is not marked as printed, so items can still
            ' be cancelled.
            If Not PedidoFuncoesFiscais.EmitirDAV(OrcamentoAtual.Numero, False) Then
                MsgBox("Falha ao emitir Cotação de Vendas no ECF!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If

            ' Both flags are set. The form's ImpressoECF makes HabilitaMenuOperacao disable Cancel
            ' Item, product search and the input box from now on.
            OrcamentoAtual.ImpressoECF = True
            Me.ImpressoECF = True

            AcaoUsuario = 2

            txtInputDado.Text = String.Empty
            HabilitaMenuOperacao()
            Exit Sub
        End If


        ' This is the non-ECF path. The True argument is the only difference from the e-mail call.
        Dim ConsultaOrcamento As New FRM_Consulta_Orcamento 'Classe Form
        ConsultaOrcamento.GerarRelatorio(True, OrcamentoAtual.Numero, OrcamentoAtual.CodigoLoja)
        ConsultaOrcamento = Nothing ' Libera a memória

    End Sub

    Private Sub btnMenuAprovar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAprovar.ItemClick
        AprovaOrcamento()
    End Sub

    Private Sub btnMenuLimpar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpar.ItemClick

        Try

            FrmErase()

        Catch ex As Exception
            'Mensagem de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub

    ' Exibe as horas da venda.
    Private Sub timer_Orcamento_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles timer_Orcamento.Elapsed
        ' Refreshes the clock shown in txtHora with a two-digit day, month and year and a 24-hour
        ' time on each timer tick.
        txtHora.Text = Format(Now, "dd/MM/yy HH:mm")
    End Sub

    '################ EVENTOS DA BARRA BUSCA ################
    Private Sub cbTipoNota_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTipoNota.KeyDown
        ' Mirrors the input box's Esc and Enter handling for the note-type combo. Unlike the input
        ' box, Enter here does not refresh the menus, and Left, Down and Space are not handled.
        Try
            If e.KeyValue = Keys.Escape Then 'Esc
                Me.txtInputDado.Enabled = False
                e.Handled = False
                AnalisaEsc()
                FuncoesDados.LimpaeFoco(Me.txtInputDado)
            ElseIf e.KeyValue = Keys.Enter Then 'Enter
                Me.txtInputDado.Enabled = False 'Sempre
                e.Handled = False
                AnalisaEnter()
                FuncoesDados.LimpaeFoco(Me.txtInputDado)
            End If
        Catch ex As Exception
            'Mensagem de erro
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try
    End Sub

#Region " NOVO CÓDIGOS "

    ''' <summary>
    ''' Returns True only after every setup step has finished. An early Exit Function or a caught
    ''' exception returns False, which makes the Load handler close the form.
    ''' </summary>
    Function FrmLoad() As Boolean
        '############################################# NOVO CÓDIGO ######################
        '[ PROPRIEDADE A ]                                                               #
        ' CONFIGURAÇÃO EMPRESA - MR CHEF                                                 #
        '################################################################################

        Try

            '######################################################
            '### Efetua configuração geral das telas da Empresa  ##
            '######################################################
            If Not ComCLS.ConfiguracaoMrCHEF(False, True) Then
                ' If the company configuration fails, the function exits with its default False
                ' and the form closes.
                Exit Function
            End If

            '#####################################
            '### BLOQUEIO DE MENUS ESPECÍFICOS  #
            '#####################################
            FuncoesDados.BloqueiaMenu(Me.btnMenuVisualizaRecebimentos)
            ' These menus, together with btnMenuVisualizaRecebimentos above, are passed to
            ' BloqueiaMenu when the screen is set up.
            FuncoesDados.BloqueiaMenu(Me.btnMenuVisualiza_Ultimo_Recebimento)
            FuncoesDados.BloqueiaMenu(Me.btnMenuResumo_Movimento)
            FuncoesDados.BloqueiaMenu(Me.btnMenuReimprimeCaixas)
            FuncoesDados.BloqueiaMenu(Me.btnMenuSangria)
            FuncoesDados.BloqueiaMenu(Me.btnMenuTroco_Extra)
            FuncoesDados.BloqueiaMenu(Me.btnMenuRetiradaCaixa)
            FuncoesDados.BloqueiaMenu(Me.btnMenuFiscalReducaoZ)

            '###################################################################
            ' 1 - Ativa focos de inicialização 
            ' 2 - Inicializa variáveis Globais dos FORMs e PROCESSOs             
            '###################################################################
            Me.Focus()
            ' Client search starts by phone. This matches ValidaEmDigitacao, which accepts only
            ' the Telefone, CPF and CNPJ modes as "not editing".
            Me.TipoBuscaCliente = TalraRel.TipoBuscaCliente.Telefone

            '###########################################################################
            ' APONTA PARA LOJA LOGADA
            '###########################################################################
            Me.codigoLoja = ClasseFuncoesGerais.ConfigLoja

            '######################################################
            '##    INICIALIZA STATUS DA VENDA                    ###
            '######################################################

            Me.txtHora.Text = Format(Now, "dd/MM/yy HH:mm")
            ' The clock timer starts here. The failed-load path in the Load handler disables it
            ' again.
            Me.timer_Orcamento.Enabled = True
            Me.txtOperador.Text = Config.ConfigUsuarioNome

            Me.lblBarraNomeProprietario.Text = (Config.ConfigNomeFantasia)

            '###########################################################################
            '    INCLUSÃO COMBO TIPO NOTA
            '###########################################################################
            Me.cbTipoNota.Items.Clear()
            ' The four note types get the values 1 to 4, and SelectedIndex 0 selects "Venda" as
            ' the default. DisplayMember and ValueMember name properties of ItemCombo.
            Me.cbTipoNota.Items.Add(New ItemCombo(1, "Venda"))
            Me.cbTipoNota.Items.Add(New ItemCombo(2, "Comodato"))
            Me.cbTipoNota.Items.Add(New ItemCombo(3, "Consignação"))
            Me.cbTipoNota.Items.Add(New ItemCombo(4, "Bonificação"))
            Me.cbTipoNota.DisplayMember = "DisplayMember"
            Me.cbTipoNota.ValueMember = "ValueMember"
            Me.cbTipoNota.SelectedIndex = 0


            ' FrmErase resets the screen to an empty quote before the form is shown.
            FrmErase()

            Me.Show()
            Me.Focus()

            ' Maximizing happens before carregouForm is set, so the Resize events it raises do not
            ' call MaximizarJanela again.
            MaximizarJanela()

            carregouForm = True

            ' The online stock setting is saved in estoqueOnlineTemp and then forced to True for
            ' as long as this screen is in use.
            estoqueOnlineTemp = Config.Config_Vendas_Baixar_Estoque_OnLine
            Config.Config_Vendas_Baixar_Estoque_OnLine = True

            Return True
        Catch ex As Exception
            'Mensagem de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try

    End Function

    ''' <summary>
    ''' Sets each menu's Enabled flag from the current state and then rebuilds the footer. Example:
    ''' with 3 products, Status 0, AcaoUsuario 2 and no ECF print, the Email, Print, Approve, Save,
    ''' Cancel Quote, Cancel Item, Stock and Totals menus are on. Client search and Clear are off,
    ''' and quote lookup is off because AcaoUsuario is neither 1 nor 3.
    ''' </summary>
    Private Function HabilitaMenuOperacao()


        Dim qtdeProdutos As Integer = Me.lstProduto.Items.Count


        ' Looking up a saved quote is allowed only when OrcamentoOperacao is 0 and AcaoUsuario is
        ' 1 or 3.
        Me.btnMenuConsultarOrcamento.Enabled = (OrcamentoOperacao = 0 And (AcaoUsuario = 3 Or AcaoUsuario = 1))

        Me.btnMenuEnviarEmail.Enabled = (qtdeProdutos > 0 And Status = 0)
        Me.btnMenuImprimir.Enabled = (qtdeProdutos > 0 And Status = 0)
        ' This overrides the line above. When ECF printing is mandatory and the ECF check fails,
        ' printing is disabled, matching the check in btnMenuImprimir.
        If Config.Config_Controle_Impressao_DAV_ECF And Not FuncoesDados.ECF_OK Then
            Me.btnMenuImprimir.Enabled = False
        End If
        Me.btnMenuAprovar.Enabled = (qtdeProdutos > 0 And Status = 0)

        ' Saving needs at least one product, a Status other than 1 or 2, and an AcaoUsuario other
        ' than 1.
        Me.btnMenuGravaOrcamento.Enabled = ((qtdeProdutos > 0 And (Status <> 2 And Status <> 1)) And Not (AcaoUsuario = 1))

        'Menu Cancela Orçamento
        Me.btnMenuCancelaOrcamento.Enabled = (qtdeProdutos > 0 And Status = 0) And (AcaoUsuario = 0 Or AcaoUsuario = 2 Or AcaoUsuario = 3)


        'Item Cancela Item
        Me.btnMenuCancelaItem.Enabled = (qtdeProdutos > 0 And Status = 0) And Not ImpressoECF

        Me.btnMenuConsultaCliente.Enabled = Not AcaoUsuario = 2 And OrcamentoOperacao = 0
        Me.btnTotaisPorTipo.Enabled = qtdeProdutos > 0
        ' Product search needs item-entry mode (AcaoUsuario 2), the "Código" label, a Status other
        ' than 1 or 2, and no ECF print yet.
        Me.btnMenuConsultaProduto.Enabled = AcaoUsuario = 2 And lblOperacoes.Text = "Código" And Not Status = 2 And Not Status = 1 And Not ImpressoECF
        Me.btnMenuConsultaEstoque.Enabled = qtdeProdutos > 0 And Not Status = 2 And Not Status = 1

        Me.txtInputDado.Enabled = Status = 0 And Not ImpressoECF

        ' Clear is available whenever Status is not 0. It is also available for an empty quote in
        ' item entry: Status 0, AcaoUsuario 2 and 0 products turn it on, while 1 product turns it
        ' off.
        Me.btnMenuLimpar.Enabled = Status <> 0 Or ((AcaoUsuario = 2) And (qtdeProdutos = 0))

        ajustarRodape()

    End Function

    ''' <summary>
    ''' Builds the footer hints from the Enabled flags alone, so it must run after those flags are
    ''' set. Each hint ends with " | ", which leaves a trailing separator.
    ''' </summary>
    Private Sub ajustarRodape()
        'Habilita Botões Rodapé

        txtVersaoAtual.Text = " "

        If Me.btnMenuEnviarEmail.Enabled Then
            txtVersaoAtual.Text &= "F1 - Enviar E-mail | "
        End If
        If Me.btnMenuConsultarOrcamento.Enabled Then
            txtVersaoAtual.Text &= "F2 - Consultar Orçamento | [seta p/ baixo] - Mudar Tipo Consulta | "
        End If
        If Me.btnMenuImprimir.Enabled Then
            txtVersaoAtual.Text &= "F3 - Imprimir | "
        End If
        If Me.btnMenuAprovar.Enabled Then
            txtVersaoAtual.Text &= "F4 - Aprovar | "
        End If
        If Me.btnMenuGravaOrcamento.Enabled Then
            txtVersaoAtual.Text &= "F5 - Gravar | "
        End If

        If Me.btnMenuCancelaOrcamento.Enabled Then
            txtVersaoAtual.Text &= "F6 - Cancelar Pedido | "
        End If
        If Me.btnMenuCancelaItem.Enabled Then
            txtVersaoAtual.Text &= "F7 - Cancelar Item | "
        End If
        If Me.btnMenuConsultaCliente.Enabled Then
            txtVersaoAtual.Text &= "F8 - Consultar Cliente | "
        End If
        If Me.btnMenuConsultaProduto.Enabled Then
            txtVersaoAtual.Text &= "F9 - Consultar Produto | "
        End If
        If Me.btnMenuConsultaEstoque.Enabled Then
            txtVersaoAtual.Text &= "F10 - Consultar Estoque | "
        End If
        If Me.btnTotaisPorTipo.Enabled Then
            txtVersaoAtual.Text &= "F11 - Consultar Totais por Tipo de Nota | "
        End If

        If Me.btnMenuLimpar.Enabled Then
            txtVersaoAtual.Text &= "[Ctrl + L] - Limpar Tela | "
        End If
    End Sub

    ''' <summary>
    ''' Returns True only while the label shows a client search mode (Telefone, CPF or CNPJ).
    ''' Otherwise it shows a message and returns False: "leave the quote" when Clear is enabled,
    ''' "save the quote" when it is not.
    ''' </summary>
    Private Function ValidaEmDigitacao(Optional ByVal ComJump As Boolean = False) As Boolean
        '############# NOVO CÓDIGO ###############
        '[ PROPRIEDADE A ]                       #
        ' Sub foi criada.                        #
        '#########################################
        Try

            If Me.lblOperacoes.Text <> "Telefone" And Me.lblOperacoes.Text <> "CPF" And Me.lblOperacoes.Text <> "CNPJ" Then
                If Me.btnMenuLimpar.Enabled Then
                    MsgBox("Saia do orçamento primeiro...", MsgBoxStyle.Information, Config.paf_nome)
                Else
                    MsgBox("Grave o orçamento primeiro...", MsgBoxStyle.Information, Config.paf_nome)
                End If
                Exit Function
            End If
            Return True
        Catch ex As Exception
            'Mensagem de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Runs ORCAMENTO_TOTAIS with the current quote number and the store code. It fills the total,
    ''' subtotal, discount and delivery-fee boxes from the first row of the last result set.
    ''' </summary>
    Private Function BuscaTotais(ByVal OrcamentoId As Integer)
        'NEW 18/08/08  - 
        'OBJETIVO - CAPTURA VALOR TOTAL DO ORÇAMENTO ################################

        Dim ds_Orcamentos As DataSet

        Dim SqlDados As String = "Execute [ORCAMENTO_TOTAIS] "
        SqlDados &= FuncoesDados.crtNumero(OrcamentoAtual.Numero)
        SqlDados &= "," & FuncoesDados.crtNumero(codigoLoja)

        ds_Orcamentos = New DataSet
        ds_Orcamentos = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, SqlDados, False, True)
        ' The last table is used, so only the final result set returned by the procedure is read.
        Dim NovoDsCount As Integer = ds_Orcamentos.Tables.Count - 1

        If ds_Orcamentos.Tables(NovoDsCount).Rows.Count = 0 Then

            ' When no row comes back, all four boxes show zero.
            txtTotal.Text = "0,00"
            txtSubtotal.Text = "0,00"
            txtDesconto.Text = "0,00"
            txtTaxaEntrega.Text = "0,00"
        Else
            If Not IsDBNull(ds_Orcamentos.Tables(NovoDsCount).Rows(0).Item("SUBTOTAL")) Then
                ' Format applies the current culture. For example, 1234567.5 shows as
                ' "1.234.567,50" under pt-BR. Each column that is DBNull falls back to the literal
                ' "0,00".
                txtSubtotal.Text = Format(Convert.ToDecimal(ds_Orcamentos.Tables(NovoDsCount).Rows(0).Item("SUBTOTAL")), "###,###,##0.00")
            Else
                txtSubtotal.Text = "0,00"
            End If

            If Not IsDBNull(ds_Orcamentos.Tables(NovoDsCount).Rows(0).Item("TOTAL")) Then
                txtTotal.Text = Format(Convert.ToDecimal(ds_Orcamentos.Tables(NovoDsCount).Rows(0).Item("TOTAL")), "###,###,##0.00")
            Else
                txtTotal.Text = "0,00"
            End If

            If Not IsDBNull(ds_Orcamentos.Tables(NovoDsCount).Rows(0).Item("VALOR_ENTREGA")) Then
                txtTaxaEntrega.Text = Format(Convert.ToDecimal(ds_Orcamentos.Tables(NovoDsCount).Rows(0).Item("VALOR_ENTREGA")), "###,###,##0.00")
            Else
                txtTaxaEntrega.Text = "0,00"
            End If

            If Not IsDBNull(ds_Orcamentos.Tables(NovoDsCount).Rows(0).Item("DESCONTO")) Then
                txtDesconto.Text = Format(Convert.ToDecimal(ds_Orcamentos.Tables(NovoDsCount).Rows(0).Item("DESCONTO")), "###,###,##0.00")
            Else
                txtDesconto.Text = "0,00"
            End If

        End If

    End Function

    ''' <summary>
    ''' Does nothing when there is no current quote or its number is 0. Otherwise it opens the
    ''' subtotal dialog modally for that quote and the logged-in store.
    ''' </summary>
    Private Sub MostraSubtotal()

        If IsNothing(OrcamentoAtual) Then Exit Sub
        If OrcamentoAtual.Numero = 0 Then Exit Sub

        Dim VisualizaSubTotal As New FRM_SubTotais 'Classe Form

        VisualizaSubTotal.TotaisOrcamento(OrcamentoAtual.Numero, Convert.ToInt32(ClasseFuncoesGerais.ConfigLoja))

        VisualizaSubTotal.ShowDialog() ' Chama o form

    End Sub

End Class
