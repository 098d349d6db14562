' Runs the TEF administrative and cancellation menus of FRM_Vendas_Balcao, along with menu
' commands that open other screens. In the NFC modes, MenuTEFADM uses an ITEFCommunicator from
' TEFFactory. In other modes it either opens the dedicated TEF screen or runs the file-based flow
' in VerificaTEFADM. MenuTEFCancelamento gets the sale to undo from FRM_TEF_Cancelamento and
' passes it to VerificaTEFCancelamento. Both file-based flows follow one order: clear the exchange
' files, wait for the TEF application, send the request, read and store the reply, print through
' UsarECF, then confirm or reject and clean up. ValidaEmDigitacao gates the other menu commands.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every method below takes a TipoTef parameter, and VB names are case-insensitive, so inside
    ''' those methods the name means the parameter and not this field.
    ''' </summary>
    Dim TipoTef As String

    ''' <summary>
    ''' Refuses to start while an order is open or quantity entry is active, because the
    ''' administrative run locks the form with Bloqueia and clears the input box when it ends.
    ''' </summary>
    Private Sub MenuTEFADM(ByVal TipoTEF As String)
        Try
            If ComecoPedido = True Or lblOperacoes.Text = "Quantidade" Then
                MsgBox("Feche o cupom ou finalize a venda primeiro.", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return
            End If
            'Novo TEF
            If Config.MODO_SISTEMA = ModoSistema.NFC Or Config.MODO_SISTEMA = ModoSistema.NFC_ALELO Then
                ' The NFC branch does not touch TefAtivado before the call; its Finally resets the
                ' flag, releases the lock and hides the label on every outcome.
                Try
                    Dim retorno As ResultadoTransacaoTEF
                    Dim tefCom As ITEFCommunicator = TEFFactory.GetInstance

                    ' Bloqueia comes before the blocking IniciarAdministradorTEF call, and the
                    ' matching Desbloqueia is in the Finally block, so an exception cannot leave
                    ' the form locked.
                    Bloqueia()
                    retorno = tefCom.IniciarAdministradorTEF

                    If retorno.Sucesso Then
                        ' Receipts print only when the result carries at least one comprovante;
                        ' with a null or empty list, printing is skipped but a required
                        ' confirmation still happens.
                        If Not retorno.Comprovantes Is Nothing AndAlso retorno.Comprovantes.Count > 0 Then
                            If String.IsNullOrWhiteSpace(retorno.MensagemOperador) Then
                                Me.lblRespostaTEF.Text = "Aguarde, o final da impressão..."
                            Else
                                Me.lblRespostaTEF.Text = String.Format("{0} (Aguarde, o final da impressão...)", retorno.MensagemOperador)
                            End If
                            Me.lblRespostaTEF.Visible = True
                            FrmEvento()
                            ' The whole result object goes to the non-fiscal receipt printer with
                            ' a fixed ini path and caixa "CAIXA".
                            ComCLS.ComprovanteTEFNaoFiscalImprime(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\dravedex\dravedex.ini", retorno, 0, "", 1, False)
                        End If
                        ' The pending transaction is concluded only after the receipt print call
                        ' returns, and only when the result says confirmation is required.
                        If retorno.RequererConfirmacao Then
                            tefCom.ConcluirTransacaoPendente()
                        End If
                    Else
                        FrmEvento()
                        Me.Focus()
                        focoAplicativo("DraveDex")
                    End If

                Finally
                    ' Runs after success, failure and exceptions alike; an exception then reaches
                    ' the outer Catch and is shown in a message box.
                    FrmEvento()
                    Me.Focus()
                    focoAplicativo("DraveDex")
                    Desbloqueia()
                    Me.lblRespostaTEF.Visible = False
                    TefAtivado = False
                    LimpaeFoco(txtInputDado, False)
                End Try
            Else
                ' With a dedicated TEF terminal configured, the work is handed to TelaTEFADM, and
                ' no flag, lock or label handling happens here.
                If Config.Config_Perifericos_TEF_Dedicado Then
                    FuncoesDados.TelaTEFADM(True)
                Else
                    ' TefAtivado stays True for the whole file-based run and is reset on both
                    ' outcomes below.
                    TefAtivado = True
                    Bloqueia()
                    ' VerificaTEFADM clears Resposta_Negativa_TEF at its start, so a non-empty
                    ' value here comes from this run's rejection.
                    If VerificaTEFADM(TipoTEF) = False Then
                        If UsarTEF.Resposta_Negativa_TEF <> "" Then
                            FrmEvento()

                            Me.Focus()
                            focoAplicativo("DraveDex")
                            MsgBox(UsarTEF.Resposta_Negativa_TEF, vbInformation, "TEF")
                        End If
                        FrmEvento()
                        Me.Focus()
                        focoAplicativo("DraveDex")
                        Desbloqueia()
                        Me.lblRespostaTEF.Visible = False
                        TefAtivado = False
                        LimpaeFoco(txtInputDado, False)
                        Return
                    Else
                        ' The success branch calls no Desbloqueia here, because VerificaTEFADM
                        ' already released the lock on its success path.
                        FrmEvento()

                        Me.Focus()
                        focoAplicativo("DraveDex")

                        LimpaeFoco(txtInputDado, False)
                        TefAtivado = False
                        Me.lblRespostaTEF.Visible = False
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The dialog is expected to fill the Cancela_Cupom_* values that VerificaTEFCancelamento
    ''' reads; an empty Cancela_Cupom_COO afterwards is taken as the user backing out, with no lock
    ''' taken.
    ''' </summary>
    Public Sub MenuTEFCancelamento(ByVal TipoTEF As String)
        Try
            Dim FocaCancelamento As New FRM_TEF_Cancelamento
            FocaCancelamento.ShowDialog()
            FocaCancelamento.Dispose()
            If (Cancela_Cupom_COO) = "" Then
                txtInputDado.Focus()
                Return
            End If
            TefAtivado = True
            Bloqueia()
            If VerificaTEFCancelamento(TipoTEF) = False Then
                If UsarTEF.Resposta_Negativa_TEF <> "" Then
                    FrmEvento()

                    Me.Focus()
                    focoAplicativo("DraveDex")
                    MsgBox(UsarTEF.Resposta_Negativa_TEF, vbInformation, "TEF")
                End If
                FrmEvento()

                Me.Focus()
                focoAplicativo("DraveDex")
                Desbloqueia()
                Me.lblRespostaTEF.Visible = False
                TefAtivado = False
                txtInputDado.Focus()
                Return
            Else
                Me.lblRespostaTEF.Visible = False
                txtInputDado.Focus()
                TefAtivado = False
            End If

        Catch ex As Exception
            ' Errors go both to the on-screen error message and to MontaInsertErro, not to a plain
            ' MsgBox as in MenuTEFADM.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the request, the reply check, storage, the ADM reply check and
    ''' printing all succeed; every early exit leaves the initial False.
    ''' </summary>
    Public Function VerificaTEFCancelamento(ByVal TipoTef As String) As Boolean
        VerificaTEFCancelamento = False
        Try
            FrmEvento()
            ' Clearing the exchange files first keeps a reply left over from an earlier
            ' transaction from being read as this one's.
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
            ' Busy-waits with no delay until Verifica_GP_Ativo reports the TEF application active.
            ' If Aplicativo_TEF contains either matched name, in any case (for example
            ' "integradortef-ip.exe", which UCase turns into a match), the condition is False at
            ' once and no wait happens.
            Do While UsarTEF.Verifica_GP_Ativo(TipoTef) = False AndAlso (InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") = 0 And InStr(UCase(UsarTEF.Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") = 0)
            Loop
            ' CDec throws on a non-numeric Cancela_Cupom_Valor; the Catch then reports it and the
            ' function returns False.
            If UsarTEF.Funcao_Cancela_TEF(CDec(Cancela_Cupom_Valor), Cancela_Cupom_COO, Cancela_Cupom_ADM, Cancela_Cupom_NSU, Cancela_Cupom_Data, Cancela_Cupom_Hora, TipoTef) = True Then
            Else
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            If Not UsarTEF.Verifica_TEF(TipoTef) Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            Else
                ' Only a stored reply lets the flow reach the printing step; a failed Grava_Tef
                ' exits with the exchange files left as they are.
                If UsarTEF.Grava_Tef(TipoTef) = True Then
                    FrmEvento()

                    Me.Focus()
                    focoAplicativo("DraveDex")
                Else
                    Desbloqueia()
                    txtInputDado.Focus()
                    Exit Function
                End If
            End If
            If UsarTEF.Verifica_Resposta_ADM(TipoTef) = True Then
                ' A blank client message hides the label. Otherwise only its text is replaced and
                ' its visibility is left as it was.
                If String.IsNullOrWhiteSpace(UsarTEF.MensagemClienteTEF) Then
                    Me.lblRespostaTEF.Visible = False
                Else
                    Me.lblRespostaTEF.Text = UsarTEF.MensagemClienteTEF
                End If
                ' DoEvents repaints the label before the blocking print call.
                Application.DoEvents()
                UsarTEF.CaminhoTEF(TipoTef)
                ' The receipt is printed from the response file Config_Caminho_TEF &
                ' Config_TEF_RESP & "\intpos." & Terminal_TEF; with Terminal_TEF "001" the file
                ' name ends in intpos.001.
                If UsarECF.ImprimeTEFADMECF(Config.Config_Perifericos_Modelo_ECF, UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\" & "intpos." & UsarTEF.Terminal_TEF, UsarTEF.Config_Vias_TEF, Config.CaixaNumero, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True) = False Then
                    ' On a print failure, the response file is deleted and the transaction is
                    ' rejected with Nao_Confirma_TEF, so nothing unprinted is confirmed.
                    If System.IO.File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\" & "intpos." & UsarTEF.Terminal_TEF) Then
                        Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\" & "intpos." & UsarTEF.Terminal_TEF)
                    End If
                    UsarTEF.Nao_Confirma_TEF(TipoTef, "", "")
                    UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                    Desbloqueia()
                    txtInputDado.Focus()
                    Exit Function
                End If
                System.Threading.Thread.Sleep(500)
                ' Confirmation happens only after printing succeeded, and it comes after a
                ' half-second pause.
                UsarTEF.Confirma_TEF(True, TipoTef, "", "")
            Else
                FrmEvento()

                Me.Focus()
                focoAplicativo("DraveDex")
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
            Desbloqueia()
            Me.lblRespostaTEF.Visible = False
            txtInputDado.Focus()
            VerificaTEFCancelamento = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same order of steps as VerificaTEFCancelamento, but with an administrative request, a
    ''' one-second pause after sending, and file cleanup when Grava_Tef fails. A print failure can
    ''' also be overridden by ImpCancADM.
    ''' </summary>
    Public Function VerificaTEFADM(ByVal TipoTef As String) As Boolean

        VerificaTEFADM = False
        ' Resets the rejection text so that MenuTEFADM shows only a message produced by this run.
        UsarTEF.Resposta_Negativa_TEF = Nullo
        Dim Pular As Boolean
        Try

            FrmEvento()

            UsarTEF.Limpa_Arquivos_TEF(TipoTef)
            Do While UsarTEF.Verifica_GP_Ativo(TipoTef) = False AndAlso (InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") = 0 And InStr(UCase(UsarTEF.Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") = 0)
            Loop
            If UsarTEF.Funcao_ADM_TEF(TipoTef) = True Then
                Sleep(1000)
            Else
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            End If
            If Not UsarTEF.Verifica_TEF(TipoTef) Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                txtInputDado.Focus()
                Exit Function
            Else
                If UsarTEF.Grava_Tef(TipoTef) = False Then
                    UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                    Desbloqueia()
                    txtInputDado.Focus()
                    Exit Function
                End If
            End If
            If UsarTEF.Verifica_Resposta_ADM(TipoTef) = True Then
                ' An empty client message gets the default wait text. The inner check then
                ' separates non-empty whitespace, which hides the label, from real text, which
                ' gets the wait notice added.
                If UsarTEF.MensagemClienteTEF = "" Then
                    Me.lblRespostaTEF.Text = "Aguarde, o final da impressão..."
                    FrmEvento()
                    UsarTEF.CaminhoTEF(TipoTef)
                Else
                    If String.IsNullOrWhiteSpace(UsarTEF.MensagemClienteTEF) Then
                        Me.lblRespostaTEF.Visible = False
                    Else
                        Me.lblRespostaTEF.Text = UsarTEF.MensagemClienteTEF + " (Aguarde, o final da impressão...)"
                    End If
                    FrmEvento()
                    UsarTEF.CaminhoTEF(TipoTef)
                End If
                ' Pular records that printing failed but ImpCancADM accepted the failure, so the
                ' transaction is still confirmed and the operator is told to keep the receipt.
                Pular = False
                If UsarECF.ImprimeTEFADMECF(Config.Config_Perifericos_Modelo_ECF, UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\" & "intpos." & UsarTEF.Terminal_TEF, UsarTEF.Config_Vias_TEF, Config.CaixaNumero, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True) = False Then
                    ' Only when ImpCancADM also fails is the transaction rejected, and its
                    ' rejection text, if any, shown.
                    If Not ImpCancADM() = True Then
                        If System.IO.File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\" & "intpos." & UsarTEF.Terminal_TEF) Then
                            Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\" & "intpos." & UsarTEF.Terminal_TEF)
                        End If
                        UsarTEF.Nao_Confirma_TEF(TipoTef, "", "")
                        If UsarTEF.Resposta_Negativa_TEF <> "" Then
                            FrmEvento()
                            Me.Focus()
                            focoAplicativo("DraveDex")
                            MsgBox(UsarTEF.Resposta_Negativa_TEF, vbInformation, "TEF")
                        End If
                        UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                        Desbloqueia()
                        LimpaeFoco(txtInputDado, False)
                        Exit Function
                    Else
                        Pular = True
                    End If
                End If
                Sleep(500)
                ' Reached when printing succeeded or when Pular is True; the confirmation is sent
                ' before the operator message.
                UsarTEF.Confirma_TEF(True, TipoTef, "", "")
                If Pular = True Then
                    MsgBox("Transação TEF efetuada. Favor reter o Cupom!", vbInformation, "TEF")
                End If
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                Me.lblRespostaTEF.Visible = False
                VerificaTEFADM = True
                LimpaeFoco(txtInputDado, False)
                FrmEvento()
                Me.Focus()
                focoAplicativo("DraveDex")
            Else
                FrmEvento()

                Me.Focus()
                focoAplicativo("DraveDex")
                UsarTEF.Limpa_Arquivos_TEF(TipoTef)
                Desbloqueia()
                LimpaeFoco(txtInputDado, False)
                VerificaTEFADM = False
                Exit Function
            End If
        Catch ex As Exception
            ' After an exception the function returns False, the initial value; unlike the early
            ' exits, it does not call Desbloqueia here.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Exceptions from the program choice are ignored, so a failure leaves the form as it is
    ''' without a message.
    ''' </summary>
    Private Sub btnMenuSelecionaPrograma_ItemClick(sender As Object, e As EventArgs) Handles btnMenuSelecionaPrograma.ItemClick
        Try
            EscolhePrograma()
        Catch ex As Exception
        End Try
    End Sub

    Private Function EscolhePrograma() As Boolean
        EscolhePrograma = False
        Try
            ' When an ECF is in use but not OK, the ValidaEmDigitacao checks are skipped; in every
            ' other case they must pass before anything changes.
            If ComCLS.UsandoECF AndAlso ECF_OK = False Then
            ElseIf ValidaEmDigitacao() = False Then
                LimpaeFoco(txtInputDado, False)
                Return False
            End If

            ' Input is disabled before the license checks; the Finally block's LimpaeFoco runs on
            ' every exit, including the license refusals.
            txtInputDado.Enabled = False
            FrmNullo()

            ' An ECF setup also needs Licenca_BalcaoNFD, and every setup needs Licenca_BalcaoECF,
            ' before the menus are reconfigured.
            If ComCLS.UsandoECF And Licenca_BalcaoNFD = False Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If Licenca_BalcaoECF = False Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If


            If ComCLS.UsandoECF = True Then
                DesbloqueiaMenu(btnMenuFLeituraX, Shortcut.CtrlX)
                DesbloqueiaMenu(btnMenuFReducaoZ, Shortcut.CtrlZ)
                DesbloqueiaMenu(btnMenuFRelatorio, Shortcut.None)
                If Licenca_TEF = True Then
                    DesbloqueiaMenu(btnMenuTEFADMGP, Shortcut.None)
                Else
                    BloqueiaMenu(btnMenuTEFADMGP)
                End If

                ' Consumer identification stays blocked under the special sales regime, or when
                ' consumer data is already asked for at the ECF.
                If Config.Config_Vendas_Regime_Especial Then
                    BloqueiaMenu(btnMenuConsumidorIdentifica)
                Else
                    If Config.Config_Pedir_Dados_Consumidor_ECF Then
                        BloqueiaMenu(btnMenuConsumidorIdentifica)
                    Else
                        DesbloqueiaMenu(btnMenuConsumidorIdentifica, Shortcut.F1)
                    End If
                End If
            Else
                ' Without an ECF, all ECF-only menus are blocked, including the TEF administrative
                ' one, whatever the TEF license.
                BloqueiaMenu(btnMenuFLeituraX)
                BloqueiaMenu(btnMenuFReducaoZ)
                BloqueiaMenu(btnMenuFRelatorio)
                BloqueiaMenu(btnMenuTEFADMGP)
                BloqueiaMenu(btnMenuConsumidorIdentifica)
            End If

            ' ECF and NFC setups return True at once. Only other modes get the reminder about
            ' printer paper alignment.
            If ComCLS.UsandoECF = True Or Config.MODO_SISTEMA = ModoSistema.NFC Or Config.MODO_SISTEMA = ModoSistema.NFC_ALELO Then
                EscolhePrograma = True
                Exit Function
            End If

            MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", MsgBoxStyle.Information, Config.paf_nome)

            EscolhePrograma = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    ''' <summary>
    ''' Checks run in this order: ECF health, an active user session, no open or pending order, and
    ''' an idle input prompt. Only when all pass does it return True.
    ''' </summary>
    Private Function ValidaEmDigitacao(Optional ByVal ComJump As Boolean = False) As Boolean
        ValidaEmDigitacao = False
        Dim opsSair As Boolean
        Try
            ' The ECF check applies only outside contingency mode, and only when TemBNF is False
            ' and ComJump was not requested.
            If ModoContingencia = False AndAlso (ComCLS.UsandoECF = True And ECF_OK = False And TemBNF() = False And ComJump = False) Then
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net")
                LimpaeFoco(txtInputDado, False)
                Exit Function
            End If

            ' If the session check fails, the form is closed through FrmClose(True).
            opsSair = usuarioConectado(True, True)
            If opsSair = False Then
                FrmClose(True)
                Exit Function
            End If

            If ComecoPedido = True Or arzBalcaoPendente = True Or lblOperacoes.Text = "Quantidade" Then
                MsgBox("Encerre o pedido primeiro...", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Function
            End If
            ' Only the "Código" and "Atendente / Agente" prompts count as idle. With any other
            ' text the command is refused without a message; "Quantidade" has already been caught
            ' above with one.
            If lblOperacoes.Text <> "Código" And lblOperacoes.Text <> "Atendente / Agente" Then
                LimpaeFoco(txtInputDado, False)
                Exit Function
            End If
            ValidaEmDigitacao = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btnMenuAssinadas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAssinadas.ItemClick
        Try
            ContaAssinadaMenu()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the signed-account screen in contingency or normal mode after the same validation, and
    ''' returns focus to the input box on every path through the Finally block.
    ''' </summary>
    Private Sub ContaAssinadaMenu()
        Try
            If ValidaEmDigitacao() = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                TelaContaAssinada(ModoContingencia)
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other commands, a refused validation here only refocuses the input box, without
    ''' LimpaeFoco.
    ''' </summary>
    Private Sub btnMenuVisualiza_Caixas_ItemClick(sender As Object, e As EventArgs) Handles btnMenuVisualiza_Caixas.ItemClick
        Try
            If ValidaEmDigitacao() = False Then
                txtInputDado.Focus()
                Exit Sub
            Else
                TelaVisualizaCaixas(True)
                LimpaeFoco(txtInputDado, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuVisualiza_Produtos_Vendidos_ItemClick(sender As Object, e As EventArgs) Handles btnMenuVisualiza_Produtos_Vendidos.ItemClick
        Try
            If ValidaEmDigitacao() = False Then
                txtInputDado.Focus()
                Exit Sub
            Else
                TelaVisualizaProdutos(True)
                LimpaeFoco(txtInputDado, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Botao is late-bound as Object. A control without ShowMenuButtonTriangle throws on that line,
    ''' after its text is cleared and it is disabled, and the empty Catch hides the error.
    ''' </summary>
    Private Sub BloqueiaBotao(ByVal Botao As Object)
        Try
            Botao.Text = ""
            Botao.Enabled = False
            Botao.ShowMenuButtonTriangle = False
        Catch ex As Exception
        End Try
    End Sub

End Class
