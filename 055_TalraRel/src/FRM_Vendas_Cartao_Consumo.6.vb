' Sets up the card or table consumption sales screen when the form opens, and closes it again if
' setup fails. The Load handler calls PageLoad and, when it returns False, sets AllowClose, clears
' UsarCLS.FrmVenda, stops Timer1 and closes the form. PageLoad first loads the configuration, then
' cleans up this terminal's leftover rows. Those rows are keyed by a Mesa value equal to minus the
' terminal number. It then builds the list columns, header captions and menu shortcuts for either
' table mode or card mode. The order matters: every decision after the configuration load reads
' UsarCLS.Config_* values, and the cleanup finishes before the screen is built.
Imports ConsoleApplication8
Imports Microsoft.Win32
Imports System.Web
Imports System.IO
Imports System.Web.Mail
Imports System.Net.Mail
Partial Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The Catch block is empty, so an exception raised while closing is swallowed and the form
    ''' stays open. PageLoad catches and reports its own errors, so they do not reach this handler.
    ''' </summary>
    Private Sub Frm_Vendas_Mesas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A False result covers the configuration load failing, a cleanup step failing, or an
            ' exception inside PageLoad. AllowClose is set before Me.Close(), and Timer1 is
            ' disabled so it stops firing on the closing form.
            If Not PageLoad() Then
                AllowClose = True
                UsarCLS.FrmVenda = Nothing
                Timer1.Enabled = False
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad() As Boolean
        Dim ComandoLimpeza As String
        Dim conta As String

        Me.Focus()
        ' The result starts as False, so every early Exit Function reports failure. Only the final
        ' assignment at the end of the Try block returns True.
        PageLoad = False
        Try
            UsarCLS.FormularioProgramaErro = "Vendas Cartão"
            UsarCLS.ExeProgramaErro = "TalraRel"

            ' This must run before anything below, because all the column, header and menu choices
            ' read configuration values that it loads.
            If Not UsarCLS.ConfiguracaoMrCHEF(False) Then
                MsgBox("Erro ao carregar as configurações. Feche o sistema e abra-o novamente !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            CarregaInicio()

            PbRodapeHora.Text = Format(Now, "dd/MM/yy HH:mm")
            Timer1.Enabled = True
            TefAtivado = False

            FrmErase(0, UsarCLS.TerminalNumero)

            Call LimpaeFoco(txtInputDado, True)


            PbRodapetxtOperador.Text = UsarCLS.ConfigUsuarioNome
            PbBarraNomeProprietario.Text = UsarCLS.ConfigNomeFantasia

            'Cancela os que estejam abertos 
            If Not UsarCLS.ProdutoCanceloF8(0, UsarCLS.TerminalNumero) Then
                ' If cancelling this terminal's unfinished products fails, the load is aborted so
                ' the screen never opens over stale items.
                MsgBox("Erro ao cancelar os produtos não encerrados. Feche o sistema e abra-o novamente !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            'Garantir q a telas das mesas antigas seja excluida
            ComandoLimpeza = "DELETE FROM [Movimentação] WHERE [Mesa] = " & -CDbl(UsarCLS.TerminalNumero()) & " AND [Nº Cupom Entrega] IS NULL AND [Nº Cupom Balcão] IS NULL"
            ' A failed delete aborts the load with a message, like the cancellation step above.
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, ComandoLimpeza, False) Then
                MsgBox("Erro ao cancelar os produtos não encerrados, feche o sistema e abra-o novamente !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            'pode ter alguma falha q n foi cancelada  e a cont nao fechada, entao deu um reset no terminal...
            'le se existe conta fechada com o numero do terminal
            If UsarCLS.ProcuraCampos1("Nº Cupom", UsarCLS.ConexaoDados, ("SELECT [Nº Cupom] FROM [Contas Fechadas] WHERE Mesa = " & -CDbl(UsarCLS.TerminalNumero())), False) Then
                ' Runs when a Contas Fechadas row still carries this terminal's Mesa. Its cupom
                ' number comes back through UsarCLS.Retorno1 and is looked up first as a Balcão
                ' cupom, then as an Entrega cupom in Movimentação.
                conta = UsarCLS.Retorno1 'nro cupom
                'le se existe no cupom balcão
                If Not UsarCLS.ProcuraCampos1("Nº Cupom Balcão", UsarCLS.ConexaoDados, "SELECT [Nº Cupom Balcão] FROM [Movimentação] WHERE [Nº Cupom Balcão] = " & conta, False) Then
                    'le se existe no cupom delivery
                    If Not UsarCLS.ProcuraCampos1("Nº Cupom Entrega", UsarCLS.ConexaoDados, "SELECT [Nº Cupom Entrega] FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & conta, False) Then
                        ' Reached only when neither Movimentação column refers to that cupom. The
                        ' account is then cancelled with the opening-cleanup reason text. The
                        ' result of this call is not checked, so the load continues either way.
                        UsarCLS.NumeroCancelaConta(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, -CDbl(UsarCLS.TerminalNumero()), "LIMPEZA DE ABERTURA DO PROGRAMA", UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, Now, UsarCLS.ConfigDataCaixa, False, UsarCLS.CaixaNumero, UsarCLS.FrmVenda, True)
                    End If
                End If
            End If

            ' The four updates move the remaining rows off this terminal's Mesa. Movimentação rows
            ' with a Balcão cupom and Contas Fechadas rows with Nº Pessoas = 1 go to -9999. Rows
            ' with an Entrega cupom and accounts with Nº Pessoas = 0 go to -8888. Any failed
            ' update aborts the load with no message.
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE Movimentação SET Mesa = -9999 WHERE Mesa = " & -CDbl(UsarCLS.TerminalNumero()) & " AND [Nº Cupom Balcão] IS NOT NULL", False) Then
                PageLoad = False
                Exit Function
            End If

            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE [Contas Fechadas] SET Mesa = -9999 WHERE Mesa = " & -CDbl(UsarCLS.TerminalNumero()) & " AND [Nº Pessoas] = 1", False) Then
                PageLoad = False
                Exit Function
            End If

            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE Movimentação SET Mesa = -8888 WHERE Mesa = " & -CDbl(UsarCLS.TerminalNumero()) & " AND [Nº Cupom Entrega] IS NOT NULL", False) Then
                PageLoad = False
                Exit Function
            End If

            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE [Contas Fechadas] SET Mesa = -8888 WHERE Mesa = " & -CDbl(UsarCLS.TerminalNumero()) & " AND [Nº Pessoas] = 0", False) Then
                PageLoad = False
                Exit Function
            End If

            ' The columns are rebuilt from nothing on every load, because which columns exist
            ' depends on the mode and the configuration.
            ListaAgrupadas.Columns.Clear()

            ''Verifica qual é a mesa ou cartão que está sendo feito o consumo
            If UCase(UsarCLS.FrmVenda) = "MESA" Then
                ' Table mode is chosen by a case-insensitive comparison through UCase. All the
                ' detail headers are cleared to Nullo, and the list gets only the Cartão column.
                ' When Config_Cartao_Limite is set, a Limite column is added and its caption is
                ' shown in the PbHeader2Nome slot.
                lblMesa.Text = "Mesa Escolhida:"
                lblTotalAberto.Text = "Total de Mesa(s):"
                PbHeader2Cartao.Text = "Mesa"
                PbHeader2Nome.Text = Nullo
                PbHeader2Limite.Text = Nullo
                PbHeader2ConsMinimo.Text = Nullo
                PbHeader2Consumido.Text = Nullo
                PbHeader2DifConsumacao.Text = Nullo
                PbHeader2Sexo.Text = Nullo
                PbHeader2VIP.Text = Nullo

                ListaAgrupadas.Columns.Add("Cartão", 100, HorizontalAlignment.Left)
                If UsarCLS.Config_Cartao_Limite Then
                    PbHeader2Nome.Text = "Limite"
                    ListaAgrupadas.Columns.Add("Limite", 140, HorizontalAlignment.Left)
                End If
                ' In table mode the "Nada" total placeholders are always hidden, whatever
                ' Config_Cartao_NaoExibir_Total says.
                txtSubtotalNada.Visible = False
                txtServicoNada.Visible = False
                txtDescontoNada.Visible = False
                txtDiferencaConsumoNada.Visible = False
                txtTotalNada.Visible = False

                PbMenuConferenciaMesa.Text = "Imprimir Conferência de Produtos"
                PbMenuReaberturaConta.Text = "Reabrir a Conta da Mesa"
                PbMenuTransferencia.Text = "Transferência de Mesa"
                PbMapaMesaCartao.Text = "&Mapa de Mesas"
                PbMenuLiberarMesaCartao.Text = "Liberar Mesa Travada"
                ' In table mode, transfer is always enabled on F7. The reception registration,
                ' card search, card generation, credit query and search-by-person menus are all
                ' blocked.
                DesbloqueiaMenu(PbMenuTransferencia, Shortcut.F7)

                'Tudo aqui que vá for na tela de cartão que não seja mesa, bloqueia o menu
                '===========================
                'Menu Cartões
                'Cadastro de Portaria
                'Transferência
                'Gerar Cartões
                'Procura de Cartão 
                'consultar Limite de Crédito

                'Vai ocultar toda a parte de cartoes.
                BloqueiaMenu(PbMenuCadastro_Portaria)
                BloqueiaMenu(PbMenuProcura_Portaria)
                BloqueiaMenu(PbMenuGerar_Cartoes)
                BloqueiaMenu(PbMenuConsultaCredito)

                PbMenuVisualizaMesaGeral.Text = "Visualiza Mesas (Abertas, Fechadas e Recebidas)"
                BloqueiaMenu(PbMenuProcuraCartaoPessoa)

            Else
                ' Card mode uses the full client layout when either reception registration or card
                ' generation is enabled. Otherwise it falls back to the same short layout as table
                ' mode.
                lblMesa.Text = "Cartão Escolhido:"
                lblTotalAberto.Text = "Total de Cartões:"

                If UsarCLS.Config_Cartao_Cadastro_Portaria = True Or UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes = True Then

                    PbHeader2Cartao.Text = "Cartão"
                    PbHeader2Nome.Text = "Nome"
                    PbHeader2ConsMinimo.Text = "Cons. Mínimo"
                    PbHeader2Consumido.Text = "Consumido"
                    PbHeader2DifConsumacao.Text = "Dif. Consum."
                    PbHeader2Sexo.Text = "Sexo"
                    PbHeader2VIP.Text = "VIP"

                    ListaAgrupadas.Columns.Add("Cartão", 100, HorizontalAlignment.Left)
                    ' Código Cliente is added at width 0, so it is invisible but always present.
                    ' Both Limite branches produce the same nine columns in the same order, so
                    ' every column keeps a fixed index.
                    ListaAgrupadas.Columns.Add("Código Cliente", 0, HorizontalAlignment.Left)

                    If UsarCLS.Config_Cartao_Limite Then
                        ' The widths keep the row the same length in both cases: 376 + 90 for Nome
                        ' and Limite equals the 466 + 0 used when the limit is off.
                        ListaAgrupadas.Columns.Add("Nome Cliente", 376, HorizontalAlignment.Left)
                        PbHeader2Limite.Text = "Limite"
                        ListaAgrupadas.Columns.Add("Limite", 90, HorizontalAlignment.Right)
                    Else
                        ListaAgrupadas.Columns.Add("Nome Cliente", 466, HorizontalAlignment.Left)
                        PbHeader2Limite.Text = Nullo
                        ListaAgrupadas.Columns.Add("Limite", 0, HorizontalAlignment.Right)
                    End If

                    ListaAgrupadas.Columns.Add("Consumação", 112, HorizontalAlignment.Right)
                    ListaAgrupadas.Columns.Add("Consumido", 105, HorizontalAlignment.Right)
                    ListaAgrupadas.Columns.Add("Diferença Consumação", 105, HorizontalAlignment.Right)
                    ListaAgrupadas.Columns.Add("Sexo", 65, HorizontalAlignment.Center)
                    ListaAgrupadas.Columns.Add("VIP", 30, HorizontalAlignment.Center)

                Else
                    ' This is the short card layout: only the Cartão header is shown, plus Limite
                    ' in the Nome slot when Config_Cartao_Limite is set.
                    PbHeader2Cartao.Text = "Cartão"
                    PbHeader2Nome.Text = Nullo
                    PbHeader2Limite.Text = Nullo
                    PbHeader2ConsMinimo.Text = Nullo
                    PbHeader2Consumido.Text = Nullo
                    PbHeader2DifConsumacao.Text = Nullo
                    PbHeader2Sexo.Text = Nullo
                    PbHeader2VIP.Text = Nullo

                    ListaAgrupadas.Columns.Add("Cartão", 100, HorizontalAlignment.Left)
                    If UsarCLS.Config_Cartao_Limite Then
                        PbHeader2Nome.Text = "Limite"
                        ListaAgrupadas.Columns.Add("Limite", 140, HorizontalAlignment.Left)

                    End If

                End If


                ' With totals hidden, the placeholders for subtotal, service, discount and total
                ' are shown over the real values. The consumption-difference placeholder stays
                ' hidden in both branches.
                If UsarCLS.Config_Cartao_NaoExibir_Total Then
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

                PbMenuConferenciaMesa.Text = "Imprimir Conferência"
                PbMenuReaberturaConta.Text = "Reabrir a Conta do Cartão"
                PbMenuTransferencia.Text = "Transferência de Cartão"
                PbMapaMesaCartao.Text = "&Mapa de Cartões"
                PbMenuLiberarMesaCartao.Text = "Liberar Cartão Travado"

                ' Card transfer is blocked when reception registration or card generation is
                ' enabled, and otherwise uses F7. Card search is enabled on Ctrl+O when either of
                ' those options is on. Reception registration uses Ctrl+P, and card generation is
                ' enabled with no shortcut.
                If UsarCLS.Config_Cartao_Cadastro_Portaria = True Or UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes = True Then
                    BloqueiaMenu(PbMenuTransferencia)
                Else
                    DesbloqueiaMenu(PbMenuTransferencia, Shortcut.F7)
                End If

                If UsarCLS.Config_Cartao_Cadastro_Portaria = True Then
                    DesbloqueiaMenu(PbMenuCadastro_Portaria, Shortcut.CtrlP)
                Else
                    BloqueiaMenu(PbMenuCadastro_Portaria)
                End If
                If UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes = True Then
                    DesbloqueiaMenu(PbMenuGerar_Cartoes, 0)
                Else
                    BloqueiaMenu(PbMenuGerar_Cartoes)
                End If
                If UsarCLS.Config_Cartao_Cadastro_Portaria = True Or UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes = True Then
                    DesbloqueiaMenu(PbMenuProcura_Portaria, Shortcut.CtrlO)
                Else
                    BloqueiaMenu(PbMenuProcura_Portaria)
                End If
                ' The credit query (Ctrl+I) is available only for prepaid cards. Search-by-person
                ' (Ctrl+L) is available only when reception registration is enabled.
                If UsarCLS.Config_Cartao_Pre_Pago = False Then
                    BloqueiaMenu(PbMenuConsultaCredito)
                Else
                    DesbloqueiaMenu(PbMenuConsultaCredito, Shortcut.CtrlI)
                End If
                PbMenuVisualizaMesaGeral.Text = "Visualiza Cartões (Abertos, Fechados e Recebidos)"
                If UsarCLS.Config_Cartao_Cadastro_Portaria = False Then
                    BloqueiaMenu(PbMenuProcuraCartaoPessoa)
                Else
                    DesbloqueiaMenu(PbMenuProcuraCartaoPessoa, Shortcut.CtrlL)
                End If
            End If

            ' The state is compared through UCase here. The "SC" test further down has no UCase,
            ' so it matches only the exact uppercase value.
            If UCase(UsarCLS.ConfigEstado) = "AL" Then
                BloqueiaMenu(PbMenuConferenciaMesa)
            Else
                DesbloqueiaMenu(PbMenuConferenciaMesa, Shortcut.F1)
            End If

            ' When no service charge is billed, this also hides txtServicoNada, overriding the
            ' visibility set earlier in card mode, because this block runs later. It also blocks
            ' close-without-service, although the next block may re-enable that menu with F6.
            If UsarCLS.Config_Vendas_Cobrar_Servico = True Then
                lblServico.Visible = True
                txtServico.Visible = True
                DesbloqueiaMenu(PbMenuFechar_Conta_Sem_Servico, Shortcut.F6)
            Else
                lblServico.Visible = False
                txtServico.Visible = False
                txtServicoNada.Visible = False
                BloqueiaMenu(PbMenuFechar_Conta_Sem_Servico)
            End If

            '-----------------------------------------------------------------------------
            'Função para bloquear o fechamento da conta.
            'Só permite lançar então não poderá encerrar a conta. 
            '-----------------------------------------------------------------------------

            If UsarCLS.Config_Conta_NaoPermitir_Fechamento_F4 = True Then
                ' Blocking F4 also blocks close-without-service and account reopening. Terminals
                ' without the launch-only licence get F4, F6 and Ctrl+U. Launch-only terminals get
                ' them only outside SC and only when product conference printing is enabled.
                BloqueiaMenu(PbMenuFechamento_Conta)
                BloqueiaMenu(PbMenuFechar_Conta_Sem_Servico)
                BloqueiaMenu(PbMenuReaberturaConta)
            ElseIf Licenca_Terminal_Lancamento = False Then
                DesbloqueiaMenu(PbMenuFechamento_Conta, Shortcut.F4)
                DesbloqueiaMenu(PbMenuFechar_Conta_Sem_Servico, Shortcut.F6)
                DesbloqueiaMenu(PbMenuReaberturaConta, Shortcut.CtrlU)
            Else
                If UsarCLS.ConfigEstado = "SC" Then
                    BloqueiaMenu(PbMenuFechamento_Conta)
                    BloqueiaMenu(PbMenuFechar_Conta_Sem_Servico)
                    BloqueiaMenu(PbMenuReaberturaConta)
                Else
                    If UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos = False Then
                        BloqueiaMenu(PbMenuFechamento_Conta)
                        BloqueiaMenu(PbMenuFechar_Conta_Sem_Servico)
                        BloqueiaMenu(PbMenuReaberturaConta)
                    Else
                        DesbloqueiaMenu(PbMenuFechamento_Conta, Shortcut.F4)
                        DesbloqueiaMenu(PbMenuFechar_Conta_Sem_Servico, Shortcut.F6)
                        DesbloqueiaMenu(PbMenuReaberturaConta, Shortcut.CtrlU)
                    End If
                End If
            End If

            '-----------------------------------------------------------------------------
            'Função para bloquear o fechamento da conta.
            'Só permite lançar então não poderá encerrar a conta. 
            '-----------------------------------------------------------------------------

            If UsarCLS.Config_Conta_NaoPermitir_Fechamento_F5 = True Then
                ' Receiving payment on F5 is blocked either by this option or by a launch-only
                ' licence.
                BloqueiaMenu(PbMenuRecebimento)
            Else
                If Licenca_Terminal_Lancamento Then
                    BloqueiaMenu(PbMenuRecebimento)
                Else
                    DesbloqueiaMenu(PbMenuRecebimento, Shortcut.F5)
                End If

            End If

            'Encerrar o atendimento! Atendimento do garçom. Deixar em relação ao atendente, para o 
            'Encerramento!

            If UsarCLS.Config_Vendas_Pedir_Atendente Then
                ' The commission and attendant-transfer menus follow the ask-for-attendant option
                ' and are enabled with no shortcut.
                DesbloqueiaMenu(PbMenuControle_Comissoes, 0)
                DesbloqueiaMenu(PbMenuTransferencia_Atendimento_Atendente, 0)
            Else
                BloqueiaMenu(PbMenuControle_Comissoes)
                BloqueiaMenu(PbMenuTransferencia_Atendimento_Atendente)
            End If


            If UsarCLS.Config_Vendas_Habilitar_Controle_Tablita = False Then
                BloqueiaMenu(PbMenuControle_Tablita)
            Else
                DesbloqueiaMenu(PbMenuControle_Tablita, 0)
            End If

            ' Display preparation has its own empty Catch block, so a failure with the tower
            ' display never aborts the load.
            Try
                If UsarCLS.Config_Perifericos_Display_Torre <> "" Then 'verifica se foi selecionado algum display na configuração
                    PreparaDisplay2(IO1)
                End If
            Catch ex As Exception

            End Try

            ' The paper-alignment reminder appears only on a terminal that has no ECF and no
            ' launch-only licence, and whose NFe "Habilitado" setting reads "0". That setting also
            ' defaults to "0" when it is absent.
            If UsarCLS.UsandoECF = False And Licenca_Terminal_Lancamento = False And Util.ConfigFile.Ler("NFe", "Habilitado", "0", Util.ConfigFile.file) = "0" Then
                MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            End If

            ' This is the only assignment that makes the load succeed, reached after every step
            ' above has passed.
            PageLoad = True
        Catch ex As Exception
            ' The error is shown and recorded. PageLoad keeps its False result, so the Load
            ' handler closes the form.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
