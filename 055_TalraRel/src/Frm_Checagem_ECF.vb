' Runs the fiscal printer (ECF) startup check once, shortly after the form opens, and reports
' progress on a bar and a caption while it runs. Load clears the shared ECF_OK flag and starts
' Timer1. The timer handler then runs the checks in a fixed order: pending TEF transactions,
' loading the printer library, opening the port, checking that the printer is on, reading its
' serial and number, checking date, day, pending coupons and tax rates, and finally configuring
' the printer. A full pass sets ECF_OK and ecf_TerminouChecagem on FuncoesDados. Any failure leads
' to the sair block, where ecf_TerminouChecagem is set from the user's choice about emergency
' mode.
Option Strict Off
Option Explicit On

Public Class Frm_Checagem_ECF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Progress units used so far. FrmExibe adds to it, so the steps of one run share this total.
    ''' </summary>
    Dim arzAgora As Double = 0
    ''' <summary>
    ''' Total progress units expected for the path the run will take. Timer1_Tick sets it before the
    ''' first FrmExibe call, and FrmExibe divides by it.
    ''' </summary>
    Dim arzPonto As Integer = 15
    ''' <summary>
    ''' Controls only whether the reduction Z caption is shown. Nothing here changes it, so the PAF
    ''' path always counts that step.
    ''' </summary>
    Dim arzExibe As Boolean = True

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' The form starts with PictureBox3 shown and PictureBox1 hidden.
        PictureBox3.Visible = True
        PictureBox1.Visible = False
    End Sub

    Private Sub Frm_Checagem_ECF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Starts from failure, so ECF_OK ends up True only if a later success path sets it.
            FuncoesDados.ECF_OK = False

            ' The work runs in the timer tick rather than here, so Load can return and the form
            ' can be shown before the long checks start.
            Timer1.Enabled = True
            pBar.Position = 0
        Catch Ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Does the whole check in one pass. A success path hides the form and exits. Failures jump to,
    ''' or fall through to, sair. The Finally block closes the form on every path, including success
    ''' and the TEF early exits.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try

            ' Set at the start of the tick, so it is True whatever the result of the check turns
            ' out to be.
            FuncoesDados.TelaChecouECF = True

            ' Stops the timer so the check runs once, even while message boxes are open later in
            ' this handler.
            Timer1.Enabled = False

            ' Chooses the denominator so the bar reaches 100% at the end of the chosen path.
            ' Without TEF and outside the AL/PAF branch, there are 13 FrmExibe(1) calls, so 13.
            ' The AL or PAF branch adds the Z, reports and rates steps, giving 15. TEF adds 0.5 +
            ' 0.5, which gives 14 or 16.
            If FuncoesDados.Licenca_TEF = False Then
                If FuncoesDados.UsarCLS.ConfigEstado <> "AL" And FuncoesDados.UsarCLS.ComPAF = False Then
                    arzPonto = 13
                Else
                    arzPonto = 15
                End If
            Else
                If FuncoesDados.UsarCLS.ConfigEstado <> "AL" And FuncoesDados.UsarCLS.ComPAF = False Then
                    arzPonto = 14
                Else
                    arzPonto = 16
                End If
            End If

            ' Stays empty unless the state Simples option is set. Either value is passed on to
            ' CarregaDLLECF_2 and ConfiguraAplicativoECF.
            Dim arzMensagem_ICMS As String = ""

            If FuncoesDados.UsarCLS.ConfigSimples_Estadual = True Then
                arzMensagem_ICMS = FuncoesDados.UsarCLS.ConfigSimples_Mensagem_ICMS
            End If

            If FuncoesDados.Licenca_TEF Then

                FrmExibe(0.5, "Checando Pendências de TEF")

                ' Only a non-dedicated TEF setup is checked here. Two TEF services are checked in
                ' turn, and each one only if its application file exists. CaminhoTEF must run
                ' first, because it sets Config_Caminho_TEF and Aplicativo_TEF for that service.
                If FuncoesDados.UsarCLS.Config_Perifericos_TEF_Dedicado = False Then
                    'se o TEF for dial, só então verifica
                    FuncoesDados.UsarTEF.CaminhoTEF("GPDiscado")
                    If System.IO.File.Exists(FuncoesDados.UsarTEF.Config_Caminho_TEF & FuncoesDados.UsarTEF.Aplicativo_TEF) = True Then
                        If FuncoesDados.UsarTEF.Verifica_Pendencias("GPDiscado") = False Then
                            ' These two negative answers end the handler straight away.
                            ' ecf_TerminouChecagem is left unchanged, and the Finally block still
                            ' closes the form.
                            If FuncoesDados.UsarTEF.Resposta_Negativa_TEF = "ENCERRA APLICATIVO" Then
                                MsgBox("O aplicativo será encerrado, ative o gerenciador padrão e tente novamente !", MsgBoxStyle.Information, "TEF")
                                Exit Sub
                            End If
                            If FuncoesDados.UsarTEF.Resposta_Negativa_TEF = "GP NAO ENCONTRADO" Then
                                MsgBox("O gerenciador padrão não foi encontrado, o aplicativo será encerrado !", MsgBoxStyle.Critical, "TEF")
                                Exit Sub
                            End If
                        End If

                        If FuncoesDados.UsarTEF.Confirmacao_Pendencia_Tef <> FuncoesDados.Nullo Then
                            MsgBox(FuncoesDados.UsarTEF.Confirmacao_Pendencia_Tef, MsgBoxStyle.Information, "TEF")
                        End If
                        ' Any other negative answer is only shown to the user. Focus is brought
                        ' back to this form and the application window first, and the check then
                        ' goes on.
                        If FuncoesDados.UsarTEF.Resposta_Negativa_TEF <> "" Then
                            FuncoesDados.FrmEvento()
                            Me.Focus()
                            FuncoesDados.focoAplicativo("SelleRioNet")

                            MsgBox(FuncoesDados.UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                        End If
                    End If
                    FuncoesDados.UsarTEF.CaminhoTEF("Hipercard")
                    If System.IO.File.Exists(FuncoesDados.UsarTEF.Config_Caminho_TEF & "\" & FuncoesDados.UsarTEF.Aplicativo_TEF) = True Then
                        If FuncoesDados.UsarTEF.Verifica_Pendencias("Hipercard") = False Then
                            If FuncoesDados.UsarTEF.Resposta_Negativa_TEF = "ENCERRA APLICATIVO" Then
                                MsgBox("O aplicativo será encerrado, ative o gerenciador padrão e tente novamente !", MsgBoxStyle.Information, "TEF")
                                Exit Sub
                            End If
                            If FuncoesDados.UsarTEF.Resposta_Negativa_TEF = "GP NAO ENCONTRADO" Then
                                MsgBox("O gerenciador padrão não foi encontrado, o aplicativo será encerrado !", MsgBoxStyle.Critical, "TEF")
                                Exit Sub
                            End If
                        End If

                        If FuncoesDados.UsarTEF.Resposta_Negativa_TEF <> "" Then
                            FuncoesDados.FrmEvento()
                            Me.Focus()
                            FuncoesDados.focoAplicativo("SelleRioNet")

                            MsgBox(FuncoesDados.UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                        End If
                    End If

                End If

                ' Adds the second half unit of the TEF step, so the TEF branch counts as one unit
                ' in total.
                FrmExibe(0.5, "")
                FuncoesDados.FrmEvento()
            End If

            ' For this model, the library, port and data checks are skipped, and the model is
            ' marked as ready straight away.
            If FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                FuncoesDados.ECF_OK = True
                FuncoesDados.ecf_TerminouChecagem = True

                Me.Hide()
                Exit Sub
            End If

            FrmExibe(1, "Checando dados iniciais do ECF")
            FuncoesDados.FrmEvento()

            ' The library is configured before the port is opened. A second configuration step,
            ' CarregaDLLECF_2, follows once communication is up.
            If FuncoesDados.UsarECF.CarregaDLLECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, FuncoesDados.UsarCLS.ConfigEstado, FuncoesDados.UsarCLS.ConfigVersao, FuncoesDados.UsarCLS.ConfigRelease) = True Then
                FuncoesDados.FrmEvento()
                FrmExibe(1, "Abrindo comunicação com ECF")
            Else
                MsgBox("Erro ao configurar dados iniciais do ECF !", MsgBoxStyle.Critical, "ECF")
                GoTo sair
            End If

            ' Any license value that CDbl2 turns into a nonzero number switches the printer layer
            ' to terminal-server mode, using the current Windows user name.
            If FuncoesDados.CDbl2(FuncoesDados.Licenca_TerminalServer) <> 0 Then
                FuncoesDados.UsarECF.AtivaTerminalServer(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, System.Environment.UserName)
            End If

            If FuncoesDados.UsarECF.AbrePortaECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, FuncoesDados.UsarCLS.Config_Perifericos_PortaECF) = True Then
                FuncoesDados.FrmEvento()
                FrmExibe(1, "Checando ECF ligado")
            Else
                MsgBox("ECF desligado ou sem comunicação:" & vbCr & vbCr & _
                        "1 - Verifique se o cabo esta conectado corretamente;" & vbCr & _
                        "2 - Verfique se existe alguma outra impressora ou dispositivo configurado para a mesma serial;" & vbCr & _
                        "3 - Verifique se esta selecionado o modelo correto na configuração (confira a serial da configuração).", MsgBoxStyle.Exclamation, "ECF")
                GoTo sair
            End If

            If FuncoesDados.UsarECF.ValidaLigadoECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF) = True Then
                ' Runs only once the printer answers as switched on, and before the extended
                ' return and second configuration steps.
                BackupConfigECF()
                FuncoesDados.FrmEvento()
            Else
                MsgBox("ECF desligado ou sem comunicação:" & vbCr & vbCr & _
                        "1 - Verifique se o cabo esta conectado corretamente;" & vbCr & _
                        "2 - Verfique se existe alguma outra impressora ou dispositivo configurado para a mesma serial;" & vbCr & _
                        "3 - Verifique se esta selecionado o modelo correto na configuração (confira a serial da configuração).", MsgBoxStyle.Exclamation, "ECF")
                GoTo sair
            End If

            If FuncoesDados.UsarECF.RetornoEstendidoHabilitaECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF) = False Then
                MsgBox("Erro ao habilitar o retorno estendido do ECF !", MsgBoxStyle.Critical, "ECF")
                GoTo sair
            End If

            'reconfigura alguns dados após abrir comunicação
            If FuncoesDados.UsarECF.CarregaDLLECF_2(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, FuncoesDados.UsarCLS.ConfigEstado, FuncoesDados.UsarCLS.ConfigVersao, FuncoesDados.UsarCLS.ConfigRelease, arzMensagem_ICMS) = True Then
                FuncoesDados.FrmEvento()
                FrmExibe(1, "Checando série do ECF")
            Else
                MsgBox("Erro ao configurar dados iniciais do ECF !", MsgBoxStyle.Critical, "ECF")
                GoTo sair
            End If

            ' When serieCompara fails, the code skips past the nested checks to sair with no
            ' message of its own. RetornoTexto holds the reply of the last ECF call, so it must be
            ' read right after the call whose reply is wanted, as it is here and after
            ' CapturaNumeroECF and ValidaDiaECF.
            If FuncoesDados.UsarECF.serieCompara(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, FuncoesDados.UsarCLS.ComPAF, FuncoesDados.UsarCLS.ConfigEstado) = True Then
                FrmExibe(1, "Checando série do ECF")
                FuncoesDados.FrmEvento()
                FuncoesDados.UsarCLS.Config_Perifericos_Serie_ECF = Trim(FuncoesDados.UsarECF.RetornoTexto)
                ' A serial that contains "EMULADOR" in any letter case is refused unless
                ' ConfigLicenca equals this exact value. Refusal skips the rest and falls through
                ' to sair.
                If InStr(UCase(FuncoesDados.UsarCLS.Config_Perifericos_Serie_ECF), "EMULADOR") <> 0 And FuncoesDados.UsarCLS.ConfigLicenca <> "96700001" Then
                    FuncoesDados.FrmEvento()
                    MsgBox("Uso do emulador de ECF não permitido !", MsgBoxStyle.Critical, "ECF")
                Else
                    FrmExibe(1, "Checando grande total do ECF")
                    FuncoesDados.FrmEvento()
                    ' The grand total is compared only when PAF is on. Without PAF, the step is
                    ' only counted on the bar.
                    If FuncoesDados.UsarCLS.ComPAF = False Then
                        FrmExibe(1, "Checando número do ECF")
                    Else
                        If FuncoesDados.UsarECF.totalCompara(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, True, FuncoesDados.UsarCLS.ConfigEstado) = False Then
                            GoTo sair
                        End If
                        FrmExibe(1, "Checando número do ECF")
                        FuncoesDados.FrmEvento()
                    End If


                    ' A failure here shows its own message and then falls through to sair.
                    If FuncoesDados.UsarECF.CapturaNumeroECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF) = False Then
                        FuncoesDados.FrmEvento()
                        MsgBox("Erro ao capturar o número do ECF !", MsgBoxStyle.Exclamation, "ECF")
                    Else
                        FuncoesDados.FrmEvento()
                        FrmExibe(1, "Checando data e hora")
                        FuncoesDados.UsarCLS.Config_Perifericos_Numero_ECF = FuncoesDados.UsarECF.RetornoTexto
                        If FuncoesDados.UsarECF.dataCompara(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF) = True Then

                            FrmExibe(1, "")
                            FuncoesDados.FrmEvento()
                        Else
                            FuncoesDados.FrmEvento()
                            GoTo sair
                        End If
                        ' The movement date is read here and read again after the pending-document
                        ' check. The second value overwrites the first, so later calls use the
                        ' date read after that check.
                        If FuncoesDados.UsarECF.ValidaDiaECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF) Then
                            FuncoesDados.FrmEvento()
                            FrmExibe(1, "Checando cupons, x e z")
                            FuncoesDados.UsarCLS.Config_Data_Movimento_ECF = FuncoesDados.UsarECF.RetornoTexto
                            ' Passes the current time, connections, terminal and store settings,
                            ' and the serial, date and number read above. A False result shows the
                            ' communication message and falls through to sair.
                            If FuncoesDados.UsarECF.ValidaCupomPendenteXZ(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, FuncoesDados.UsarCLS.ConfigEstado, _
                                                                          FuncoesDados.UsarCLS.CHora2(Date.Now), FuncoesDados.UsarCLS.ConexaoDados, _
                                                                          FuncoesDados.UsarCLS.ConsultaNomePC, FuncoesDados.UsarCLS.ConfigLoja, _
                                                                          FuncoesDados.UsarCLS.Config_Perifericos_Serie_ECF, FuncoesDados.UsarCLS.Config_Perifericos_Checar_Venda_Bruta, _
                                                                          FuncoesDados.UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, FuncoesDados.UsarCLS.Config_Vendas_Regime_Especial, _
                                                                          FuncoesDados.UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, FuncoesDados.UsarCLS.ConexaoDadosLocal, _
                                                                          FuncoesDados.UsarCLS.TerminalNumero, FuncoesDados.UsarCLS.ConfigVersao, FuncoesDados.UsarCLS.ConfigRelease, FuncoesDados.UsarCLS.CaixaNumero, _
                                                                          FuncoesDados.UsarCLS.ComPAF, FuncoesDados.UsarCLS.Config_Data_Movimento_ECF, FuncoesDados.UsarCLS.Config_Perifericos_Numero_ECF, False) = False Then

                                FuncoesDados.FrmEvento()
                                MsgBox("ECF desligado ou sem comunicação:" & vbCr & vbCr & _
                                        "1 - Verifique se o cabo esta conectado corretamente;" & vbCr & _
                                        "2 - Verfique se existe alguma outra impressora ou dispositivo configurado para a mesma serial;" & vbCr & _
                                        "3 - Verifique se esta selecionado o modelo correto na configuração (confira a serial da configuração).", MsgBoxStyle.Exclamation, "ECF")

                            Else
                                If FuncoesDados.UsarECF.ValidaDiaECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF) Then
                                    FrmExibe(1, "")
                                    FuncoesDados.UsarCLS.Config_Data_Movimento_ECF = FuncoesDados.UsarECF.RetornoTexto

                                    'se for emitir cupom, então carrega os dados das aliquotas

                                    If FuncoesDados.UsarCLS.ConfigEstado <> "AL" And FuncoesDados.UsarCLS.ComPAF = False Then

                                        FuncoesDados.FrmEvento()
                                        FrmExibe(1, "Carregando alíquotas")

                                    Else

                                        'inclusão da verificação da supressão da redução Z
                                        If arzExibe Then
                                            FrmExibe(1, "Checando modo redução Z")
                                        End If

                                        ' An automatic-Z result only warns the user and does not
                                        ' stop the check.
                                        If FuncoesDados.UsarECF.ValidaFlagZ(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF) = False Then
                                            MsgBox("A redução Z do seu equipamento fiscal está em modo automático, solicite a um agente autorizado a modificação dessa configuração para o modo manual para que o seu aplicativo PAF-ECF funcione adequadamente!", MsgBoxStyle.Exclamation, "ECF")

                                        End If
                                        'gerencial do ECF
                                        FuncoesDados.FrmEvento()
                                        FrmExibe(1, "Checando gerenciais do ECF")
                                        ' The result is not acted on, so a failure here does not
                                        ' stop the check.
                                        If FuncoesDados.UsarECF.CarregaRelatorioGerencialECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF) Then


                                        End If

                                        FuncoesDados.FrmEvento()
                                        FrmExibe(1, "Carregando alíquotas")

                                    End If

                                    'carrega as aliquotas do ECF
                                    If FuncoesDados.UsarECF.CarregaAliquotasECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, FuncoesDados.UsarCLS.ConfigEstado, FuncoesDados.UsarCLS.ComPAF, FuncoesDados.UsarCLS.Config_Perifericos_Serie_ECF, FuncoesDados.UsarCLS.ConexaoDadosLocal, FuncoesDados.UsarCLS.Config_Data_Movimento_ECF, FuncoesDados.UsarCLS.CaixaNumero, FuncoesDados.UsarCLS.ConfigLoja, FuncoesDados.UsarCLS.Config_Perifericos_Numero_ECF) = True Then

                                        FuncoesDados.FrmEvento()
                                        FrmExibe(1, "Configurando aplicativo")
                                    Else
                                        MsgBox("ECF desligado ou sem comunicação:" & vbCr & vbCr & _
                                                "1 - Verifique se o cabo esta conectado corretamente;" & vbCr & _
                                                "2 - Verfique se existe alguma outra impressora ou dispositivo configurado para a mesma serial;" & vbCr & _
                                                "3 - Verifique se esta selecionado o modelo correto na configuração (confira a serial da configuração).", MsgBoxStyle.Exclamation, "ECF")
                                        GoTo sair
                                    End If


                                    ' The result of the software-house setup is ignored.
                                    If FuncoesDados.UsarCLS.ConfigEstado = "SP" Or FuncoesDados.UsarCLS.ConfigEstado = "AL" Then
                                        'configura o SoftHouse
                                        If FuncoesDados.UsarECF.ConfiguraSoftHouseECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, "00000000000000", "000000000000", "00000000", "SOFTHOUSE EXEMPLO", "EMPRESA EXEMPLO", FuncoesDados.UsarCLS.ConfigVersao & "." & FuncoesDados.UsarCLS.ConfigRelease, FuncoesDados.UsarCLS.ConfigEstado) = False Then
                                        End If
                                    End If

                                    ' Every state reaches the same ConfiguraAplicativoECF call,
                                    ' with the version built as ConfigVersao & "." &
                                    ' ConfigRelease. A failure is ignored.
                                    If FuncoesDados.UsarCLS.ConfigEstado = "SC" Or FuncoesDados.UsarCLS.ConfigEstado = "SP" Or FuncoesDados.UsarCLS.ConfigEstado = "BA" Then
                                        'configura no ECF o nome do aplicativo
                                        If FuncoesDados.UsarECF.ConfiguraAplicativoECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, "SelleRio.net " & FuncoesDados.UsarCLS.ConfigVersao & "." & FuncoesDados.UsarCLS.ConfigRelease, arzMensagem_ICMS, True) = False Then
                                        End If
                                    Else
                                        If FuncoesDados.UsarECF.ConfiguraAplicativoECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, "SelleRio.net " & FuncoesDados.UsarCLS.ConfigVersao & "." & FuncoesDados.UsarCLS.ConfigRelease, arzMensagem_ICMS, True) = False Then
                                        End If
                                    End If

                                    ' With PAF on, the printer number, serial and cashier number
                                    ' read above are recorded. The result is ignored.
                                    If FuncoesDados.UsarCLS.ComPAF Then
                                        If FuncoesDados.UsarCLS.ColocaECFemPAF(FuncoesDados.UsarCLS.ConexaoDados, True, True, FuncoesDados.UsarCLS.Config_Perifericos_Numero_ECF, FuncoesDados.UsarCLS.Config_Perifericos_Serie_ECF, FuncoesDados.UsarCLS.CaixaNumero) = False Then
                                        End If
                                    End If

                                    ' This is the only place, besides the G-ECF shortcut, where
                                    ' ECF_OK becomes True. Exit Sub skips sair, but the Finally
                                    ' block still closes the hidden form.
                                    FuncoesDados.ECF_OK = True
                                    FuncoesDados.ecf_TerminouChecagem = True

                                    Me.Hide()
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If

            End If
' Reached by GoTo and also by falling out of the nested checks when one of them fails without a
' jump.
sair:

            ' When TemBNF is False, no emergency mode is offered. The check is marked finished,
            ' but ECF_OK stays False.
            If FuncoesDados.TemBNF = False Then
                FuncoesDados.ecf_TerminouChecagem = True
                MsgBox("O acesso ao aplicaivo será permitido mas nenhuma operação de venda poderá ser realizada !", MsgBoxStyle.Critical, "ECF")
                Exit Sub
            End If

            ' Yes marks the check finished while ECF_OK stays False. No leaves
            ' ecf_TerminouChecagem False.
            Select Case MsgBox("Problemas com o ECF, deseja entrar no modo emergencial ?" & vbCr & vbCr & _
                         "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF")
                Case MsgBoxResult.Yes
                    FuncoesDados.ecf_TerminouChecagem = True
                Case Else
                    'NAO TENTA NOVAMENTE
                    FuncoesDados.ecf_TerminouChecagem = False
            End Select

        Catch ex As Exception
            ' Shows the exception text, then makes the same TemBNF and emergency-mode choice as
            ' the sair block.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ECF")
            If FuncoesDados.TemBNF = False Then
                FuncoesDados.ecf_TerminouChecagem = True
                MsgBox("O acesso ao aplicaivo será permitido mas nenhuma operação de venda poderá ser realizada !", MsgBoxStyle.Critical, "ECF")
            ElseIf MsgBox("Problemas com o ECF, deseja entrar no modo emergencial ?" & vbCr & vbCr & _
                         "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.Yes Then
                FuncoesDados.ecf_TerminouChecagem = True
            Else
                FuncoesDados.ecf_TerminouChecagem = False
            End If

        Finally
            ' Closes the form after every outcome.
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Brings the application window back to the front on every repaint. Errors are ignored.
    ''' </summary>
    Private Sub Frm_Checagem_ECF_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try

            FuncoesDados.focoAplicativo("SelleRioNet")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds Valor to the running total and sets the bar to a rounded percentage of arzPonto. For
    ''' example, 5 units of 13 gives CInt(38.46), which is 38. An empty Texto keeps the previous
    ''' caption. Any error here is ignored, so the progress display can never stop the check.
    ''' </summary>
    Private Sub FrmExibe(ByVal Valor As Double, ByVal Texto As String)

        Try

            arzAgora = arzAgora + Valor

            If Texto <> "" Then
                gBox.Text = Texto
            End If
            pBar.Position = CInt(arzAgora / arzPonto * 100)

            'lentidao pode acontecer aqui
            FuncoesDados.FrmEvento()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Moves the current ECF ini file to the backup name. An older backup is deleted first, because
    ''' Rename fails when the target already exists. If the ini file is still there after the
    ''' rename, it is deleted. Errors are shown in a message box and are not passed on.
    ''' </summary>
    Private Sub BackupConfigECF()
        Try

            If System.IO.File.Exists(FuncoesDados.UsarCLS.arqECFINI) And System.IO.File.Exists(FuncoesDados.UsarCLS.arqECFINIBKP) Then
                System.IO.File.Delete(FuncoesDados.UsarCLS.arqECFINIBKP)
            End If

            If System.IO.File.Exists(FuncoesDados.UsarCLS.arqECFINI) Then
                Rename(FuncoesDados.UsarCLS.arqECFINI, FuncoesDados.UsarCLS.arqECFINIBKP)
            End If

            If System.IO.File.Exists(FuncoesDados.UsarCLS.arqECFINI) Then
                System.IO.File.Delete(FuncoesDados.UsarCLS.arqECFINI)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
