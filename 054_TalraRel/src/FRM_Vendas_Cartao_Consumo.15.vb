' Runs the table or card conference from the sales form and the administrative and cancellation
' card-payment (TEF) flows. ConferenciaMenuProduto validates the typed number, opens the table,
' and builds the report text in ComCLS.TextoCaixaECF. It then prints that text on the cashier
' printer or on the ECF and always releases the table in its Finally. The TEF routines call
' Bloqueia before waiting on the payment manager and Desbloqueia afterwards. TefAtivado and
' lblRespostaTEF act as shared state between them. VerificaTEFCancelamento reads the
' Cancela_Cupom_* fields filled by the cancellation dialog, so that dialog must run first.
Imports DevExpress.XtraBars
Imports RalreTix.Models

Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Fidelidade
Imports System.IO
Imports RenbeTia


Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Returns True only when every step succeeds. An empty input reaches Exit Function, and an
    ''' exception is caught and shown, and in both cases the Boolean default False comes back.
    ''' </summary>
    Private Function ConferenciaMenuProduto() As Boolean
        Dim TextoGerencial, ts As String
        Dim ExecuteComando As Boolean = False

        Try

            ' Removing the F1 shortcut means F1 cannot start a second conference while this one
            ' runs. Finally puts it back on every exit path.
            btnMenuConferenciaMesa.ShortCut = Shortcut.None
            txtInputDado.Enabled = False

            If ValidaEmDigitacao(False) = False Then
                Return False
            End If

            If txtInputDado.Text = "" Then
                Exit Function
            End If

            If EntraNaMesa(True, False, False, False) = False Then
                Return False
            End If

            ' Set only after EntraNaMesa succeeds, so Finally calls FrmErase only for a table this
            ' call actually entered.
            ExecuteComando = True

            ' Cleared before either branch so the print step further down only sees report text
            ' produced by this run.
            ComCLS.TextoCaixaECF = VazioTxt

            If UCase(ComCLS.FrmVenda) = UCase("Mesa") Then

                ' Table mode prints a plain table conference in one call and passes the discount
                ' field parsed by C_decCampo.
                If ComCLS.ContaNumeroImprime(Config.ConexaoDados, txtInputDado.Text, "MESA", "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", "SIMPLES CONFERENCIA MESA", "0", "", Config.ConfigUsuarioNome, False, Config.TerminalNumero, ArmazenaEntregarNaMesa, Config.ConfigEstado, ECF_OK, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", False, False, TemBNF(), False, "", "", 0D, 0D, C_decCampo(txtDesconto.Text), Nothing, True, False, False, Nothing) = False Then
                    Return False
                End If

            Else

                ' Card mode first fills the consumption difference used by the calls below. Any
                ' failing step ends the method with False.
                If ObterDiferencaConsumo(ListaAgrupadas, txtServico.Text) = False Then
                    Return False
                End If

                If ComCLS.ConferenciaF1Cartao(Config.ConexaoDados, "CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", txtInputDado.Text, ValorComplementoConsumo, ECF_OK, Config.Config_Perifericos_Modelo_ECF, True) = False Then
                    Return False
                End If

                ts = "0"

                ' Computes the minimum-consumption difference from the happy-hour window, the
                ' per-card flags and the service and subtotal fields. The "0" set just above is
                ' replaced, and ts is passed to ContaNumeroImprime below.
                ts = ComCLS.CalculaDIFF_CONSUMO(Config.Config_Cartao_Cobrar_Consumacao, ComCLS.FrmVenda, Config.Config_Happy_Hour_Hora_Inicio, Config.Config_Happy_Hour_Hora_Fim, Config.Config_Cartao_Consumacao_Individual_Por_Cartao, txtMesa.Text, Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, txtServico.Text, Config.ConexaoDados, totalServicoSemConsumacao, txtSubtotal.Text, True, False, "", True, ComCLS.VerificaCartaoComConsumacao(txtMesa.Text), "")

                'Passa pelo levantamento para salvar os dados do FECHAMENTO
                'Desta forma os dados só podem ser apresentados no FECHAMENTO (Os itens não serão apresentados pela impressora)

                If ComCLS.ContaNumeroImprime(Config.ConexaoDados, txtMesa.Text, ComCLS.FrmVenda, TextoGerencial, "C:\Ms\Misterchefnet\Misterchefnet.ini", "Rot: 2", ts, VazioTxt, Config.ConfigUsuarioNome, 0, Config.TerminalNumero, ArmazenaEntregarNaMesa, Config.ConfigEstado, ECF_OK, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", False, False, TemBNF(), False, "", "", totalServicoSemConsumacao, totalServicoComConsumacao, comboDesconto.Resumo.ValorCombos, Nothing, True, False, True, ComCLS.TextoCaixaECF) = False Then
                    Return False
                End If

            End If

            ' When text was produced, it goes either to the cashier printer or to the ECF as a
            ' management report.
            If ComCLS.TextoCaixaECF <> "" Then

                Dim r As Boolean = False

                ' r is True only when no ECF is in use, and it is passed to the ECF print call
                ' below.
                If ComCLS.UsandoECF = False Then
                    r = True
                End If

                If Config.MODO_SISTEMA = ModoSistema.MENU_DIGITAL Or Config.MODO_SISTEMA = ModoSistema.SELF_ORDER _
                    Or ComCLS.ImprimirRelatoriosNaImpressoraCaixa() = True Then

                    ' The printer-report path shows the alert on success, and a failed print here
                    ' returns False.
                    If ComCLS.RelatorioGerencialImprime(Config.ConexaoDados, ComCLS.TextoCaixaECF, "C:\ms\misterchefnet\misterchefnet.ini") Then
                        frmAlerta()
                    Else
                        Return False
                    End If

                Else

                    If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "CONFER. DE MESA", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, r, True, "") = True Then
                        ECF_OK = True
                        frmAlerta()
                    Else


                        ' When TemBNF is True, the failure is recorded in ECF_OK and the operator
                        ' may keep going in emergency mode. Answering Yes falls through to Return
                        ' True. Without it, the error is shown and the method returns False.
                        If TemBNF() = True Then
                            ECF_OK = False
                        Else
                            MsgBox("Erro ao imprimir conferência no ECF !", MsgBoxStyle.Critical, "ECF")
                            Return False
                        End If

                        If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                            Return False
                        End If
                    End If

                End If
            End If


            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If ExecuteComando = True Then FrmErase(txtMesa.Text, Config.TerminalNumero)

            LimpaeFoco(txtInputDado, False)
            btnMenuConferenciaMesa.ShortCut = Shortcut.F1
        End Try

    End Function

    ''' <summary>
    ''' Hides and disables the main menu items and the input box while a TEF answer is pending, and
    ''' sets TefAtivado. DoEvents repaints the waiting label before the caller blocks. cboMenuPaf
    ''' may be Nothing, so it is checked each time. Errors are swallowed so locking never interrupts
    ''' the caller.
    ''' </summary>
    Private Sub Bloqueia()

        Try
            lblRespostaTEF.Text = "Aguardando resposta..."
            lblRespostaTEF.Visible = True
            btnMenuOperacoes.Visibility = BarItemVisibility.Never
            If Not cboMenuPaf Is Nothing Then cboMenuPaf.Visibility = BarItemVisibility.Never
            btnMenuCaixa.Visibility = BarItemVisibility.Never
            btnMenuAssinadas.Visibility = BarItemVisibility.Never
            btnMenuCadastros.Visibility = BarItemVisibility.Never
            btnMenuConfiguracoes.Visibility = BarItemVisibility.Never
            btnMenuFim.Visibility = BarItemVisibility.Never
            btnMenuOperacoes.Enabled = False
            If Not cboMenuPaf Is Nothing Then cboMenuPaf.Enabled = False
            btnMenuCaixa.Enabled = False
            btnMenuAssinadas.Enabled = False
            btnMenuCadastros.Enabled = False
            btnMenuConfiguracoes.Enabled = False
            btnMenuFim.Enabled = False
            txtInputDado.Enabled = False
            TefAtivado = True
            Application.DoEvents()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reverses Bloqueia item by item but leaves TefAtivado and lblRespostaTEF alone, so callers
    ''' reset those themselves. Exceptions are swallowed.
    ''' </summary>
    Private Sub Desbloqueia()
        Try
            btnMenuOperacoes.Visibility = BarItemVisibility.Always
            If Not cboMenuPaf Is Nothing Then cboMenuPaf.Visibility = BarItemVisibility.Always
            btnMenuCaixa.Visibility = BarItemVisibility.Always
            btnMenuAssinadas.Visibility = BarItemVisibility.Always
            btnMenuCadastros.Visibility = BarItemVisibility.Always
            btnMenuConfiguracoes.Visibility = BarItemVisibility.Always
            btnMenuFim.Visibility = BarItemVisibility.Always
            btnMenuOperacoes.Enabled = True
            If Not cboMenuPaf Is Nothing Then cboMenuPaf.Enabled = True
            btnMenuCaixa.Enabled = True
            btnMenuAssinadas.Enabled = True
            btnMenuCadastros.Enabled = True
            btnMenuConfiguracoes.Enabled = True
            btnMenuFim.Enabled = True
            txtInputDado.Enabled = True
            Me.Focus()
        Catch ex As Exception

        End Try

    End Sub

#Region "TEF"

    ''' <summary>
    ''' Starts the TEF administrative function. Menu digital and self-order use the communicator
    ''' from TEFFactory. Every other mode uses the file-based VerificaTEFADM routine with the given
    ''' TipoTef.
    ''' </summary>
    Private Sub MenuTEFADM(ByVal TipoTef As String)
        Try
            TefAtivado = True
            Bloqueia()
            If Config.MODO_SISTEMA = ModoSistema.MENU_DIGITAL Or Config.MODO_SISTEMA = ModoSistema.SELF_ORDER Then
                Try
                    Dim resultado As ClassesMisterChefNet.ResultadoTransacaoTEF
                    ' The inner Finally unlocks the form, hides the label, clears TefAtivado and
                    ' refocuses the input whether the administrative call succeeds, fails or
                    ' throws.
                    Dim tefc As ClassesMisterChefNet.ITEFCommunicator = ClassesMisterChefNet.TEFFactory.GetInstance()
                    Bloqueia()
                    resultado = tefc.IniciarAdministradorTEF()
                    If resultado.Sucesso Then
                        ' Receipts are printed only when the transaction succeeded and returned at
                        ' least one. The label shows the operator message, if any, while printing.
                        If Not resultado.Comprovantes Is Nothing AndAlso resultado.Comprovantes.Count > 0 Then
                            If String.IsNullOrWhiteSpace(resultado.MensagemOperador) Then
                                lblRespostaTEF.Text = "Aguarde, o final da impressão..."
                            Else
                                lblRespostaTEF.Text = $"{resultado.MensagemOperador} (Aguarde, o final da impressão...)"
                            End If
                            lblRespostaTEF.Visible = True
                            FrmEvento()

                            ComCLS.ComprovanteTEFNaoFiscalImprime(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", resultado, 0, "", 1, False)
                        End If
                        ' Confirmation of a pending transaction happens after the receipts are
                        ' printed, and only when the result asks for it.
                        If resultado.RequererConfirmacao Then
                            tefc.ConcluirTransacaoPendente()
                        End If
                    Else
                        FrmEvento()
                        Me.Focus()
                        focoAplicativo("MisterChefNet")

                    End If
                Finally
                    FrmEvento()
                    Me.Focus()
                    focoAplicativo("MisterChefNet")
                    Desbloqueia()
                    lblRespostaTEF.Visible = False
                    TefAtivado = False
                    LimpaeFoco(txtInputDado, False)
                End Try
            Else
                ' On failure, the negative TEF answer is shown only when it is not empty, and then
                ' the form is unlocked and the state reset.
                If VerificaTEFADM(TipoTef) = False Then
                    If UsarTEF.Resposta_Negativa_TEF <> "" Then
                        FrmEvento()
                        Me.Focus()
                        focoAplicativo("MisterChefNet")
                        MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                    End If
                    FrmEvento()
                    Me.Focus()
                    focoAplicativo("MisterChefNet")
                    Desbloqueia()
                    lblRespostaTEF.Visible = False
                    TefAtivado = False
                    txtInputDado.Focus()
                Else
                    ' On success, this branch does not call Desbloqueia itself. It only refocuses,
                    ' clears TefAtivado and hides the label.
                    FrmEvento()
                    Me.Focus()
                    focoAplicativo("MisterChefNet")
                    txtInputDado.Focus()
                    TefAtivado = False
                    lblRespostaTEF.Visible = False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuTEFADMGP_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTEFADMGP.ItemClick
        Try
            ' "OUTROS" selects the GP file-exchange flow. Any other configured TEF goes through
            ' the DLL. Exceptions here are shown to the operator.
            If Config.ConfiguracaoTefDll.NomeTef.ToUpper() = "OUTROS" Then
                MenuTEFADM("GPDiscado")

            Else
                ' Passes the current sale GUID and this form to the DLL flow with empty extra
                ' arguments.
                ProcessarTefViaDll(GuidVendaGravar, Me, "", "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' TipoTef has no declared type, so it is converted to String when passed to
    ''' VerificaTEFCancelamento.
    ''' </summary>
    Private Sub MenuTefCancelamento(ByVal TipoTef)
        Try

            ' The dialog sets the Cancela_Cupom_* fields. An empty COO means nothing was chosen,
            ' so the method returns before locking the form.
            Dim frmTefCanc As New FRM_TEF_Cancelamento
            frmTefCanc.ShowDialog()
            frmTefCanc.Dispose()
            If Cancela_Cupom_COO = "" Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TefAtivado = True
            Bloqueia()

            ' VerificaTEFCancelamento already unlocks the form on its own exits. This method only
            ' shows the negative answer and resets the label, TefAtivado and focus.
            If VerificaTEFCancelamento(TipoTef) = False Then
                If UsarTEF.Resposta_Negativa_TEF <> "" Then
                    FrmEvento()
                    Me.Focus()
                    focoAplicativo("MisterChefNet")
                    MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                End If
                FrmEvento()
                Me.Focus()
                focoAplicativo("MisterChefNet")
                Desbloqueia()
                lblRespostaTEF.Visible = False
                TefAtivado = False
                txtInputDado.Focus()
            Else
                lblRespostaTEF.Visible = False
                txtInputDado.Focus()
                TefAtivado = False
            End If

        Catch ex As Exception
            ' Errors are logged through the shared error logger, not shown as a plain message box.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a file-exchange TEF cancellation in a fixed order. Each failing step unlocks the form
    ''' and leaves through Exit Function, which returns False, and a caught exception also yields
    ''' False. The order is: clear old files, check the manager, request the cancellation with the
    ''' Cancela_Cupom_* values, verify and record the response, read the ADM reply, print the
    ''' receipt, and confirm. True comes back only after the confirmation and the final cleanup.
    ''' </summary>
    Public Function VerificaTEFCancelamento(ByVal TipoTef As String) As Boolean
        Try
            Application.DoEvents()
            ' Old exchange files are removed first so a stale response cannot be read as the
            ' answer to this request.
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)

