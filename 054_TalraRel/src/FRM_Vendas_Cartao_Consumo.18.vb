' Handlers and helpers for the card (Cartão) sales form that switch to another sales screen, open
' auxiliary screens and run typed function codes. Each screen switch follows the same order: check
' typing with ValidaEmDigitacao, optionally pick a sector of that sale type, then write the new
' screen name and touch flag into the shared ComCLS state, stop Timer1 and close the form.
' AnalisaFuncao converts the code typed in txtInputDado to a number and dispatches it to the same
' helpers the menu buttons use. Menu actions that touch cash, such as Troco Extra and Sangria,
' also check contingency mode, the ECF and a password before they act.
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.GlobaisGCP
Imports ClassesDraveDex.GlobaisPromoters
Imports ClassesDraveDex.GlobaisSetores
Imports Fidelidade.ClassesFidelidade
Imports Fidelidade.Funcoes
Imports Fidelidade

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm


#Region "TELA DE CARTAO BALCAO MESA CLICK"

    ''' <summary>
    ''' Switches to the keyboard card screen. The form's only output is the shared ComCLS state and
    ''' SetorSelecionado, so every exit before Close leaves the current screen in place.
    ''' </summary>
    Private Sub ClickTelaCartao()
        Try
            ' When ValidaEmDigitacao returns False the switch is refused and the input box is
            ' reset and refocused; every switch helper and menu handler here starts with this same
            ' guard.
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            'SELECIONA SETOR

            Dim tipo As String = "Cartão"
            ' Loads the sectors of type "Cartão" for the logged-in user. The count decides whether
            ' a sector has to be chosen at all.
            Dim setores As List(Of SetorTO) = claSetores.DalSetores.ListarSetores(tipo, Config.ConfigUsuarioCodigo)

            If setores.Count > 0 Then
                ' Runs while ComCLS.FrmVenda still holds the screen being left, so what is
                ' captured belongs to that screen.
                CapturaSetor(ComCLS.FrmVenda)

                ' A False result means the selector was not confirmed. RecuperaSetor is called
                ' with the old screen name and the method returns, so FrmVenda, UsandoTouch and
                ' Timer1 stay unchanged.
                If Not TelaSeletorVenda(True, Me, True, setores) Then
                    RecuperaSetor(ComCLS.FrmVenda)
                    Exit Sub
                End If
            Else
                ' With no sectors configured for this type, no selector is shown and the sector is
                ' cleared, so the new screen starts without one.
                SetorSelecionado = Nothing
            End If

            'SELECIONA SETOR

            'FECHA A TELA ATUAL
            Hide()

            ComCLS.FrmVenda = "Cartão"

            ' Here RecuperaSetor is called after FrmVenda already holds "Cartão", so it receives
            ' the new screen name rather than the old one.
            RecuperaSetor(ComCLS.FrmVenda)

            ComCLS.UsandoTouch = False

            ' The timer is stopped before the form is closed, so it does not tick on a form that
            ' is going away.
            Timer1.Enabled = False

            Me.Hide()
            Me.Close()
        Catch ex As Exception
            ' Unlike most handlers in this form, this helper shows the exception text instead of
            ' ignoring it.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Menu entry for the delivery screen. Any exception from ClickTelaEntrega is swallowed here
    ''' with no message.
    ''' </summary>
    Private Sub btnMenuTelaEntrega_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaEntrega.ItemClick
        Try
            ClickTelaEntrega()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Switches to the delivery screen. It has no sector step: the global sector is always cleared,
    ''' and touch mode is always turned off.
    ''' </summary>
    Private Sub ClickTelaEntrega()
        Try

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ComCLS.FrmVenda = "Entrega"

            GlobaisSetores.SetorSelecionado = Nothing

            ComCLS.UsandoTouch = False

            Timer1.Enabled = False

            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' G-ECF cannot use the counter screen. ClickTelaBalcao has no such check itself, so this
    ''' handler and the btnTelaBalcao case in AnalisaFuncao both test it before calling it.
    ''' </summary>
    Private Sub btnMenuTelaBalcao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaBalcao.ItemClick
        Try
            'VERIFICA SE É G-ECF
            If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                MsgBox("Não é possível utilizar tela de balcão com G-ECF", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If
            ClickTelaBalcao()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Switches to the keyboard counter screen using the same validate, pick-sector, set-state and
    ''' close order as ClickTelaCartao. It does not call RecuperaSetor after the switch, and errors
    ''' are ignored.
    ''' </summary>
    Private Sub ClickTelaBalcao()
        Try

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            'SELECIONA SETOR

            Dim tipo As String = "Balcão"
            Dim setores As List(Of SetorTO) = claSetores.DalSetores.ListarSetores(tipo, Config.ConfigUsuarioCodigo)

            If setores.Count > 0 Then
                CapturaSetor(ComCLS.FrmVenda)

                If Not TelaSeletorVenda(True, Me, True, setores) Then
                    RecuperaSetor(ComCLS.FrmVenda)
                    Exit Sub
                End If
            Else
                SetorSelecionado = Nothing
            End If

            'SELECIONA SETOR

            'FECHA A TELA ATUAL
            Hide()

            ComCLS.FrmVenda = "Balcão"
            ComCLS.UsandoTouch = False

            Timer1.Enabled = False

            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Switches to the table screen in touch mode. FrmVenda is set to "Mesa", the same name used
    ''' for the table screen, and only UsandoTouch = True distinguishes it.
    ''' </summary>
    Private Sub ClickTelaMesaTouch()
        Try

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            'SELECIONA SETOR

            Dim tipo As String = "Mesa"
            Dim setores As List(Of SetorTO) = claSetores.DalSetores.ListarSetores(tipo, Config.ConfigUsuarioCodigo)

            If setores.Count > 0 Then
                CapturaSetor(ComCLS.FrmVenda)

                If Not TelaSeletorVenda(True, Me, True, setores) Then
                    RecuperaSetor(ComCLS.FrmVenda)
                    Exit Sub
                End If
            Else
                SetorSelecionado = Nothing
            End If

            'SELECIONA SETOR

            'FECHA A TELA ATUAL
            Hide()

            ComCLS.FrmVenda = "Mesa"
            ComCLS.UsandoTouch = True

            Timer1.Enabled = False

            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Touch variant of ClickTelaCartao. FrmVenda is "Cartão" as in the keyboard version, and only
    ''' UsandoTouch changes to True.
    ''' </summary>
    Private Sub ClickTelaCartaoTouch()
        Try

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            'SELECIONA SETOR

            Dim tipo As String = "Cartão"
            Dim setores As List(Of SetorTO) = claSetores.DalSetores.ListarSetores(tipo, Config.ConfigUsuarioCodigo)

            If setores.Count > 0 Then
                CapturaSetor(ComCLS.FrmVenda)

                If Not TelaSeletorVenda(True, Me, True, setores) Then
                    RecuperaSetor(ComCLS.FrmVenda)
                    Exit Sub
                End If
            Else
                SetorSelecionado = Nothing
            End If

            'SELECIONA SETOR

            'FECHA A TELA ATUAL
            Hide()

            ComCLS.FrmVenda = "Cartão"
            ComCLS.UsandoTouch = True

            Timer1.Enabled = False

            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Touch counter switch. Unlike the other sector-picking helpers, it neither captures nor
    ''' restores the sector around the selector.
    ''' </summary>
    Private Sub ClickTelaBalcaoTouch()
        Try

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            'SELECIONA SETOR

            Dim tipo As String = "Balcão"
            Dim setores As List(Of SetorTO) = claSetores.DalSetores.ListarSetores(tipo, Config.ConfigUsuarioCodigo)

            ' When the list is empty, SetorSelecionado is left as it was rather than cleared.
            If setores.Count > 0 Then
                If Not TelaSeletorVenda(True, Me, True, setores) Then
                    Exit Sub
                End If
            End If

            'SELECIONA SETOR

            'FECHA A TELA ATUAL
            Hide()

            ' Uses the distinct screen name "Balcão Touch", so checks that compare FrmVenda with
            ' "Balcão" do not match this screen.
            ComCLS.FrmVenda = "Balcão Touch"
            ComCLS.UsandoTouch = True

            Timer1.Enabled = False

            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "CADASTRO DESCONTOS"
    ''' <summary>
    ''' Opens the discount registration screen, then resets the input box once that screen returns.
    ''' </summary>
    Private Sub btnMenuCadastro_Descontos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Descontos.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                ' On failed validation only focus is moved, calling Focus directly instead of
                ' LimpaeFoco as the other handlers do.
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaCadastroDesconto(True, False)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "ANALISAFUNCAO"

    ''' <summary>
    ''' Runs the function whose numeric code was typed in txtInputDado. The text is read first, and
    ''' the status line is then reset to the current screen name before any branch runs, so every
    ''' branch starts from that status.
    ''' </summary>
    Private Sub AnalisaFuncao()
        Try
            Dim entrada As String = txtInputDado.Text

            MudaStatusDigitacao(lblOperacoes, txtInputDado, ComCLS.FrmVenda, 14, "", False)

            ' CDbl2 turns the text into a number that is compared with the Teclas_Balcao_Btns
            ' codes. Any number that matches no case ends in Case Else with "Função inválida !".
            Select Case CDbl2(entrada)
                Case Teclas_Balcao_Btns.btnGaveta
                    GavetaDinheito(True)
                Case Teclas_Balcao_Btns.btnMenu
                    CtrlAMenu()
                Case Teclas_Balcao_Btns.btnProduto
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information, Config.paf_nome)
                Case Teclas_Balcao_Btns.CtrlF
                    CaixaFechaCtrlF()
                Case Teclas_Balcao_Btns.btnCardapio
                    AbreCardapio()
                Case Teclas_Balcao_Btns.btnCodigoBarras
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information, Config.paf_nome)
                Case Teclas_Balcao_Btns.btnPesquisa
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information, Config.paf_nome)
                Case Teclas_Balcao_Btns.btnTesteMesa

                    ' Uses UCase, so "Mesa" in any letter case blocks the performance test, while
                    ' the btnTelaMesa case compares FrmVenda with "Mesa" exactly.
                    If UCase(ComCLS.FrmVenda) = "MESA" Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Else
                        IniciaTestePerformance()
                    End If

                Case Teclas_Balcao_Btns.btnEnturmar
                    TelaVisualizaCupons("CUPONS CAIXA FECHADO", False)
                Case Teclas_Balcao_Btns.btnRemove

                    ' Terminal-launch licences are rejected first. Other licences get a different
                    ' message, and no action runs for this code.
                    If Licenca_Terminal_Lancamento Then
                        MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Information, Config.paf_nome)
                    Else
                        MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    End If

                Case Teclas_Balcao_Btns.btnComanda

                    If Licenca_Terminal_Lancamento Then
                        MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Information, Config.paf_nome)
                    Else
                        MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    End If

                Case Teclas_Balcao_Btns.btnControleComanda

                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information, Config.paf_nome)
                Case Teclas_Balcao_Btns.btnMesa

                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information, Config.paf_nome)
                Case Teclas_Balcao_Btns.btnContaAssinada
                    ContaAssinadaMenu()
                Case Teclas_Balcao_Btns.btnCaixaRemove
                    ' The licence check exits the whole method, so CaixaRemove is reached only
                    ' without a terminal-launch licence.
                    If Licenca_Terminal_Lancamento Then
                        MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Information, Config.paf_nome)
                        Exit Sub
                    End If
                    CaixaRemove()
                Case Teclas_Balcao_Btns.btnResumoProdutos
                    TelaVisualizaProdutoHora(True)
                Case Teclas_Balcao_Btns.btnAlterarLinha
                    CartaoAgrupaFRM()
                Case Teclas_Balcao_Btns.btnFechamentoConta
                    MenuFechamentoConta(True)

                Case Teclas_Balcao_Btns.btnTEFADMS_Discado
                    ' Administrative TEF for "GPDiscado" only requires the TEF licence. The cancel
                    ' and Hipercard cases below also refuse when a dedicated TEF is configured.
                    If Not Licenca_TEF Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If
                    ' The input and status are reset before the TEF menu opens, so the typed code
                    ' is gone once the TEF screen takes over.
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, ComCLS.FrmVenda, 14, "", False)
                    MenuTEFADM("GPDiscado")
                Case Teclas_Balcao_Btns.btnTEFCANCELA_Discado
                    ' Or is not short-circuiting, so both flags are read. The function is refused
                    ' if the TEF licence is missing or a dedicated TEF is configured; for example,
                    ' licence True and dedicated True still refuses.
                    If Not Licenca_TEF Or Config.Config_Perifericos_TEF_Dedicado Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, ComCLS.FrmVenda, 14, "", False)
                    MenuTefCancelamento("GPDiscado")
                Case Teclas_Balcao_Btns.btnCuponsLocais
                    TelaVisualizaCupons("CUPONS LOCAL", False)
                Case Teclas_Balcao_Btns.btnUltimoCupom
                    TelaVisualizaCupons("ULTIMO CUPOM", False)

                Case Teclas_Balcao_Btns.btnTEFADMS_Hipercard
                    If Not Licenca_TEF Or Config.Config_Perifericos_TEF_Dedicado Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, ComCLS.FrmVenda, 14, "", False)
                    MenuTEFADM("Hipercard")
                Case Teclas_Balcao_Btns.btnTEFCANCELA_Hipercard
                    If Not Licenca_TEF Or Config.Config_Perifericos_TEF_Dedicado Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, ComCLS.FrmVenda, 14, "", False)
                    MenuTefCancelamento("Hipercard")

                Case Teclas_Balcao_Btns.btnMapaDeMesas
                    TelaMapaMesaCartao(False)

                Case Teclas_Balcao_Btns.btnMais
                    AnalisaMais()

                Case Teclas_Balcao_Btns.btnValetsEstacionamento
                    TelaValetesEstacionamento(True)

                Case Teclas_Balcao_Btns.btnLeituraX
                    RelatorioLeituraX(txtInputDado)
                Case Teclas_Balcao_Btns.btnReducao
                    ReducaoZ()
                Case Teclas_Balcao_Btns.btnLOGS
                    EscolhePrograma()

                Case Teclas_Balcao_Btns.btnLiberarNumero
                    LiberaNumeroTravado("")

                Case Teclas_Balcao_Btns.btnCupom_Nao_Fiscal
                    ' This code is recognised but always refused here, with a message that differs
                    ' from Case Else.
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub

                Case Teclas_Balcao_Btns.btnResumoFinanceiro
                    TelaVisualizaResumo(True)


                Case Teclas_Balcao_Btns.btnTelaMesa
                    ' Switching to the screen already in use is refused. For example, the
                    ' btnTelaCartao code while FrmVenda is "Cartão" only shows "Função inválida
                    ' !".
                    If ComCLS.FrmVenda = "Mesa" Then
                        MsgBox("Função inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If
                    ClickTelaMesa()
                Case Teclas_Balcao_Btns.btnTelaCartao
                    If ComCLS.FrmVenda = "Cartão" Then
                        MsgBox("Função inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If
                    ClickTelaCartao()
                Case Teclas_Balcao_Btns.btnTelaEntrega
                    ' The delivery switch has no same-screen check, so it runs even when the
                    ' delivery screen is the current one.
                    ClickTelaEntrega()
                Case Teclas_Balcao_Btns.btnTelaBalcao
                    'VERIFICA SE É G-ECF
                    If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                        MsgBox("Não é possível utilizar tela de balcão com G-ECF", MsgBoxStyle.Information, Config.paf_nome)
                        Exit Sub
                    End If
                    ClickTelaBalcao()

                Case Teclas_Balcao_Btns.btnAcrescimoValor
                    ' The only case that repeats the typing check inside AnalisaFuncao. On success
                    ' it just moves the status to "Valor Repique"; no value is read or stored
                    ' here.
                    If Not ValidaEmDigitacao(False) Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Valor Repique", 8, "", False)

                Case Teclas_Balcao_Btns.btnTestarTEF_PPCOMP
                    ValidaExecutavelTEF()

                Case Teclas_Balcao_Btns.btnPingIP
                    ' The three ping cases differ only in the host passed: an empty string here,
                    ' and a fixed host name in each of the next two.
                    ValidaPingIP("", False)
                Case Teclas_Balcao_Btns.btnPingGOOGLEIP
                    ValidaPingIP("www.fornecedor.example", False)
                Case Teclas_Balcao_Btns.btnPingMisterIP
                    ValidaPingIP("www.google.com.br", False)
                Case Teclas_Balcao_Btns.btnControleRemoto
                    CallAplicativoRemoto()
                Case Teclas_Balcao_Btns.btnLicença
                    TelaLicenca()
                Case Teclas_Balcao_Btns.btnReimpressao
                    ReimpressaoCaixasAntigos()
                Case Teclas_Balcao_Btns.btnRelatoriosDescritivos
                    TelaRelatoriosDescritivos(True, False)
                Case Teclas_Balcao_Btns.btnSobre
                    TelaSobre()


                ' Also reached when the typed text converts to a number that is not a defined
                ' function code.
                Case Else
                    MsgBox("Função inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End Select
        Catch ex As Exception
            ' Exceptions from any dispatched function end here and are shown to the operator. For
            ' btnCaixaRemove and the TEF cases, an early Exit Sub inside a Case leaves the method
            ' without reaching this.
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "CONTROLE DE PROMOTERS"
    ''' <summary>
    ''' Opens the promoter control screen after the typing check, then resets the input box when
    ''' that screen returns.
    ''' </summary>
    Private Sub btnMenuControle_Promoters_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuControle_Promoters.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            TelaVisualizaPromoters(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "LIBERAR MESA"
    Private Sub btnMenuLiberarMesaCartao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLiberarMesaCartao.ItemClick
        Try
            LiberaNumero()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Frees a number through LiberaNumeroTravado with an empty argument. The btnLiberarNumero case
    ''' in AnalisaFuncao calls the same routine but without the typing check or the input reset.
    ''' </summary>
    Private Sub LiberaNumero()
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            LiberaNumeroTravado("")
            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "TROCO EXTRA"
    ''' <summary>
    ''' Extra change needs four conditions in this order: no contingency mode, typing valid, ECF on
    ''' when running as PAF-ECF, and the password accepted. The first failure ends the handler.
    ''' </summary>
    Private Sub btnMenuTroco_Extra_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTroco_Extra.ItemClick
        Try
            If ModoContingencia Then
                MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' The ECF is checked only in PafEcf mode. When it is off, the message is the same one
            ' shown for contingency mode.
            If Config.MODO_SISTEMA = ModoSistema.PafEcf Then
                If Not UsarECF.ValidaLigadoECF(Config.Config_Perifericos_Modelo_ECF, False, True) Then
                    MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If
            End If

            ' The password is checked for the "TROCO EXTRA" operation. On refusal the input is
            ' reset, and nothing else changes.
            If Not TelaPassword(False, "TROCO EXTRA", "Visualizar", True) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Troco Extra", 8, "", False)
                LimpaeFoco(txtInputDado, False)
                ' The status is switched to "Troco Extra" before FrmEvento runs, so the status
                ' already names the operation.
                FrmEvento()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "SANGRIA"

    ''' <summary>
    ''' Cash withdrawal uses the same contingency, typing, ECF and password checks in the same order
    ''' as Troco Extra, under the "SANGRIA" name.
    ''' </summary>
    Private Sub btnMenuSangria_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSangria.ItemClick
        Try
            If ModoContingencia Then
                MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If Config.MODO_SISTEMA = ModoSistema.PafEcf Then
                If Not UsarECF.ValidaLigadoECF(Config.Config_Perifericos_Modelo_ECF, False, True) Then
                    MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If
            End If

            If Not TelaPassword(False, "SANGRIA", "Visualizar", True) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Sangria", 8, "", False)
                LimpaeFoco(txtInputDado, False)
                ' DoEvents lets the form process pending messages after the status change and
                ' input reset, before the drawer and drawer-control calls run.
                System.Windows.Forms.Application.DoEvents()
                ' Called here with False, while the btnGaveta code in AnalisaFuncao calls it with
                ' True. ControleGaveta runs only after it returns.
                GavetaDinheito(False)
                ControleGaveta()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

End Class
