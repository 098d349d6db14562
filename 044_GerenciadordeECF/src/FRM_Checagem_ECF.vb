' Runs the start-up checks on the fiscal printer (ECF) behind a progress dialog and reports the
' outcome through ECF_OK. Load resets the flag and starts Timer1, whose tick runs valida once.
' valida goes through an ordered chain of ComECF calls: optional TEF checks, loading the driver,
' opening the port, reading serial and number, checking the clock, open coupons, X/Z readings and
' rates. It calls exibe to advance the bar after each step. Any failed step leaves the chain
' through Exit Try, and the Finally always closes the form, so the caller must read ECF_OK rather
' than assume success.
Imports System.IO
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.BancoDados.Util
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports Util.Conversoes.Converters
Imports Util.Texto

Public Class FRM_Checagem_ECF

    ''' <summary>
    ''' Public result read by the caller after the form closes. Load resets it to False, and it
    ''' becomes True only at the end of a fully successful valida.
    ''' </summary>
    Public ECF_OK As Boolean = False

    ''' <summary>
    ''' Progress units gathered so far by exibe. The bar shows arzNow as a percentage of arzPonto.
    ''' </summary>
    Dim arzNow As Double = 0
    ''' <summary>
    ''' Expected number of progress units. valida recomputes it before the first exibe call.
    ''' </summary>
    Dim arzPonto As Int32 = 14

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Validation is not run here. Load only enables the timer, so the checks start from a timer
    ''' tick once the form's message loop is running.
    ''' </summary>
    Private Sub FRM_Checagem_ECF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ECF_OK = False

        pBar.Value = 0
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' valida disables the timer as its first step, so each load runs only one validation even
    ''' though message boxes inside valida keep processing messages.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        valida()
    End Sub

    ''' <summary>
    ''' Adds Valor to the running total and, when Texto is not empty, puts it in the group box
    ''' caption. Passing Valor = 0 with empty text only refreshes the form. Any exception is
    ''' swallowed, so a display problem never stops the validation.
    ''' </summary>
    Private Sub exibe(ByVal Valor As Double, ByVal Texto As String)
        Try

            arzNow += Valor

            If Texto <> "" Then gBox1.Text = Space(1) + Texto
            ' Percentage capped at 100 because the units passed can exceed arzPonto. Example:
            ' arzPonto = 14 and arzNow = 7 gives 50; arzNow = 16 gives 100 instead of about 114.
            pBar.Value = IIf(arzNow / arzPonto * 100 > 100, 100, arzNow / arzPonto * 100)

            Util.Formulario.evento()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every check passes. Every early exit leaves bRet False, and the form
    ''' is closed in Finally on all paths.
    ''' </summary>
    Private Function valida() As Boolean

        Dim ECF_Modelo_Conect As String
        Dim ECF_VersaoBSB As String
        Dim ECF_VersaoBSD As String
        Dim ECF_ModeloSB As String


        Dim ECF_DataHora As String

        Dim bRet As Boolean = False

        Try

            ' Stops the timer before anything else so no further tick calls valida again while
            ' this run is in progress.
            Timer1.Enabled = False
            ' Sets the printer model before any other ComECF call in this method.
            ComECF.SetModeloEcf(configModelo)

            ' arzPonto is 14, plus 1 when TEF is in use, plus 1 when the state is AL or comTempECF
            ' is set. Example: TEF with state AL gives 16.
            If temTef = False Then
                If Config.ConfigEstado <> "AL" And ComCLS.comTempECF = False Then
                    arzPonto = 14
                Else
                    arzPonto = 15
                End If
            Else
                If Config.ConfigEstado <> "AL" And ComCLS.comTempECF = False Then
                    arzPonto = 15
                Else
                    arzPonto = 16
                End If
            End If

            Dim mConfig_Simples_Mensagem_ICMS As String
            ' The ICMS message for Simples is passed on to CarregaDLLECF_2 and
            ' ConfiguraAplicativoECF only when Simples Estadual is on; otherwise an empty string
            ' is passed.
            If Config.ConfigSimples_Estadual = False Then
                mConfig_Simples_Mensagem_ICMS = ""
            Else
                mConfig_Simples_Mensagem_ICMS = Config.ConfigSimples_Mensagem_ICMS
            End If

            If temTef = True Then

                exibe(0.5, "Checando Pendências de TEF")

                ' The GPDiscado and Hipercard pending checks run only when the TEF is not
                ' dedicated. Each check runs only if that TEF application's file exists at the
                ' path CaminhoTEF has just set, so CaminhoTEF must be called first.
                If Config.Config_Perifericos_TEF_Dedicado = False Then

                    'Inicio Checar GPDiscado

                    ComTEF.CaminhoTEF("GPDiscado")
                    If File.Exists(ComTEF.CaminhoAplicativo_TEF & "\" & ComTEF.Aplicativo_TEF) = True Then
                        If ComTEF.Verifica_Pendencias("GPDiscado") = False Then
                            ' These two negative answers end the whole process with End, not only
                            ' this form.
                            If ComTEF.Resposta_Negativa_TEF = "ENCERRA APLICATIVO" Then
                                MsgBox("O aplicativo será encerrado, ative o gerenciador padrão e tente novamente !", vbInformation, "TEF")
                                End
                            ElseIf ComTEF.Resposta_Negativa_TEF = "GP NAO ENCONTRADO" Then
                                MsgBox("O gerenciador padrão não foi encontrado, o aplicativo será encerrado !", vbCritical, "TEF")
                                End
                            End If
                        End If
                        ' Any other non-empty negative answer is shown but does not stop the
                        ' start-up.
                        If ComTEF.Resposta_Negativa_TEF <> "" Then Me.Focus() : Util.Formulario.evento() : MsgBox(ComTEF.Resposta_Negativa_TEF, vbInformation, "TEF")
                    End If

                    'Fim Checar GPDiscado


                    'Inicio Checar Hipercard

                    ComTEF.CaminhoTEF("Hipercard")
                    If File.Exists(ComTEF.CaminhoAplicativo_TEF & "\" & ComTEF.Aplicativo_TEF) = True Then
                        If ComTEF.Verifica_Pendencias("Hipercard") = False Then
                            If ComTEF.Resposta_Negativa_TEF = "ENCERRA APLICATIVO" Then
                                MsgBox("O aplicativo será encerrado, ative o gerenciador padrão e tente novamente !", vbInformation, "TEF")
                                End
                            ElseIf ComTEF.Resposta_Negativa_TEF = "GP NAO ENCONTRADO" Then
                                MsgBox("O gerenciador padrão não foi encontrado, o aplicativo será encerrado !", vbCritical, "TEF")
                                End
                            End If
                        End If
                        If ComTEF.Resposta_Negativa_TEF <> "" Then Me.Focus() : Util.Formulario.evento() : MsgBox(ComTEF.Resposta_Negativa_TEF, vbInformation, "TEF")
                    End If

                    'Final Checar Hipercard

                End If

                ' The two half-steps of the TEF block add up to one progress unit.
                exibe(0.5, "")
                Util.Formulario.evento()

            End If

            exibe(1, "Checando dados iniciais do ECF")

            exibe(0, "")
            Util.Formulario.evento()

            'CARREGA FUNCOES DA DLL
            If ComECF.CarregaDLLECF(configModelo, Config.ConfigEstado, Config.ConfigVersao, Config.ConfigRelease) = False Then
                MsgBox("ECF desligado ou sem comunicação !", vbExclamation, "ECF")
                ' Exit Try skips the remaining checks and goes to Finally, which closes the form
                ' with ECF_OK still False. Every later Exit Try works the same way.
                Exit Try
            End If

            exibe(1, "Abrindo comunicação com ECF")
            Util.Formulario.evento()

            'ABRE COMUNICACAO
            If ComECF.AbrePortaECF(configModelo, configPorta) = False Then
                MsgBox("ECF desligado ou sem comunicação !", vbExclamation, "ECF")
                Exit Try
            End If

            exibe(1, "Checando ECF ligado")
            Util.Formulario.evento()

            If ComECF.ValidaLigadoECF(configModelo, True, True) = False Then
                MsgBox("ECF desligado ou sem comunicação !", vbExclamation, "ECF")
                Exit Try
            End If

            exibe(0, "")
            Util.Formulario.evento()

            Config.ValidaVersaoV7_CV0909ECF(configModelo)

            ' A Z reduction already done today blocks the printer, and the application is not
            ' allowed in.
            If (ComECF.VerificaJaHouveReducaoZNoDia(configModelo)) Then
                MessageBox.Show(Me, "ECF Bloqueada. Já houve redução Z no dia.", ClassesSelleRioNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                bRet = False
                Exit Try
            End If

            'ATIVA O RETORNO ESTENDIDO
            If ComECF.RetornoEstendidoHabilitaECF(configModelo) = True Then
                exibe(0, "")
                Util.Formulario.evento()
            Else
                MsgBox("Erro ao ativar o retorno estendido no ECF !", vbExclamation, "ECF")
                Exit Try
            End If

            'CARREGA FUNCOES DA DLL NOVAS
            If ComECF.CarregaDLLECF_2(configModelo, Config.ConfigEstado, Config.ConfigVersao, Config.ConfigRelease, mConfig_Simples_Mensagem_ICMS) = False Then
                MsgBox("ECF desligado ou sem comunicação !", vbExclamation, "ECF")
                Exit Try
            End If

            exibe(1, "Checando Série do ECF")
            Util.Formulario.evento()

            ' When comTempLegal is set, the printer's CNPJ is read and stored locally. An empty
            ' CNPJ or a failed save aborts the start-up.
            If ComCLS.comTempLegal = True Then

                ComECF.CNPJMFD(configModelo)

                If ComECF.ECF_CNPJ <> "" Then

                    If GravaCNPJ_ECF(ComECF.ECF_CNPJ) = False Then
                        MsgBox("Erro ao gravar CNPJ ECF!", vbExclamation, Config.paf_aplicativo)
                        Exit Try
                    End If

                Else
                    MsgBox("Erro ao ler CNPJ ECF!", vbExclamation, Config.paf_aplicativo)
                    Exit Try
                End If

            End If

            If ComECF.serieCompara(configModelo, ComCLS.comTempECF, Config.ConfigEstado, True) = False Then
                MsgBox("O acesso ao aplicativo não será permitido !", vbExclamation, "ECF")
                Exit Try
            End If

            exibe(1, "Checando Série do ECF")
            Util.Formulario.evento()

            ' The serial number is taken from RetornoTexto right after serieCompara, before any
            ' other ComECF call. It is trimmed and then saved to the configuration table.
            configSerie = Trim(ComECF.RetornoTexto) 'capturando numero de serie

            DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE [G-ECF Configurações] SET [Série Ecf] = " & crtTexto(configSerie), Config.TemWEB, True, False)

            'CARREGAR AS FORMAS DE PAGAMENTO

            exibe(1, "Carregando Formas de Pagamento...")

            'Carregando somente as formas de pagamento
            If ComECF.CarregaFormasPagamentosECF(ComCLS.VerificaModeloECF(), configSerie) = False Then
                MsgBox("Erro ao carregar Formas de Pagamento!", vbExclamation, "ECF")
                Exit Try
            End If

            ' Blocks a serial containing EMULADOR (case-insensitive) unless the licence is one of
            ' the two listed values.
            If InStr(UCase(configSerie), "EMULADOR") <> 0 And Config.ConfigLicenca <> "96700001" And Config.ConfigLicenca <> "96716410" Then
                MsgBox("Uso do emulador de ECF não permitido !", vbCritical, "ECF")
                Exit Try
            End If

            exibe(1, "Checando grande total do ECF")
            Util.Formulario.evento()

            If ComCLS.comTempECF = False Then exibe(1, "Checando número do ECF")

            If ComECF.CapturaNumeroECF(configModelo) = False Then
                MsgBox("Erro ao capturar o número do ECF !", vbExclamation, "ECF")
                Exit Try
            End If

            exibe(1, "Checando data e hora")
            Util.Formulario.evento()

            ' RetornoTexto still holds the result of CapturaNumeroECF here, because exibe makes no
            ' ComECF call.
            Config.Config_Perifericos_Numero_ECF = ComECF.RetornoTexto 'pegando o numero do ecf

            If ComECF.dataCompara(configModelo) = False Then
                MsgBox("O programa será finalizado, ajuste o relógio da impressora !", vbOKCancel, "ECF")
                Exit Try
            End If

            exibe(1, "")
            Util.Formulario.evento()

            If ComECF.ValidaDiaECF(configModelo) = False Then MsgBox("Erro ao capturar a data de movimento do ECF !", vbExclamation, "ECF") : Exit Try

            exibe(1, "Checando cupons, x e z")
            Util.Formulario.evento()

            Config.Config_Data_Movimento_ECF = ComECF.RetornoTexto

            If ComECF.ChecaCupomFiscalAbertoECF(configModelo, True, False) = True Then

                'MUDANCA WEB 15/05/2012 (verificando a situacao do cupom encontrado

                Dim VendaGerada As String = ""
                Dim VendaNum As String = ""

                ' A first character of 1 in the return text leads to cancelling the open coupon.
                ' If the return text is empty, Substring throws and the Catch shows the message.
                ' When ChecaCupomFiscalAbertoECF returns False, access is refused.
                If ComECF.RetornoTexto.Substring(0, 1) = "1" Then

                    If ComECF.CancelaCupomECF(configModelo, False, Config.ConexaoDados, configSerie, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDados, Config.ConfigEstado, VendaGerada, VendaNum, Nothing) = False Then
                        Exit Try
                    End If


                End If
            Else
                MsgBox("O acesso ao aplicativo não será permitido !", vbExclamation, "ECF")
                Exit Try
            End If

            If ComECF.ValidaCupomPendenteXZ(configModelo, Config.ConfigEstado, CHora2(Now), Config.ConexaoDados, Config.ConsultaNomePC(), ConfigLoja, configSerie, Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.ConexaoDadosLocal, Config.TerminalNumero, Config.ConfigVersao, Config.ConfigRelease, Config.CaixaNumero, ComCLS.comTempECF, Config.Config_Data_Movimento_ECF, Config.Config_Perifericos_Numero_ECF, False, False) = False Then MsgBox("Erro ao checar dados iniciais !", vbExclamation, "ECF") : Exit Try

            exibe(1, "")
            Util.Formulario.evento()

            ' The movement date is read again after the X/Z check and overwrites the value stored
            ' after the first read, which was the value passed into ValidaCupomPendenteXZ.
            If ComECF.ValidaDiaECF(configModelo) = False Then MsgBox("Erro ao capturar a data de movimento do ECF !", vbExclamation, "ECF") : Exit Try

            exibe(1, "")
            Config.Config_Data_Movimento_ECF = ComECF.RetornoTexto 'pegando a data de movimento

            ' Managerial reports are loaded only for AL or when comTempECF is set. That branch
            ' adds two progress units, and the other branch adds one.
            If ComCLS.comTempECF = False And Config.ConfigEstado <> "AL" Then 'Alagoas tem legal online, por isso retorna os gerenciais
                exibe(1, "Carregando alíquotas")
            Else
                exibe(1, "Checando gerenciais do ECF")
                Util.Formulario.evento()

                ComECF.CarregaRelatorioGerencialECF(configModelo)
                exibe(1, "Carregando alíquotas")
                Util.Formulario.evento()
            End If

            If ComECF.CarregaAliquotasECF(configModelo, Config.ConfigEstado, ComCLS.comTempECF, configSerie, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF) = False Then MsgBox("Erro ao checar alíquotas !", vbExclamation, "ECF") : Exit Try

            'MUDANCA WEB 06/05/2013

            exibe(1, "Configurando aplicativo")
            Util.Formulario.evento()

            ' Software-house data is sent to the printer only for SP and AL. The application data
            ' goes to every state except XX.
            If Config.ConfigEstado = "SP" Or Config.ConfigEstado = "AL" Then
                ComECF.ConfiguraSoftHouseECF(configModelo, "11222333000181", "111111111111", "12345678", "PDV EXEMPLO", "EMPRESA EXEMPLO INFORMATICA S.A.", Config.ConfigTextoVersao, Config.ConfigEstado)
            End If

            If Config.ConfigEstado <> "XX" Then ComECF.ConfiguraAplicativoECF(configModelo, "Bematech PDV Exemplo " & Config.ConfigTextoVersao, mConfig_Simples_Mensagem_ICMS, True)

            ' A grand total mismatch refuses access.
            If ComECF.totalCompara(configModelo, True) = False Then
                MsgBox("O acesso ao aplicativo não será permitido !", vbExclamation, "ECF")
                Exit Try
            End If

            exibe(1, "Checando número do ECF")
            Util.Formulario.evento()

            If ComECF.LeituraMarcaModeloTipoFisicoVersaoSBImpressora(configModelo, ECF_Modelo_Conect, ECF_VersaoBSB, ECF_VersaoBSD, ECF_ModeloSB) = False Then
                MsgBox("Erro ao capturar o modelo do ECF !", vbExclamation, "ECF")
                Exit Try
            End If

            If ComECF.LeituraDataHoraGravacaoUsuarioSWBasicoMFAdicional(Config.Config_Perifericos_Modelo_ECF) = False Then
                MsgBox("Erro ao capturar a data e hora do ECF !", vbExclamation, "ECF")
                Exit Try
            End If

            ' The date and time just read from the printer are kept for ColocaECFemPAF.
            ECF_DataHora = ComECF.RetornoTexto

            ' The quantity decimal places are read from the printer only for the two Daruma
            ' models.
            If configModelo = "DARUMA 345" Or configModelo = "DARUMA 600" Then
                Config.ConfigNumeroCasasQuantidadeDaruma = ComECF.SetCasasDecimaisQtdeDaruma
            End If

            ComCLS.ColocaECFemPAF(Config.Config_Perifericos_Numero_ECF, configSerie, Config.CaixaNumero, ECF_VersaoBSB, ECF_Modelo_Conect, ECF_VersaoBSD, ECF_ModeloSB, ECF_DataHora)

            ' ECF_OK is set before the form is hidden, and the Finally block then closes it.
            ECF_OK = True

            Me.Hide()
            bRet = True

        Catch ex As Exception

            ' Unexpected errors are shown to the user. ECF_OK and bRet stay False, and Finally
            ' still closes the form.
            MsgBox(ex.Message)

        Finally

            Me.Close()

        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' Writes the printer CNPJ to the local database. Returns False when the update reports failure
    ''' or throws, and the exception message is shown in that case.
    ''' </summary>
    Private Function GravaCNPJ_ECF(ByVal CNPJ As String) As Boolean

        Dim sql As String
        Dim bRet As Boolean = False

        Try

            sql = "UPDATE [G-ECF Configurações] SET [CNPJ_ECF] = " & banco(CNPJ, 0, False)

            If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, sql, False, True, False) = False Then Exit Try

            bRet = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        Return bRet

    End Function

End Class
