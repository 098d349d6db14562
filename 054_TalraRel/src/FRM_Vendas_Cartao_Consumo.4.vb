' Gets the card or table sales form ready for use. First it loads the system configuration. Then
' it clears what this terminal left behind in the movement and closed-accounts tables, sets up the
' grouped-list columns and header labels for table mode or card mode, and turns each menu item on
' or off from configuration flags and the terminal licence. The terminal's pending rows are keyed
' by the negated terminal number in the Mesa column, so the cleanup must finish before any sale
' starts. Each header label's Left is chained from the previous label's Left plus Width, so label
' widths have to match the list columns added next to them.
Imports ClassesMisterChefNet
Imports Taldavia.Impressao
Imports System.Data.SqlClient
Imports Controles
Imports System.IO.Ports
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports ClassesMisterChefNet.Configuracoes
Imports RenroNex
Imports ProcPAF
Imports Taldavia.Impressao.ImpressorasTermicas.MessageSender
Imports System.ServiceModel
Imports EmissorEletronico
Imports ClassesMisterChefNet.claSetores
Imports SegurancaMisterChef
Imports TorneVan
Imports DevExpress.XtraEditors.Filtering.Templates
Imports TecladoTouch
Imports Fidelidade
Imports System.Reflection.Assembly
Imports Microsoft.SqlServer.Management.Smo
Imports System.Drawing.Image
Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after every setup step has finished and carregouForm has been set. When
    ''' ModoBackGround is True, the form is configured and maximised, but this method does not show
    ''' or focus it.
    ''' </summary>
    Public Function PageLoad(Optional ByVal ModoBackGround As Boolean = False) As Boolean


        Me.Focus()
        ' Only the last step sets this to True. The Exit Function paths below end with the
        ' function's own implicit result, which is also False because it is never assigned.
        Dim retorno As Boolean = False
        Try
            FormularioProgramaErro = "Vendas Cartão"
            ExeProgramaErro = "TalraRel"
            Dim NumNota As String
            ' All of the setup depends on this configuration load. If the load reports failure,
            ' the whole block is skipped and the method returns False without showing any message.
            Dim USucesso As Boolean = ComCLS.ConfiguracaoMrCHEF(False, True)
            If USucesso Then
                Call CarregaInicio()
                lblRodapeHora.Text = Format(Now(), "dd/MM/yy HH:mm")
                Timer1.Enabled = True
                TefAtivado = False
                ' Runs with the same terminal number that keys every cleanup query below, before
                ' any product or account cleanup happens.
                Call FrmErase(0, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero)
                Call LimpaeFoco(txtInputDado, True)

                lblRodapetxtOperador.Text = ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome
                lblBarraNomeProprietario.Text = ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia

                ' The Then branch is empty, so only a failure does anything here. A failure shows
                ' a critical message asking for a restart and ends the method with a False result.
                If ClassesMisterChefNet.Pdv.Pdv.ProdutoCanceloF8(0, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero, ComCLS) = True Then
                Else
                    MsgBox("Erro ao cancelar os produtos não encerrados. Feche o sistema e abra-o novamente !", MsgBoxStyle.Critical, Config.paf_nome)
                    Exit Function
                End If

                ' Deletes this terminal's pending movement lines, which are stored under Mesa
                ' equal to the negated terminal number (terminal 3 gives Mesa = -3). Only lines
                ' not yet tied to a counter or delivery coupon are deleted; coupon-bound lines
                ' survive and are moved further down.
                If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "DELETE FROM [Movimentação] WHERE [Mesa] = " & (ClassesMisterChefNet.Configuracoes.Config.TerminalNumero * -1) & " AND [Nº Cupom Entrega] IS NULL" & " AND [Nº Cupom Balcão] IS NULL", False) = True Then
                Else
                    MsgBox("Erro ao cancelar os produtos não encerrados, feche o sistema e abra-o novamente !", MsgBoxStyle.Critical, Config.paf_nome)
                    Exit Function
                End If

                ' Looks for a closed account still parked under this terminal's negative Mesa and
                ' reads its coupon number into NumNota. Only when no movement line carries that
                ' number as a counter coupon or a delivery coupon is the account cancelled.
                If ComCLS.ProcuraCampos1("Nº Cupom", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT [Nº Cupom] FROM [Contas Fechadas] WHERE Mesa = " & (ClassesMisterChefNet.Configuracoes.Config.TerminalNumero * -1), False) = True Then
                    NumNota = ComCLS.Retorno1
                    If ComCLS.ProcuraCampos1("Nº Cupom Balcão", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT [Nº Cupom Balcão] FROM [Movimentação] WHERE [Nº Cupom Balcão] = " & NumNota, False) = False Then
                        If ComCLS.ProcuraCampos1("Nº Cupom Entrega", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT [Nº Cupom Entrega] FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & NumNota, False) = False Then
                            ' The cancellation uses the same negated terminal number as the
                            ' queries, a fixed cleanup reason, the current user, and the
                            ' cash-register date and number from configuration.
                            ComCLS.NumeroCancelaConta(Config.ConexaoDadosLocal, Config.ConexaoDados, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero * -1, "LIMPEZA DE ABERTURA DO PROGRAMA", ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome, ConfigLoja, Now, ClassesMisterChefNet.Configuracoes.Config.ConfigDataCaixa, False, ClassesMisterChefNet.Configuracoes.Config.CaixaNumero, ComCLS.FrmVenda, True, Nothing, "", "")

                        End If
                    End If
                End If

                ' The next four updates move the remaining rows off this terminal's key.
                ' Counter-coupon lines and closed accounts with Nº Pessoas 1 go to -9999;
                ' delivery-coupon lines and accounts with Nº Pessoas 0 go to -8888. They run after
                ' the delete and the cancellation, so only coupon-bound rows are left to move. Any
                ' failed update ends the method with False and shows no message.
                If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "UPDATE Movimentação SET Mesa = -9999 WHERE Mesa = " & (ClassesMisterChefNet.Configuracoes.Config.TerminalNumero * -1) & " AND [Nº Cupom Balcão] IS NOT NULL", False) = False Then
                    retorno = False
                    Exit Function
                End If
                If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "UPDATE [Contas Fechadas] SET Mesa = -9999 WHERE Mesa = " & (ClassesMisterChefNet.Configuracoes.Config.TerminalNumero * -1) & " AND [Nº Pessoas] = 1", False) = False Then
                    retorno = False
                    Exit Function
                End If

                If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "UPDATE Movimentação SET Mesa = -8888 WHERE Mesa = " & (ClassesMisterChefNet.Configuracoes.Config.TerminalNumero * -1) & " AND [Nº Cupom Entrega] IS NOT NULL", False) = False Then
                    retorno = False
                    Exit Function
                End If
                If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "UPDATE [Contas Fechadas] SET Mesa = -8888 WHERE Mesa = " & (ClassesMisterChefNet.Configuracoes.Config.TerminalNumero * -1) & " AND [Nº Pessoas] = 0", False) = False Then
                    retorno = False
                    Exit Function
                End If
                ' The columns are rebuilt from nothing on every load, so calling PageLoad again
                ' does not append a second set of columns.
                ListaAgrupadas.Columns.Clear()
                ' Table mode. The list shows only the table number, plus a Limite column when the
                ' limit option is on. Every other header label is set to Nullo.
                If UCase(ComCLS.FrmVenda) = "MESA" Then
                    lblMesa.Text = "Mesa:"
                    lblTotalAberto.Text = "Total de Mesa(s):"
                    lblHeader2Cartao.Text = "Mesa"
                    lblHeader2Nome.Text = Nullo
                    lblHeader2Limite.Text = Nullo
                    lblHeader2ConsMinimo.Text = Nullo
                    lblHeader2Consumido.Text = Nullo
                    lblHeader2DifConsumacao.Text = Nullo
                    lblHeader2Sexo.Text = Nullo
                    lblHeader2VIP.Text = Nullo
                    ListaAgrupadas.Columns.Add("Cartão", 100, HorizontalAlignment.Left)
                    lblHeader2Cartao.Width = 100
                    lblHeader2Cartao.Left = lstProduto.Left
                    ' The limit header reuses the lblHeader2Nome label, placed directly after the
                    ' 100-wide first header.
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Limite Then
                        lblHeader2Nome.Text = "Limite"
                        ListaAgrupadas.Columns.Add("Limite", 140, HorizontalAlignment.Left)
                        lblHeader2Nome.Width = 140
                    End If
                    lblHeader2Nome.Left = lblHeader2Cartao.Left + lblHeader2Cartao.Width
                    ' All five *Nada boxes are hidden in table mode, whatever the hide-total
                    ' option says.
                    txtSubtotalNada.Visible = False
                    txtServicoNada.Visible = False
                    txtDescontoNada.Visible = False
                    txtDiferencaConsumoNada.Visible = False
                    txtTotalNada.Visible = False

                    'Titulos dos menus PAF
                    btnMenuConferenciaMesa.Caption = "Imprimir Conferência de Produtos"
                    btnMenuReaberturaConta.Caption = "Reabrir a Conta da Mesa"
                    btnMenuTransferencia.Caption = "Transferência de Mesa"
                    btnMapaMesaCartao.Caption = "&Mapa de Mesas"
                    btnMenuLiberarMesaCartao.Caption = "Liberar Mesa Travada"

                    ' In table mode, transfer is always available on F7. The card-only features
                    ' below are blocked.
                    Call DesbloqueiaMenu(btnMenuTransferencia, System.Windows.Forms.Shortcut.F7)

                    'BLOQUEIO DE MENU
                    Call BloqueiaMenu(btnMenuCadastro_Portaria)
                    Call BloqueiaMenu(btnMenuProcura_Portaria)
                    Call BloqueiaMenu(btnMenuGerar_Cartoes)
                    Call BloqueiaMenu(btnMenuConsultaCredito)

                    btnMenuVisualizaMesaGeral.Caption = "Visualiza Mesas (Abertas, Fechadas e Recebidas)"
                    Call BloqueiaMenu(btnMenuProcuraCartaoPessoa)

                    Call BloqueiaMenu(btnMenuCartoes_Bloqueados)
                Else
                    'Labels do CARTÃO
                    lblMesa.Text = "Cartão:"
                    lblTotalAberto.Text = "Total de Cartões:"

                    ' Card mode with portaria registration or card generation uses the full
                    ' customer layout: Cartão, a hidden Código Cliente, Nome Cliente, Limite,
                    ' Consumação, Consumido, Diferença Consumação, Sexo and VIP.
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cadastro_Portaria = True Or ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Necessario_Gerar_Cartoes = True Then
                        lblHeader2Cartao.Text = "Cartão"
                        lblHeader2Nome.Text = "Nome"
                        lblHeader2ConsMinimo.Text = "Cons. Mínimo"
                        lblHeader2Consumido.Text = "Consumido"
                        lblHeader2DifConsumacao.Text = "Dif. Consum."
                        lblHeader2Sexo.Text = "Sexo"
                        lblHeader2VIP.Text = "VIP"
                        ListaAgrupadas.Columns.Add("Cartão", 100, HorizontalAlignment.Left)
                        lblHeader2Cartao.Width = 100

                        ' With zero width, the customer code exists as a column but is never
                        ' visible.
                        ListaAgrupadas.Columns.Add("Código Cliente", 0, HorizontalAlignment.Left)
                        If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Limite = True Then
                            ' Forms up to 850 wide get a 260-wide name column. Wider forms get 376
                            ' when the 90-wide limit column is shown, or 466 when it is not, so
                            ' the name column absorbs those 90 (376 + 90 = 466).
                            If Me.Width <= 850 Then
                                ListaAgrupadas.Columns.Add("Nome Cliente", 260, HorizontalAlignment.Left)
                                lblHeader2Nome.Width = 260
                            Else
                                ListaAgrupadas.Columns.Add("Nome Cliente", 376, HorizontalAlignment.Left)
                                lblHeader2Nome.Width = 376
                            End If
                            lblHeader2Limite.Text = "Limite"
                            ListaAgrupadas.Columns.Add("Limite", 90, HorizontalAlignment.Right)
                            lblHeader2Limite.Width = 90
                        Else
                            If Me.Width <= 850 Then
                                ListaAgrupadas.Columns.Add("Nome Cliente", 260, HorizontalAlignment.Left)
                                lblHeader2Nome.Width = 260
                            Else
                                ListaAgrupadas.Columns.Add("Nome Cliente", 466, HorizontalAlignment.Left)
                                lblHeader2Nome.Width = 466
                            End If

                            lblHeader2Limite.Text = Nullo
                            ' A zero-width Limite column keeps the column count and order the same
                            ' whether limits are enabled or not.
                            ListaAgrupadas.Columns.Add("Limite", 0, HorizontalAlignment.Right)
                            lblHeader2Limite.Width = 0
                        End If
                        ' Each label starts where the previous one ends. With the first header at
                        ' L, width 100, and a 376 name, Limite sits at L+476, Consumação at L+566,
                        ' Consumido at L+678, Dif. Consum. at L+783, Sexo at L+888 and VIP at
                        ' L+953.
                        lblHeader2Nome.Left = lblHeader2Cartao.Left + lblHeader2Cartao.Width
                        lblHeader2Limite.Left = lblHeader2Nome.Left + lblHeader2Nome.Width
                        ListaAgrupadas.Columns.Add("Consumação", 112, HorizontalAlignment.Right)
                        lblHeader2ConsMinimo.Width = 112
                        lblHeader2ConsMinimo.Left = lblHeader2Limite.Left + lblHeader2Limite.Width
                        ListaAgrupadas.Columns.Add("Consumido", 105, HorizontalAlignment.Right)
                        lblHeader2Consumido.Width = 105
                        lblHeader2Consumido.Left = lblHeader2ConsMinimo.Left + lblHeader2ConsMinimo.Width
                        ListaAgrupadas.Columns.Add("Diferença Consumação", 105, HorizontalAlignment.Right)
                        lblHeader2DifConsumacao.Width = 105
                        lblHeader2DifConsumacao.Left = lblHeader2Consumido.Left + lblHeader2Consumido.Width
                        ListaAgrupadas.Columns.Add("Sexo", 65, HorizontalAlignment.Center)
                        lblHeader2Sexo.Width = 65
                        lblHeader2Sexo.Left = lblHeader2DifConsumacao.Left + lblHeader2DifConsumacao.Width
                        ListaAgrupadas.Columns.Add("VIP", 30, HorizontalAlignment.Center)
                        lblHeader2VIP.Width = 30
                        lblHeader2VIP.Left = lblHeader2Sexo.Left + lblHeader2Sexo.Width
                    Else
                        ' Plain card mode uses the table-mode layout. Here the limit label's Left
                        ' is only repositioned when the limit option is on.
                        lblHeader2Cartao.Text = "Cartão"
                        lblHeader2Nome.Text = Nullo
                        lblHeader2Limite.Text = Nullo
                        lblHeader2ConsMinimo.Text = Nullo
                        lblHeader2Consumido.Text = Nullo
                        lblHeader2DifConsumacao.Text = Nullo
                        lblHeader2Sexo.Text = Nullo
                        lblHeader2VIP.Text = Nullo
                        ListaAgrupadas.Columns.Add("Cartão", 100, HorizontalAlignment.Left)
                        lblHeader2Cartao.Width = 100
                        If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Limite = True Then
                            lblHeader2Nome.Text = "Limite"
                            ListaAgrupadas.Columns.Add("Limite", 140, HorizontalAlignment.Left)
                            lblHeader2Nome.Width = 140
                            lblHeader2Nome.Left = lblHeader2Cartao.Left + lblHeader2Cartao.Width
                        End If
                    End If
                    ' With the hide-total option on, four of the *Nada boxes are shown. The
                    ' consumption-difference box stays hidden in both branches.
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_NaoExibir_Total = True Then
                        txtSubtotalNada.Visible = True
                        txtServicoNada.Visible = True
                        txtDescontoNada.Visible = True
                        txtDiferencaConsumoNada.Visible = False
                        txtTotalNada.Visible = True
                    Else
                        txtSubtotalNada.Visible = False
                        txtServicoNada.Visible = False
                        txtDescontoNada.Visible = False
                        txtDiferencaConsumoNada.Visible = False
                        txtTotalNada.Visible = False
                    End If
                    'Titulos dos menus PAF
                    btnMenuConferenciaMesa.Caption = "Imprimir Conferência"
                    btnMenuReaberturaConta.Caption = "Reabrir a Conta do Cartão"
                    btnMenuTransferencia.Caption = "Transferência de Cartão"
                    btnMapaMesaCartao.Caption = "&Mapa de Cartões"
                    btnMenuLiberarMesaCartao.Caption = "Liberar Cartão Travado"

                    ' The blocked-cards menu exists only in card mode and has no shortcut.
                    Call DesbloqueiaMenu(btnMenuCartoes_Bloqueados, System.Windows.Forms.Shortcut.None)

                    ' With portaria registration on, transfer is blocked and the registration menu
                    ' takes Ctrl+P. Without it, transfer keeps F7 and registration is blocked.
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cadastro_Portaria = True Then
                        Call BloqueiaMenu(btnMenuTransferencia)
                    Else
                        Call DesbloqueiaMenu(btnMenuTransferencia, System.Windows.Forms.Shortcut.F7)
                    End If

                    If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cadastro_Portaria = True Then
                        Call DesbloqueiaMenu(btnMenuCadastro_Portaria, System.Windows.Forms.Shortcut.CtrlP)
                    Else
                        Call BloqueiaMenu(btnMenuCadastro_Portaria)
                    End If

                    If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Necessario_Gerar_Cartoes = True Then
                        Call DesbloqueiaMenu(btnMenuGerar_Cartoes, System.Windows.Forms.Shortcut.None)
                    Else
                        Call BloqueiaMenu(btnMenuGerar_Cartoes)
                    End If

                    ' Search is available when either portaria registration or card generation is
                    ' on, which is the same condition that picks the full column layout.
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cadastro_Portaria = True Or ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Necessario_Gerar_Cartoes = True Then
                        Call DesbloqueiaMenu(btnMenuProcura_Portaria, System.Windows.Forms.Shortcut.CtrlO)
                    Else
                        Call BloqueiaMenu(btnMenuProcura_Portaria)
                    End If

                    ' Credit lookup (Ctrl+I) only makes sense for pre-paid cards, so it is blocked
                    ' otherwise.
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Pre_Pago = False Then
                        Call BloqueiaMenu(btnMenuConsultaCredito)
                    Else
                        Call DesbloqueiaMenu(btnMenuConsultaCredito, System.Windows.Forms.Shortcut.CtrlI)
                    End If

                    btnMenuVisualizaMesaGeral.Caption = "Visualiza Cartões (Abertos, Fechados e Recebidos)"

                    ' Searching for a card by person needs portaria registration, which is where
                    ' the customer data comes from.
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cadastro_Portaria = False Then
                        Call BloqueiaMenu(btnMenuProcuraCartaoPessoa)
                    Else
                        Call DesbloqueiaMenu(btnMenuProcuraCartaoPessoa, System.Windows.Forms.Shortcut.CtrlL)
                    End If

                End If

                ' The state is compared in upper case, so "al" also blocks conference printing.
                ' Every other state gets F1.
                If UCase(ClassesMisterChefNet.Configuracoes.Config.ConfigEstado) = "AL" Then
                    Call BloqueiaMenu(btnMenuConferenciaMesa)
                Else
                    Call DesbloqueiaMenu(btnMenuConferenciaMesa, System.Windows.Forms.Shortcut.F1)
                End If

                ' With no service charge, the service label, box and *Nada box are hidden and
                ' close-without-service is blocked. The next block can change that menu again.
                If ClassesMisterChefNet.Configuracoes.Config.Config_Vendas_Cobrar_Servico = True Then
                    lblServico.Visible = True
                    txtServico.Visible = True
                    Call DesbloqueiaMenu(btnMenuFechar_Conta_Sem_Servico, System.Windows.Forms.Shortcut.F6)
                Else
                    lblServico.Visible = False
                    txtServico.Visible = False
                    txtServicoNada.Visible = False
                    Call BloqueiaMenu(btnMenuFechar_Conta_Sem_Servico)
                End If

                ' This block runs after the service block, so its result for
                ' btnMenuFechar_Conta_Sem_Servico is the one that stands. If F4 closing is
                ' forbidden, closing, close-without-service and reopening are all blocked. On a
                ' launch-only terminal they are enabled only when product conference printing is
                ' configured.
                If Config.Config_Conta_NaoPermitir_Fechamento_F4 = True Then
                    Call BloqueiaMenu(btnMenuFechamento_Conta)
                    Call BloqueiaMenu(btnMenuFechar_Conta_Sem_Servico)
                    Call BloqueiaMenu(btnMenuReaberturaConta)
                Else
                    If Licenca_Terminal_Lancamento = False Then
                        Call DesbloqueiaMenu(btnMenuFechamento_Conta, System.Windows.Forms.Shortcut.F4)
                        Call DesbloqueiaMenu(btnMenuFechar_Conta_Sem_Servico, System.Windows.Forms.Shortcut.F6)
                        Call DesbloqueiaMenu(btnMenuReaberturaConta, System.Windows.Forms.Shortcut.CtrlU)
                    Else
                        If Config.Config_Perifericos_Imprimir_Conferencia_Produtos = False Then
                            Call BloqueiaMenu(btnMenuFechamento_Conta)
                            Call BloqueiaMenu(btnMenuFechar_Conta_Sem_Servico)
                            Call BloqueiaMenu(btnMenuReaberturaConta)
                        Else
                            Call DesbloqueiaMenu(btnMenuFechamento_Conta, System.Windows.Forms.Shortcut.F4)
                            Call DesbloqueiaMenu(btnMenuFechar_Conta_Sem_Servico, System.Windows.Forms.Shortcut.F6)
                            Call DesbloqueiaMenu(btnMenuReaberturaConta, System.Windows.Forms.Shortcut.CtrlU)
                        End If
                    End If
                End If

                ' Launch-only terminals hide the PAF combo and block cash operations: sangria,
                ' withdrawal, extra change and repique. The Nothing check guards the case where
                ' the combo was not created.
                If Licenca_Terminal_Lancamento = False Then
                    If Not cboMenuPaf Is Nothing Then
                        cboMenuPaf.Visibility = BarItemVisibility.Always


                    End If
                    Call DesbloqueiaMenu(btnMenuSangria, System.Windows.Forms.Shortcut.CtrlS)
                    Call DesbloqueiaMenu(btnMenuRetiradaCaixa, System.Windows.Forms.Shortcut.None)
                    Call DesbloqueiaMenu(btnMenuTroco_Extra, System.Windows.Forms.Shortcut.CtrlT)
                    Call DesbloqueiaMenu(btnMenuRepique, System.Windows.Forms.Shortcut.CtrlR)
                Else

                    If Not cboMenuPaf Is Nothing Then
                        cboMenuPaf.Visibility = BarItemVisibility.Never
                    End If
                    Call BloqueiaMenu(btnMenuSangria)
                    Call BloqueiaMenu(btnMenuRetiradaCaixa)
                    Call BloqueiaMenu(btnMenuTroco_Extra)
                    Call BloqueiaMenu(btnMenuRepique)
                End If

                ' Receiving on F5 requires both that F5 closing is allowed and that the terminal
                ' is not launch-only.
                If Config.Config_Conta_NaoPermitir_Fechamento_F5 = True Then
                    Call BloqueiaMenu(btnMenuRecebimento)
                Else
                    If Licenca_Terminal_Lancamento = True Then
                        Call BloqueiaMenu(btnMenuRecebimento)
                    Else
                        Call DesbloqueiaMenu(btnMenuRecebimento, System.Windows.Forms.Shortcut.F5)
                    End If
                End If

                ' Commission control and attendant transfer follow the ask-for-attendant option
                ' and have no shortcuts.
                If Config.Config_Vendas_Pedir_Atendente = True Then
                    Call DesbloqueiaMenu(btnMenuControle_Comissoes, System.Windows.Forms.Shortcut.None)
                    Call DesbloqueiaMenu(btnMenuTransferencia_Atendimento_Atendente, System.Windows.Forms.Shortcut.None)
                Else
                    Call BloqueiaMenu(btnMenuControle_Comissoes)
                    Call BloqueiaMenu(btnMenuTransferencia_Atendimento_Atendente)
                End If

                If Not (Config.Config_Vendas_Habilitar_Controle_Tablita) Then
                    Call BloqueiaMenu(btnMenuControle_Tablita)
                Else
                    Call DesbloqueiaMenu(btnMenuControle_Tablita, System.Windows.Forms.Shortcut.None)
                End If

                ' FrmVenda is tested for each text separately with a case-sensitive Contains,
                ' unlike the UCase comparison above. The sector menu is enabled only if the user
                ' has at least one sector of that kind. If neither text is present, this code
                ' leaves the menu as it is.
                If ComCLS.FrmVenda.Contains("Mesa") Then
                    If claSetores.DalSetores.ListarSetores("MESA", Configuracoes.Config.ConfigUsuarioCodigo).Count > 0 Then
                        Call DesbloqueiaMenu(btnMenuTrocarSetor, System.Windows.Forms.Shortcut.CtrlShiftT)
                    Else
                        Call BloqueiaMenu(btnMenuTrocarSetor)
                    End If
                End If
                If ComCLS.FrmVenda.Contains("Cartão") Then
                    If claSetores.DalSetores.ListarSetores("CARTÃO", Configuracoes.Config.ConfigUsuarioCodigo).Count > 0 Then
                        Call DesbloqueiaMenu(btnMenuTrocarSetor, System.Windows.Forms.Shortcut.CtrlShiftT)
                    Else
                        Call BloqueiaMenu(btnMenuTrocarSetor)
                    End If
                End If

                ' Any exception while preparing the tower display is swallowed, so the load
                ' carries on without the display. Preparation only runs when a display is
                ' configured.
                Try
                    If Not Config.Config_Perifericos_Display_Torre = "" Then
                        PreparaDisplay2()
                    End If
                Catch ex As Exception

                End Try

                ' The paper-alignment reminder appears only when there is no ECF, the terminal is
                ' not launch-only, NF-e is not emitted, and the system is neither in self-service
                ' nor loyalty-card mode.
                If ComCLS.UsandoECF = False And Licenca_Terminal_Lancamento = False And ComCLS.nfe_Emite = False _
                 And Config.MODO_SISTEMA <> ModoSistema.SELFSERVICE And Config.MODO_SISTEMA <> ModoSistema.CARTAOFIDELIDADE Then
                    MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", MsgBoxStyle.Information, Config.paf_nome)
                End If

                ' Only a True result touches the production-point message menu. Otherwise its
                ' state is not changed here.
                If getPed() Then
                    Call BloqueiaMenu(btnMenuMsgPontoProducao)
                End If

                ' In background mode the form is not shown or focused here, but it is still
                ' maximised and its input box still receives focus.
                If ModoBackGround = False Then
                    Me.Show()
                    Me.Focus()
                End If
                Call MaximizarJanela()
                txtInputDado.Focus()

                ' Runs after maximising, so both header backgrounds copy the bar width as it
                ' stands after MaximizarJanela.
                lblHeaderBackground1.Width = lblBarraFundo3.Width
                lblHeaderBackground2.Width = lblBarraFundo3.Width

                ' Assigning an empty ContextMenu replaces the box's default edit menu, so
                ' right-clicking the input shows no commands.
                txtInputDado.ContextMenu = New System.Windows.Forms.ContextMenu()

                comboDesconto.IniciaDataTableCombos()

                ' Both discount-screen counters start at zero on every load, so values from an
                ' earlier session do not carry over.
                contadorDescontoTelaDeDesconto = 0
                valorDescontoTelaDeDesconto = 0

                ' Web loyalty needs both the configuration flag and the licence. Balance printing
                ' is enabled only when its own option is also on; otherwise this branch leaves it
                ' untouched.
                If (Config.Config_Fidelidade_FidelidadeWeb = True) And (Config.Licenca_FidelidadeWeb = True) Then
                    If Config.Config_Fidelidade_ImprimirSaldo Then
                        Call DesbloqueiaMenu(btnMenuImprimirSaldoFidelidade, System.Windows.Forms.Shortcut.ShiftF2)
                    End If

                    Call DesbloqueiaMenu(btnMenuVisualizaEnvioPontoPendente, Shortcut.None)
                    Call DesbloqueiaMenu(btnMenuFidelidadeWeb, System.Windows.Forms.Shortcut.ShiftF1)
                Else
                    Call BloqueiaMenu(btnMenuImprimirSaldoFidelidade)
                    Call BloqueiaMenu(btnMenuVisualizaEnvioPontoPendente)
                    Call BloqueiaMenu(btnMenuFidelidadeWeb)
                End If

                ' Turnstile card release is offered only when the sales type contains "Cartão".
                If Not ComCLS.FrmVenda.Contains("Cartão") Then
                    Call BloqueiaMenu(btnMenuLiberarCartaoCatraca)
                Else
                    Call DesbloqueiaMenu(btnMenuLiberarCartaoCatraca, System.Windows.Forms.Shortcut.None)
                End If

                ' The TEF name is compared in upper case. Any name other than OUTROS gets the
                ' cancellation caption.
                If Config.ConfiguracaoTefDll.NomeTef.ToUpper() <> "OUTROS" Then
                    btnMenuTEFADMGP.Caption = "Cancelamento TEF"
                Else
                    btnMenuTEFADMGP.Caption = "TEF ADM"
                End If

                ' The form counts as loaded only when the whole sequence has succeeded. Every
                ' earlier exit leaves carregouForm as it was.
                carregouForm = True
                retorno = True
            End If

        Catch ex As Exception
            ' The exception is logged together with this form. retorno is still False at this
            ' point, so the method reports failure.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        ' Reached on the normal path and after a caught exception. The Exit Function paths above
        ' skip this line.
        Return retorno

    End Function


End Class
