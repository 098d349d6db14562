' Runs the administrative and cancellation card-payment (TEF) operations of the delivery sales
' form, and sets its fiscal and TEF menus for the chosen program profile. During a TEF exchange,
' Bloqueia hides the menus and Desbloqueia restores them, with TEFAtivado set around the exchange.
' Every exit path has to reach Desbloqueia, or the menus stay hidden. In MesaELoja and
' FRENTE_DE_CAIXA_RESTAURANTE modes, the administrative flow uses the ITEFCommunicator from
' TEFFactory. Otherwise VerificaTEFADM and VerificaTEFCancelamento run a file-based sequence:
' clean files, wait for the GP, send the request, read and record the response, check
' authorization, print, then confirm or reject. EscolhePrograma enables or disables menu items
' from ECF use, licences and system mode.
Imports System.IO
Imports System.Drawing.Printing
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraBars
Imports RenroNex

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "TEF Administradora"

    ''' <summary>
    ''' Locks the form while a TEF exchange waits for a reply: every menu item and the input box are
    ''' hidden or disabled, the waiting label is shown and TEFAtivado is set. cboMenuPaf is tested
    ''' for Nothing because the form may run without it. Any exception is swallowed, so a partial
    ''' lock is possible. The method only assigns fixed values, so calling it twice just reapplies
    ''' the same state.
    ''' </summary>
    Private Sub Bloqueia()
        Try
            lblRespostaTEF.Text = "Aguardando resposta..."
            lblRespostaTEF.Visible = True
            btnMenuOperacoes.Visibility = BarItemVisibility.Never
            If cboMenuPaf IsNot Nothing Then cboMenuPaf.Visibility = BarItemVisibility.Never
            btnMenuConfiguracoes.Visibility = BarItemVisibility.Never
            btnMenuFim.Visibility = BarItemVisibility.Never
            btnMenuOperacoes.Enabled = False
            If cboMenuPaf IsNot Nothing Then cboMenuPaf.Enabled = False
            btnMenuCaixa.Visibility = BarItemVisibility.Never
            btnMenuAssinadas.Visibility = BarItemVisibility.Never
            btnMenuCadastros.Visibility = BarItemVisibility.Never
            btnMenuCaixa.Enabled = False
            btnMenuAssinadas.Enabled = False
            btnMenuCadastros.Enabled = False

            btnMenuConfiguracoes.Enabled = False
            btnMenuFim.Enabled = False
            txtInputDado.Enabled = False
            TEFAtivado = True
            ' Lets the form repaint the label and the hidden menus before the caller enters a TEF
            ' call that can block for a long time.
            Application.DoEvents()
        Catch Erro As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reverses Bloqueia, but does not clear TEFAtivado or hide lblRespostaTEF; each caller does
    ''' that itself after unlocking. Focus returns to the form, and callers then move it to
    ''' txtInputDado.
    ''' </summary>
    Private Sub Desbloqueia()
        Try
            btnMenuOperacoes.Visibility = BarItemVisibility.Always
            If cboMenuPaf IsNot Nothing Then cboMenuPaf.Visibility = BarItemVisibility.Always
            btnMenuConfiguracoes.Visibility = BarItemVisibility.Always
            btnMenuFim.Visibility = BarItemVisibility.Always
            btnMenuCaixa.Visibility = BarItemVisibility.Always
            btnMenuAssinadas.Visibility = BarItemVisibility.Always
            btnMenuCadastros.Visibility = BarItemVisibility.Always
            btnMenuCaixa.Enabled = True
            btnMenuAssinadas.Enabled = True
            btnMenuCadastros.Enabled = True
            ' With NF-e emission active, the cash, signed-account and registration menus are
            ' hidden again right after being shown. In that configuration they stay unavailable
            ' after any TEF operation.
            If FuncoesDados.ComCLS.nfe_Emite Then
                btnMenuCaixa.Visibility = BarItemVisibility.Never
                btnMenuAssinadas.Visibility = BarItemVisibility.Never
                btnMenuCadastros.Visibility = BarItemVisibility.Never
                btnMenuCaixa.Enabled = False
                btnMenuAssinadas.Enabled = False
                btnMenuCadastros.Enabled = False
            End If
            btnMenuOperacoes.Enabled = True
            If cboMenuPaf IsNot Nothing Then cboMenuPaf.Enabled = True
            btnMenuConfiguracoes.Enabled = True
            txtInputDado.Enabled = True
            btnMenuFim.Enabled = True
            Me.Focus()
        Catch Erro As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the administrative TEF menu. TipoTef is only used on the file-based path. On the
    ''' communicator path it is ignored, because the mode test decides which path runs.
    ''' </summary>
    Private Sub MenuTEFADM(ByVal TipoTef As String)
        Try
            Me.TEFAtivado = True
            Me.Bloqueia()
            If Config.MODO_SISTEMA = ModoSistema.MesaELoja Or Config.MODO_SISTEMA = ModoSistema.FRENTE_DE_CAIXA_RESTAURANTE Then
                ' Usar a nova classe que não utiliza a dll antiga
                Try
                    Dim _retornoTEF As ResultadoTransacaoTEF
                    Dim _tef As ITEFCommunicator = TEFFactory.GetInstance()

                    ' Bloqueia only assigns fixed values, so this second call just reapplies the
                    ' locked state and resets the label text before the communicator opens its
                    ' administrator screen.
                    Me.Bloqueia()
                    _retornoTEF = _tef.IniciarAdministradorTEF()

                    If _retornoTEF.Sucesso Then
                        ' Receipts are printed only when the operation succeeded and returned at
                        ' least one receipt. The label shows the operator message, when there is
                        ' one, alongside the wait-for-printing notice.
                        If _retornoTEF.Comprovantes IsNot Nothing AndAlso _retornoTEF.Comprovantes.Count > 0 Then

                            If String.IsNullOrWhiteSpace(_retornoTEF.MensagemOperador) Then
                                lblRespostaTEF.Text = "Aguarde, o final da impressão..."
                            Else
                                lblRespostaTEF.Text = String.Format("{0} (Aguarde, o final da impressão...)", _retornoTEF.MensagemOperador)
                            End If

                            lblRespostaTEF.Visible = True
                            FuncoesDados.FrmEvento()
                            'Imprime o cupom do administrador
                            FuncoesDados.ComCLS.ComprovanteTEFNaoFiscalImprime(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", _retornoTEF, 0, "", 1, False)
                        End If

                        ' Confirmation happens after printing, so the receipt is already issued
                        ' when a pending transaction is concluded. It is skipped when the result
                        ' does not ask for it.
                        If _retornoTEF.RequererConfirmacao Then
                            ' Confirma a transação se necessário
                            _tef.ConcluirTransacaoPendente()
                        End If
                    Else
                        ' Transação não foi concluída com sucesso
                        FuncoesDados.FrmEvento()
                        Me.Focus()
                        FuncoesDados.focoAplicativo("MisterChefNet")
                    End If
                Finally
                    ' This Finally block restores the form on success, on failure and on an
                    ' exception from the communicator. The exception then still reaches the outer
                    ' Catch, which logs it.
                    FuncoesDados.FrmEvento()
                    Me.Focus()
                    FuncoesDados.focoAplicativo("MisterChefNet")
                    Me.Desbloqueia()
                    lblRespostaTEF.Visible = False
                    Me.TEFAtivado = False
                    FuncoesDados.LimpaeFoco(txtInputDado, False)
                End Try
            Else
                ' File-based path. VerificaTEFADM unlocks the form itself on most failures. Here
                ' the operator also sees the negative TEF response, when it is non-empty, and the
                ' waiting state is cleared.
                If Me.VerificaTEFADM(TipoTef) = False Then
                    If UsarTEF.Resposta_Negativa_TEF <> "" Then MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                    Me.Desbloqueia()
                    lblRespostaTEF.Visible = False
                    Me.TEFAtivado = False
                    txtInputDado.Focus()
                    Exit Sub
                End If
            End If
            ' Reached after either path finishes without an early exit. It clears TEFAtivado and
            ' the label that Desbloqueia leaves behind.
            txtInputDado.Focus()
            Me.TEFAtivado = False
            lblRespostaTEF.Visible = False
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' When the configured TEF name is "OUTROS" (compared in upper case), the file-based
    ''' administrative flow runs with the "GPDiscado" type. Any other name sends the current sale
    ''' GUID to ProcessarTefViaDll instead.
    ''' </summary>
    Private Sub btnMenuTEFADMGP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuTEFADMGP.ItemClick
        Try
            If Config.ConfiguracaoTefDll.NomeTef.ToUpper() = "OUTROS" Then
                MenuTEFADM("GPDiscado")
            Else
                FuncoesDados.ProcessarTefViaDll(GuidVendaGravar, Me, "", "")
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' The cancellation dialog fills the Cancela_Cupom_* fields that VerificaTEFCancelamento later
    ''' reads.
    ''' </summary>
    Private Sub MenuTEFCancelamento(ByVal TipoTef As String)
        Try
            Dim frmTEFCancelamento As New FRM_TEF_Cancelamento
            frmTEFCancelamento.ShowDialog()
            frmTEFCancelamento.Dispose()

            ' An empty COO after the dialog closes means no receipt was chosen. Nothing is sent to
            ' TEF and the form is never locked.
            If Cancela_Cupom_COO = "" Then
                txtInputDado.Focus()
                Exit Sub
            End If

            Me.TEFAtivado = True
            Me.Bloqueia()

            If Me.VerificaTEFCancelamento(TipoTef, True) = False Then
                If UsarTEF.Resposta_Negativa_TEF <> "" Then MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                Me.Desbloqueia()
                lblRespostaTEF.Visible = False
                Me.TEFAtivado = False
                txtInputDado.Focus()
                Exit Sub
            End If

            lblRespostaTEF.Visible = False
            txtInputDado.Focus()
            Me.TEFAtivado = False
        Catch Erro As Exception
            ClasseFuncoesGerais.MontaMsgErro(Erro.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Erro.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the whole cancellation sequence finishes, whichever way the print
    ''' step goes. Every early exit and every exception leave reco False. Resposta_Negativa_TEF is
    ''' reset first, so the caller does not show a message left over from an earlier operation.
    ''' Exibe is passed through to the receipt printing.
    ''' </summary>
    Public Function VerificaTEFCancelamento(ByVal TipoTef As String, ByVal Exibe As Boolean) As Boolean
        Dim reco As Boolean = False
        UsarTEF.Resposta_Negativa_TEF = Nullo
        Try
            Application.DoEvents()
            ' Removes leftover exchange files so that an old response is not read as the reply to
            ' this request.
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
nova_tentativa:
            If UsarTEF.Verifica_GP_Ativo(TipoTef) = False Then
                ' Retries with no limit, pausing between checks, until the GP reports active. Only when the
                ' TEF application name contains SITEF or INTEGRADORTEF-IP.EXE (any case) does the
                ' flow go on without it.
                If InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") = 0 And InStr(UCase(UsarTEF.Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") = 0 Then
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(500)
                    GoTo nova_tentativa
                End If
            End If
            'Faz a operação de cancelamento TEF
            If UsarTEF.Funcao_Cancela_TEF(CDbl(Cancela_Cupom_Valor), Cancela_Cupom_COO, Cancela_Cupom_ADM, Cancela_Cupom_NSU, Cancela_Cupom_Data, Cancela_Cupom_Hora, TipoTef) = False Then
                ' Sending the cancellation request failed. The form is unlocked and False is
                ' returned. Unlike the later failures, no file cleanup is done here.
                Me.Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            'Verifica a resposta da operação de cancelamento TEF
            If UsarTEF.Verifica_TEF(TipoTef) = False Then
                ' There was no valid response to the request. The files are cleaned up before
                ' unlocking, so the next operation starts from an empty exchange.
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Me.Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            'Grava os dados da operação de cancelamento TEF
            If UsarTEF.Grava_Tef(TipoTef) = False Then
                ' Recording the response failed. The same cleanup and unlock as above are done,
                ' then False is returned.
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Me.Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            ' Brings the application window back to the front, since the GP may have taken focus
            ' while it handled the request.
            FuncoesDados.FrmEvento()
            Me.Focus()
            FuncoesDados.focoAplicativo("MisterChefNet")
            'Verifica se a rede foi autorizada no TEF
            If UsarTEF.Verifica_Resposta_ADM(TipoTef) Then
                ' The network authorized the operation, so the customer message from the response
                ' is shown while the receipt prints.
                lblRespostaTEF.Text = UsarTEF.MensagemClienteTEF
                Application.DoEvents()
                'Verifica qual o caminho do GP utilizado para ser impresso o comprovante
                UsarTEF.CaminhoTEF(TipoTef)
                'Imprime do caminho TEF e apaga o arquivo para não ser gerar saldo a menos no balcão
                If UsarECF.ImprimeTEFADMECF(Config.Config_Perifericos_Modelo_ECF, UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF, UsarTEF.Config_Vias_TEF, Config.CaixaNumero, FuncoesDados.ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, Exibe) = False Then
                    ' Printing failed. The response file is deleted so it will not be printed
                    ' again, and the operation is reported as not confirmed.
                    If IO.File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF) Then Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF)
                    UsarTEF.Nao_Confirma_TEF(TipoTef, "", "")
                Else
                    ' Printing succeeded. After a 500 ms pause, the operation is confirmed.
                    System.Threading.Thread.Sleep(500)
                    UsarTEF.Confirma_TEF(True, TipoTef, "", "")
                End If
            Else
                ' The network refused the operation. The files are cleaned and False is returned;
                ' the caller then shows Resposta_Negativa_TEF, when it is set.
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Me.Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            ' Normal end: the exchange files are cleaned and the form is unlocked. This happens
            ' whether the transaction was confirmed or not confirmed, and in both cases the
            ' function returns True.
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
            Me.Desbloqueia()
            lblRespostaTEF.Visible = False
            txtInputDado.Focus()
            reco = True
        Catch Erro As Exception
            ClasseFuncoesGerais.MontaMsgErro(Erro.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Erro.Message)
        End Try
        Return reco
    End Function


#End Region


    ''' <summary>
    ''' Runs the same file-based sequence as VerificaTEFCancelamento, with two differences: the
    ''' request is an administrative function with no receipt data, and printing always passes True
    ''' for display. The True/False result rules and the cleanup on each failure are the same.
    ''' </summary>
    Public Function VerificaTEFADM(ByVal TipoTef As String) As Boolean
        Dim reco As Boolean = False
        UsarTEF.Resposta_Negativa_TEF = Nullo
        Try
            Application.DoEvents()
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
nova_tentativa:
            ' Waits for the GP just as the cancellation flow does. It loops every 500 ms unless
            ' the TEF application name contains one of the two exempted names.
            If UsarTEF.Verifica_GP_Ativo(TipoTef) = False Then
                If InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") = 0 And InStr(UCase(UsarTEF.Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") = 0 Then
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(500)
                    GoTo nova_tentativa
                End If
            End If
            'Faz a operação de administrador TEF
            If UsarTEF.Funcao_ADM_TEF(TipoTef) = False Then
                ' Sending the administrative request failed. The form is unlocked and False is
                ' returned without cleanup.
                Me.Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            'Verifica a resposta da operação de administrador TEF
            If UsarTEF.Verifica_TEF(TipoTef) = False Then
                ' There was no valid response. The files are cleaned, the form is unlocked, and
                ' False is returned.
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Me.Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            'Grava os dados da operação de administrador TEF
            If UsarTEF.Grava_Tef(TipoTef) = False Then
                ' Recording the response failed. The same cleanup and unlock are done, then False
                ' is returned.
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Me.Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            FuncoesDados.FrmEvento()
            Me.Focus()
            FuncoesDados.focoAplicativo("MisterChefNet")
            'Verifica se o Administrador foi autorizado no TEF
            If UsarTEF.Verifica_Resposta_ADM(TipoTef) Then
                ' The administrative operation was authorized, so the customer message is shown
                ' before the receipt is printed.
                lblRespostaTEF.Text = UsarTEF.MensagemClienteTEF
                Application.DoEvents()
                'Verifica qual o caminho do GP utilizado para ser impresso o comprovante
                UsarTEF.CaminhoTEF(TipoTef)
                'Imprime do caminho TEF e apaga o arquivo para não ser gerar saldo a menos no balcão
                If UsarECF.ImprimeTEFADMECF(Config.Config_Perifericos_Modelo_ECF, UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF, UsarTEF.Config_Vias_TEF, Config.CaixaNumero, FuncoesDados.ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True) = False Then
                    ' Printing failed. The response file is removed and the operation is reported
                    ' as not confirmed.
                    If IO.File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF) Then Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF)
                    UsarTEF.Nao_Confirma_TEF(TipoTef, "", "")
                Else
                    System.Threading.Thread.Sleep(500)
                    UsarTEF.Confirma_TEF(True, TipoTef, "", "")
                End If
            Else
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Me.Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            ' Normal end of the administrative flow: the files are cleaned, the form is unlocked,
            ' and True is returned.
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
            Me.Desbloqueia()
            lblRespostaTEF.Visible = False
            txtInputDado.Focus()
            reco = True
        Catch Erro As Exception
            ClasseFuncoesGerais.MontaMsgErro(Erro.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Erro.Message)
        End Try
        Return reco
    End Function

    ''' <summary>
    ''' Any exception while choosing the program is discarded here; EscolhePrograma shows its own
    ''' errors.
    ''' </summary>
    Private Sub btnMenuSelecionaPrograma_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuSelecionaPrograma.ItemClick
        Try
            Me.EscolhePrograma()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the menus for the current configuration. Returns True once they are set, and False when
    ''' validation fails, a licence is missing or an exception occurs. The Finally block runs on
    ''' every exit, including the Exit Function returns, and gives the input box back through
    ''' LimpaeFoco.
    ''' </summary>
    Private Function EscolhePrograma() As Boolean
        Dim retorno As Boolean = False
        Try
            If FuncoesDados.ComCLS.UsandoECF AndAlso FuncoesDados.ECF_OK = False Then
            ElseIf Me.ValidaEmDigitacao(False, False) = False Then
                FuncoesDados.LimpaeFoco(txtInputDado, False)
                Exit Function
            End If
            ' Input is disabled while the menus change. The Finally block below hands it back.
            txtInputDado.Enabled = False
            FuncoesDados.FrmNullo()

            ' With an ECF in use, both Licenca_EntregaNFD and Licenca_EntregaECF are required,
            ' because the ElseIf is still checked when the first test fails. For example, ECF in
            ' use with NFD True and EntregaECF False still shows the message and exits. Without an
            ' ECF, only Licenca_EntregaECF is needed.
            If FuncoesDados.ComCLS.UsandoECF And Not FuncoesDados.Licenca_EntregaNFD Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            ElseIf Not FuncoesDados.Licenca_EntregaECF Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' ECF present: Reducao Z gets the Ctrl+Z shortcut and the fiscal report is enabled.
            ' The TEF administrative item and the captions then depend only on the TEF licence.
            If FuncoesDados.ComCLS.UsandoECF Then
                FuncoesDados.DesbloqueiaMenu(btnMenuFiscalReducaoZ, Shortcut.CtrlZ)
                FuncoesDados.DesbloqueiaMenu(btnMenuFiscalRelatorio, Shortcut.None)

                If FuncoesDados.Licenca_TEF Then
                    FuncoesDados.DesbloqueiaMenu(btnMenuTEFADMGP, Shortcut.None)
                    btnMenuTelaMesa.Caption = "Tela de Mesa - TEF Padrão"
                    btnMenuCancela_Operacao_F8.Caption = "Cancela Operação - TEF Hipercard"
                Else
                    FuncoesDados.BloqueiaMenu(btnMenuTEFADMGP)
                    btnMenuTelaMesa.Caption = "Tela de Mesa"
                    btnMenuCancela_Operacao_F8.Caption = "Cancela Operação"
                End If
            Else
                ' No ECF, restaurant-type modes: the fiscal items are blocked, and the TEF
                ' administrative item still follows the TEF licence. Here the cancel caption never
                ' mentions Hipercard.
                If Config.MODO_SISTEMA = ModoSistema.MesaELoja Or Config.MODO_SISTEMA = ModoSistema.FRENTE_DE_CAIXA_RESTAURANTE Then
                    FuncoesDados.BloqueiaMenu(btnMenuFiscalReducaoZ)
                    FuncoesDados.BloqueiaMenu(btnMenuFiscalRelatorio)
                    If FuncoesDados.Licenca_TEF Then
                        FuncoesDados.DesbloqueiaMenu(btnMenuTEFADMGP, Shortcut.None)
                        btnMenuTelaMesa.Caption = "Tela de Mesa - TEF Padrão"
                        btnMenuCancela_Operacao_F8.Caption = "Cancela Operação"
                    Else
                        FuncoesDados.BloqueiaMenu(btnMenuTEFADMGP)
                        btnMenuTelaMesa.Caption = "Tela de Mesa"
                        btnMenuCancela_Operacao_F8.Caption = "Cancela Operação"
                    End If
                Else
                    ' No ECF in any other mode: the fiscal and TEF items are all blocked and the
                    ' plain captions are used.
                    FuncoesDados.BloqueiaMenu(btnMenuFiscalReducaoZ)
                    FuncoesDados.BloqueiaMenu(btnMenuFiscalRelatorio)
                    FuncoesDados.BloqueiaMenu(btnMenuTEFADMGP)
                    btnMenuTelaMesa.Caption = "Tela de Mesa"
                    btnMenuCancela_Operacao_F8.Caption = "Cancela Operação"
                End If
            End If

            ' The paper-alignment warning appears only when there is no ECF and the mode is not
            ' one of the two restaurant-type modes. Every other case returns True right away.
            If FuncoesDados.ComCLS.UsandoECF Or Config.MODO_SISTEMA = ModoSistema.MesaELoja Or Config.MODO_SISTEMA = ModoSistema.FRENTE_DE_CAIXA_RESTAURANTE Then
                retorno = True
                Return retorno
            End If

            MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", MsgBoxStyle.Information, Config.paf_nome)
            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            FuncoesDados.LimpaeFoco(txtInputDado, False)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Opens ticket registration after checking the entry in progress. A failed check returns focus
    ''' to the input and opens nothing. Exceptions are logged against this form.
    ''' </summary>
    Private Sub btnMenuCadastro_Tickets_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuCadastro_Tickets.ItemClick
        Try
            If Not ValidaEmDigitacao(False, False) Then
                FuncoesDados.LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            txtInputDado.Enabled = False
            FuncoesDados.TelaCadastroTickets(True, False)
            FuncoesDados.LimpaeFoco(txtInputDado, False)
        Catch erro As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(erro, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens product registration under the same rules: the in-progress entry is checked first,
    ''' input is disabled while the screen is open and restored afterwards, and exceptions are
    ''' logged.
    ''' </summary>
    Private Sub btnMenuCadastro_Produtos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuCadastro_Produtos.ItemClick
        Try
            If Not ValidaEmDigitacao(False, False) Then
                FuncoesDados.LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            txtInputDado.Enabled = False
            FuncoesDados.TelaCadastroProdutos(True, False, False, "", "", "", "", "")
            FuncoesDados.LimpaeFoco(txtInputDado, False)
        Catch erro As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(erro, Me, "", False)
        End Try
    End Sub

End Class