Rotina:
            If UsarTEF.Verifica_GP_Ativo(TipoTef) = False Then
                ' Repeats the GP check until it reports active. For SiTef or IntegradorTEF-IP.exe
                ' a failed check is ignored and the cancellation goes ahead. Otherwise the operator
                ' is asked whether to check again or to abandon the cancellation.
                If InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") = 0 And InStr(UCase(UsarTEF.Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") = 0 Then
                    If MsgBox("Gerenciador padrão não está ativo. Deseja tentar novamente ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "TEF") = MsgBoxResult.Yes Then GoTo Rotina
                    Desbloqueia()
                    txtInputDado.Focus()
                    Exit Function
                End If
            End If

            ' Sends the cancellation request built from the fields the cancellation dialog filled.
            If UsarTEF.Funcao_Cancela_TEF(Cancela_Cupom_Valor, Cancela_Cupom_COO, Cancela_Cupom_ADM, Cancela_Cupom_NSU, Cancela_Cupom_Data, Cancela_Cupom_Hora, TipoTef) = False Then
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            ' After a failed response check or a failed record step, the exchange files are
            ' cleared before unlocking so the next TEF call starts clean.
            If UsarTEF.Verifica_TEF(TipoTef) = False Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            If UsarTEF.Grava_Tef(TipoTef) = False Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            FrmEvento()
            Me.Focus()
            focoAplicativo("MisterChefNet")
            If UsarTEF.Verifica_Resposta_ADM(TipoTef) = True Then

                ' The manager's customer message replaces the waiting text while the receipt
                ' prints.
                lblRespostaTEF.Text = UsarTEF.MensagemClienteTEF

                Application.DoEvents()
                UsarTEF.CaminhoTEF(TipoTef)

                ' If the ADM receipt fails to print on the ECF, the intpos response file is
                ' deleted, a non-confirmation is sent and the cancellation ends without
                ' Confirma_TEF.
                If UsarECF.ImprimeTEFADMECF(Config.Config_Perifericos_Modelo_ECF, UsarTEF.Config_Caminho_TEF + UsarTEF.Config_TEF_RESP + "\intpos." & UsarTEF.Terminal_TEF, UsarTEF.Config_Vias_TEF, Config.CaixaNumero, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True) = False Then
                    ' The response file path is the TEF folder plus the response subfolder plus
                    ' "\intpos." and the terminal. With terminal "001" the file is intpos.001
                    ' inside that folder.
                    If System.IO.File.Exists(UsarTEF.Config_Caminho_TEF + UsarTEF.Config_TEF_RESP + "\intpos." & UsarTEF.Terminal_TEF) = True Then
                        Kill(UsarTEF.Config_Caminho_TEF + UsarTEF.Config_TEF_RESP + "\intpos." & UsarTEF.Terminal_TEF)
                    End If
                    UsarTEF.Nao_Confirma_TEF(TipoTef, "", "")
                    UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                    Desbloqueia()
                    txtInputDado.Focus()
                    Exit Function
                End If
                ' Waits half a second after printing, then confirms the cancellation with the
                ' manager.
                Threading.Thread.Sleep(500)
                UsarTEF.Confirma_TEF(True, TipoTef, "", "")

            Else
                ' A negative ADM reply clears the files and unlocks the form without printing or
                ' confirming.
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                FrmEvento()
                Me.Focus()
                focoAplicativo("MisterChefNet")
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            ' Files are cleared after confirmation too, so no step leaves request or response
            ' files behind.
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)

            Desbloqueia()
            lblRespostaTEF.Visible = False
            txtInputDado.Focus()


            Return True

        Catch ex As System.Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

#End Region


End Class
