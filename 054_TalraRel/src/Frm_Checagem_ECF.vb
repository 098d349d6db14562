' Runs the start-up check of the fiscal printer in a progress window, and can first settle pending
' card (TEF) transactions. IniciaChecagem shows or hides the form and calls ChecarECF. ChecarECF
' runs a fixed sequence of printer calls, each followed by FrmExibe to advance the bar, and ends
' in one of two places. On success it sets ECF_OK and ecf_TerminouChecagem and hides the form. On
' any failure it jumps to the ProblemaECF label, which decides between blocking, consultation mode
' and emergency mode. Results flow through shared globals (Config, ECF_OK, modoEmergencial,
' ecf_TerminouChecagem) and through UsarECF.RetornoTexto.
Imports System
Imports System.IO
Imports ClassesDraveDex
Imports DevExpress.XtraEditors
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados
Imports ClassesDraveDex.BancoDados.Util
Imports BellaTo
Imports Util


Public Class Frm_Checagem_ECF

    ''' <summary>
    ''' Progress units accumulated by FrmExibe; the bar shows this value as a percentage of
    ''' arzPonto.
    ''' </summary>
    Dim arzAgora As Double = 0
    ''' <summary>
    ''' Divisor for the progress bar. ChecarECF overwrites it with 13 to 16 before any step is
    ''' counted.
    ''' </summary>
    Dim arzPonto As Integer = 15
    ''' <summary>
    ''' Set only on the "Balcão" failure paths where the user declines or is refused access, so
    ''' callers can tell an outright refusal from other outcomes.
    ''' </summary>
    Public ErroChecagem As Boolean = False

    ''' <summary>
    ''' Gates both the pending-TEF check at the start and the emergency-mode prompt at the end of
    ''' ChecarECF.
    ''' </summary>
    Public Com_CNFM As Boolean = True

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' In the VirtualECF_NFCe mode only the window title changes; the check sequence itself is
        ' the same.
        If Config.MODO_SISTEMA = ModoSistema.VirtualECF_NFCe Then
            Me.Text = "Checando VirtualECF (NFCe)"
        End If
    End Sub

    ''' <summary>
    ''' In background mode the form stays invisible, and ChecarECF skips the payment-form and
    ''' tax-rate loading and the final emergency prompt.
    ''' </summary>
    Public Sub IniciaChecagem(Optional ByVal ModoBackGround As Boolean = False)
        Try
            If ModoBackGround = True Then
                Me.Visible = False
            Else
                Me.Visible = True
            End If
            ' Lets the form show or hide before the blocking device calls begin.
            Application.DoEvents()
            ' ECF_OK is cleared first, so it ends True only if ChecarECF reaches one of its
            ' success exits.
            ECF_OK = False
            pBar.Value = 0
            ChecarECF(ModoBackGround)
        Catch ex As Exception
            ' Exceptions are only logged, so the caller must read ECF_OK and ecf_TerminouChecagem
            ' rather than expect an exception.
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub


    Private Sub Frm_Checagem_ECF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every Exit Sub and every GoTo path in this method still passes through the Finally block, so
    ''' the form is always closed when the check ends, whatever the outcome.
    ''' </summary>
    Private Sub ChecarECF(Optional ByVal ModoBackGround As Boolean = False)
        ' Emergency mode is reset here, so only this run's failure handling can turn it back on.
        modoEmergencial = False
        ComCLS.ConfiguracaoMrCHEF(False, False)
        Try
            TelaChecouECF = True
            '--------------------------------------
            UsarECF.SetModeloEcf(Config.Config_Perifericos_Modelo_ECF)
            ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(Config.Config_Perifericos_Modelo_ECF)
            ' The MFD key is written only if the ini file already exists in the Windows system
            ' directory; the ini file is never created here.
            If (System.IO.File.Exists(ClasseFuncoesGerais.ConfigDiretorioSistemaWindows + "BemaFI32.ini")) Then
                ComCLS.WriteConfig("MFD", "Impressora", "1", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows + "BemaFI32.ini")
            End If
            ComCLS.WriteConfig("ECF", "Gravou Mapa Resumo", "0", "C:\ms\dravedex\dravedex.ini")
            '--------------------------------------
            If Licenca_TEF = False Then
                If Config.ConfigEstado <> "AL" And ComCLS.comTempECF = False Then
                    arzPonto = 13
                Else
                    arzPonto = 15
                End If
            Else
                If Config.ConfigEstado <> "AL" And ComCLS.comTempECF = False Then
                    arzPonto = 14
                Else
                    arzPonto = 16
                End If
            End If

            '--------------------------------------
            Dim ict_Cupom As String
            ' ict_Cupom is later passed to CarregaDLLECF_2 and ConfiguraAplicativoECF. It stays
            ' empty unless the state Simples flag is set.
            If Config.ConfigSimples_Estadual = False Then
                ict_Cupom = ""
            Else
                ict_Cupom = Config.ConfigSimples_Mensagem_ICMS
            End If
            If Com_CNFM = True Then
                If Licenca_TEF = True Then
                    FrmExibe(0.5, "Checando Pendências de TEF")
                    Dim dtPendenteTef_Fim As DataTable
                    Dim strSqlTef, strNsus As String
                    ' Any TEF name other than "OUTROS" is handled through the DLL path. "OUTROS"
                    ' goes to the file-based checks in the Else branch.
                    If Config.ConfiguracaoTefDll.NomeTef.ToUpper <> "OUTROS" Then
                        If ComCLS.FrmVenda = "Entrega" Then
                            'Pula a verificação na entrega
                        Else
                            ' Rows whose RecebimentoComanda is null or 0 are treated as pending
                            ' transactions.
                            dtPendenteTef_Fim = ComCLS.GetDataTable(Config.ConexaoDados, "SELECT * FROM [PagamentoTefDll] WHERE ISNULL([RecebimentoComanda],0) = 0", True)
                            If dtPendenteTef_Fim.Rows.Count > 0 Then
                                strNsus = ""
                                Dim arzNumeroP As Integer = 1
                                ' Each pending row is confirmed and its NsuHost is appended to a
                                ' comma-separated list for the message. With two rows "111" and
                                ' "222" the list becomes "111, 222".
                                For Each row_Pendencia As DataRow In dtPendenteTef_Fim.Rows
                                    If arzNumeroP <> 1 Then
                                        strNsus += ", "
                                    End If
                                    strNsus &= row_Pendencia("NsuHost")
                                    ' Only the Auttar branch gets a two-digit sequence number
                                    ' ("01", "02", …) per transaction; the other branch passes an
                                    ' empty string.
                                    If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "AUTTAR" Then
                                        ConfirmarTransacaoTefViaDll(New Auttar(Config.DtBandeirasCartao, Me, New Frm_Calculadora), row_Pendencia("NumeroDocumento"), True, arzNumeroP.ToString("00"))
                                    Else
                                        ConfirmarTransacaoTefViaDll(New Sitef(Config.DtBandeirasCartao, Me, New Frm_Calculadora), row_Pendencia("NumeroDocumento"), True, "")
                                    End If
                                    arzNumeroP += 1
                                Next
                                ' The delete procedure receives the NumeroDocumento of the first
                                ' pending row only.
                                strSqlTef = String.Format("[PagamentoTefDll_DeletePorCoo] {0} ", Texto.banco(dtPendenteTef_Fim.Rows(0).Item("NumeroDocumento"), 0, False))
                                DBUtil.QueryExecuteBD(Config.ConexaoDados, strSqlTef, Config.TemWEB, True, False)
                                MessageBox.Show(Me, "Ultima Transação foi efetuada, Favor reimprimir ultimo cupom." & vbNewLine &
                                                "NSU(s) = (" + strNsus + ")" & vbNewLine &
                                                "Caso seja CIELO utilize os seis (6) últimos dígito.")
                            End If
                        End If
                    Else
                        'Dedicado
                        If Config.Config_Perifericos_TEF_Dedicado = False Then
                            '--------------------------------------------
                            '1.1 - Pendência GP Anterior (dobradinha)
                            '--------------------------------------------
                            UsarTEF.CaminhoTEF("GPDiscado")
                            Dim arzTEFGP As String
                            arzTEFGP = UsarTEF.CaminhoAplicativo_TEF + "\" + UsarTEF.Aplicativo_TEF
                            ' The pending check runs only when the TEF application file exists at
                            ' the path set by CaminhoTEF.
                            If System.IO.File.Exists(UsarTEF.CaminhoAplicativo_TEF + UsarTEF.Aplicativo_TEF) Then
                                If Not UsarTEF.Verifica_Pendencias("GPDiscado") Then
                                    ' Two negative answers abort the whole check. Exit Sub still
                                    ' runs the Finally block, which closes the form, while ECF_OK
                                    ' stays False.
                                    If UsarTEF.Resposta_Negativa_TEF = "ENCERRA APLICATIVO" Then
                                        MsgBox("O aplicativo será encerrado, ative o gerenciador padrão e tente novamente !", MsgBoxStyle.Information, "TEF")
                                        Exit Sub
                                    ElseIf UsarTEF.Resposta_Negativa_TEF = "GP NAO ENCONTRADO" Then
                                        MsgBox("O gerenciador padrão não foi encontrado, o aplicativo será encerrado !", MsgBoxStyle.Critical, "TEF")
                                        Exit Sub
                                    End If
                                End If
                                ' Any pending-confirmation text left by Verifica_Pendencias is
                                ' shown to the operator before the negative answer is handled.
                                If UsarTEF.Confirmacao_Pendencia_Tef <> Nullo Then
                                    MsgBox(UsarTEF.Confirmacao_Pendencia_Tef, MsgBoxStyle.Information, "TEF")
                                End If
                                If UsarTEF.Resposta_Negativa_TEF <> "" Then
                                    FrmEvento()
                                    Me.Focus()
                                    ' Focus is pulled back to the main application before the
                                    ' message, so the box is not hidden behind the TEF manager.
                                    focoAplicativo("DraveDex")
                                    MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                                End If
                            End If

                            '--------------------------------------------
                            '1.2 - Pendência Hipercard
                            '--------------------------------------------
                            UsarTEF.CaminhoTEF("Hipercard")
                            ' Same handling as the GPDiscado block, but for the Hipercard manager.
                            ' This block has no separate pending-confirmation message.
                            If System.IO.File.Exists(UsarTEF.CaminhoAplicativo_TEF + "\" + UsarTEF.Aplicativo_TEF) Then
                                If Not UsarTEF.Verifica_Pendencias("Hipercard") Then
                                    If UsarTEF.Resposta_Negativa_TEF = "ENCERRA APLICATIVO" Then
                                        MsgBox("O aplicativo será encerrado, ative o gerenciador padrão e tente novamente !", MsgBoxStyle.Information, "TEF")
                                        Exit Sub
                                    ElseIf UsarTEF.Resposta_Negativa_TEF = "GP NAO ENCONTRADO" Then
                                        MsgBox("O gerenciador padrão não foi encontrado, o aplicativo será encerrado !", MsgBoxStyle.Critical, "TEF")
                                        Exit Sub
                                    End If
                                End If
                                If UsarTEF.Resposta_Negativa_TEF <> "" Then
                                    FrmEvento()
                                    Me.Focus()
                                    focoAplicativo("DraveDex")
                                    MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Information, "TEF")
                                End If
                            End If
                        End If
                        FrmExibe(0.5, "")
                        FrmEvento()
                    End If
                End If
            End If

            ' The "G-ECF" model is accepted as working without any hardware check and exits
            ' through the success path.
            If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                ECF_OK = True
                ecf_TerminouChecagem = True
                Me.Hide()
                Exit Sub
            End If

            FrmExibe(1, "Configurando ECF...")
            ' Every device step from here on sends a failure to ProblemaECF, except where noted.
            ' The ProblemaECF block decides the final state.
            If UsarECF.CarregaDLLECF(Config.Config_Perifericos_Modelo_ECF, Config.ConfigEstado, Config.ConfigVersao, Config.ConfigRelease) = False Then
                MsgBox("Erro ao configurar dados iniciais do ECF !", MsgBoxStyle.Critical, "ECF")
                GoTo ProblemaECF
            End If

            Dim ICT_Ecf_Marca As String
            Dim ICT_Ecf_Modelo As String
            Dim ICT_Ecf_Tipo As String
            Dim ICT_Ecf_VersaoSB_and_Impressora As String
            Dim ICT_DataHora_SWBasico_and_MFAdicional As String
            'PEGA DADOS DO ECF
            FrmExibe(1, "Abrindo Comunicação com ECF...")
            If UsarECF.AbrePortaECF(Config.Config_Perifericos_Modelo_ECF, Config.Config_Perifericos_PortaECF) = False Then
                MsgBox("ECF desligado ou sem comunicação:" & vbCr _
                    & vbCr & "1 - Verifique se o cabo esta conectado corretamente;" _
                    & vbCr & "2 - Verifique se existe alguma outra impressora ou dispositivo configurado para a mesma serial;" _
                    & vbCr & "3 - Verifique se esta selecionado o modelo correto na configuração (confira a serial da configuração).", MsgBoxStyle.Exclamation, Config.paf_nome)
                GoTo ProblemaECF
            End If
            FrmExibe(1, "Verificando ECF Ligado...")
            If UsarECF.ValidaLigadoECF(Config.Config_Perifericos_Modelo_ECF, True, True) = True Then

                ' The ini backup runs only once the printer has answered that it is on.
                BackupConfigECF()

                FrmEvento()
            Else
                MsgBox("ECF desligado ou sem comunicação:" & vbCr _
                    & vbCr & "1 - Verifique se o cabo esta conectado corretamente;" _
                    & vbCr & "2 - Verifique se existe alguma outra impressora ou dispositivo configurado para a mesma serial;" _
                    & vbCr & "3 - Verifique se esta selecionado o modelo correto na configuração (confira a serial da configuração).", MsgBoxStyle.Exclamation, Config.paf_nome)
                GoTo ProblemaECF
            End If

            Config.ValidaVersaoV7_CV0909ECF(Config.Config_Perifericos_Modelo_ECF)

            ' A Z reduction already made today blocks sales, so this counts as a failure and not
            ' just a warning.
            If UsarECF.VerificaJaHouveReducaoZNoDia(Config.Config_Perifericos_Modelo_ECF) Then
                MessageBox.Show(Me, "ECF Bloqueada. Já houve redução Z no dia.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                GoTo ProblemaECF
            End If

            FrmExibe(0, "Habilitando Retorno Estendido...")
            If UsarECF.RetornoEstendidoHabilitaECF(Config.Config_Perifericos_Modelo_ECF) = False Then
                MsgBox("Erro ao habilitar o retorno estendido do ECF !", MsgBoxStyle.Critical, "ECF")
                GoTo ProblemaECF
            End If

            If Config.Config_Perifericos_Modelo_ECF = "DARUMA 345" Or Config.Config_Perifericos_Modelo_ECF = "DARUMA 600" Then
                FrmExibe(0, "Configurando DLL ECF Daruma...")
                'CONFIGURA DLL ECF
                If UsarECF.CarregaDLLECF_2(Config.Config_Perifericos_Modelo_ECF, Config.ConfigEstado, Config.ConfigVersao, Config.ConfigRelease, ict_Cupom) = False Then
                    MsgBox("Erro ao configurar dados iniciais do ECF !", MsgBoxStyle.Critical, "ECF")
                    GoTo ProblemaECF
                End If
            End If

            FrmExibe(1, "Checando Número de Série do ECF...")
            ' serieCompara leaves the serial number in UsarECF.RetornoTexto. It must be read on
            ' the very next line, before another UsarECF call overwrites it.
            If UsarECF.serieCompara(Config.Config_Perifericos_Modelo_ECF, ComCLS.comTempECF, Config.ConfigEstado, True) = False Then
                GoTo ProblemaECF
            End If
            Config.Config_Perifericos_Serie_ECF = Trim(UsarECF.RetornoTexto)

            FrmExibe(1, "Checando CNPJ da Empresa...")
            UsarECF.CNPJMFD(Config.Config_Perifericos_Modelo_ECF)
            ' UCase makes the "EMULADOR" test case-insensitive. The serial is rejected if it
            ' contains that word, unless the licence is one of the two values listed.
            If InStr(UCase(Config.Config_Perifericos_Serie_ECF), "EMULADOR") <> 0 And Config.ConfigLicenca <> "96700001" And Config.ConfigLicenca <> "96716410" Then
                FrmEvento()
                MsgBox("Uso do emulador de ECF não permitido !", MsgBoxStyle.Critical, "ECF")
                GoTo ProblemaECF
            End If

            FrmExibe(1, "Checando MD5...")
            If UsarECF.MD5Compara(ComCLS.comTempECF, Config.ConfigEstado) = False Then
                GoTo ProblemaECF
            End If

            If UsarECF.totalCompara(Config.Config_Perifericos_Modelo_ECF, True) = False Then
                GoTo ProblemaECF
            End If


            FrmExibe(1, "Checando Número do Caixa do ECF...")
            ' A failure here only shows a message. Because the Else block is skipped, execution
            ' then runs straight into ProblemaECF, like the other failures.
            If UsarECF.CapturaNumeroECF(Config.Config_Perifericos_Modelo_ECF) = False Then
                FrmEvento()
                MsgBox("Erro ao capturar o número do ECF !", MsgBoxStyle.Exclamation, "ECF")
            Else
                Config.Config_Perifericos_Numero_ECF = UsarECF.RetornoTexto
                FrmEvento()
                FrmExibe(1, "Carregando Formas de Pagamento...")

                '-----------------------------------------------------------------------------------
                If ModoBackGround = False Then

                    If UsarECF.CarregaFormasPagamentosECF(ComCLS.VerificaModeloECF, Config.Config_Perifericos_Serie_ECF) = False Then
                        GoTo ProblemaECF
                    End If

                End If
                '-----------------------------------------------------------------------------------

                FrmExibe(1, "Checando Data e Hora...")
                If UsarECF.dataCompara(Config.Config_Perifericos_Modelo_ECF) = True Then
                    FrmExibe(1, "")
                    FrmEvento()
                Else
                    FrmEvento()
                    GoTo ProblemaECF
                End If

                FrmExibe(0, "Checando Data do Movimento...")
                If UsarECF.ValidaDiaECF(Config.Config_Perifericos_Modelo_ECF) = False Then
                    GoTo ProblemaECF
                End If
                ' The movement date is read from RetornoTexto right after ValidaDiaECF. It is read
                ' again after the software-basic step below.
                Config.Config_Data_Movimento_ECF = UsarECF.RetornoTexto

                FrmExibe(1, "Checando Dados do ECF...")
                If UsarECF.LeituraMarcaModeloTipoFisicoVersaoSBImpressora(Config.Config_Perifericos_Modelo_ECF, ICT_Ecf_Marca, ICT_Ecf_VersaoSB_and_Impressora, ICT_Ecf_Modelo, ICT_Ecf_Tipo) = False Then
                    GoTo ProblemaECF
                End If

                FrmExibe(0, "Atualizando Base de Dados...")
                ' First database update. ICT_DataHora_SWBasico_and_MFAdicional has not been
                ' assigned yet, so it is passed as Nothing. The second call below repeats the
                ' update with that value filled in.
                ComCLS.ColocaECFemPAF(Config.Config_Perifericos_Numero_ECF, Config.Config_Perifericos_Serie_ECF,
                Config.CaixaNumero, ICT_Ecf_VersaoSB_and_Impressora, ICT_Ecf_Marca, ICT_Ecf_Modelo, ICT_Ecf_Tipo,
                ICT_DataHora_SWBasico_and_MFAdicional)

                FrmExibe(0, "Checando Pendências no ECF...")
                ' Passes the current time, the connection strings, the terminal, cashier and
                ' printer identifiers, and ModoBackGround, so pending coupons or X/Z reports can
                ' be resolved before sales start.
                If UsarECF.ValidaCupomPendenteXZ(Config.Config_Perifericos_Modelo_ECF, Config.ConfigEstado, Conversoes.Converters.CHora2(Now), _
                Config.ConexaoDados, Config.ConsultaNomePC(), ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, _
                Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior,
                Config.ConexaoDadosLocal, Config.TerminalNumero, Config.ConfigVersao, Config.ConfigRelease, Config.CaixaNumero,
                ComCLS.comTempECF, Config.Config_Data_Movimento_ECF, Config.Config_Perifericos_Numero_ECF, False, ModoBackGround) = False Then
                    FrmEvento()
                    MsgBox("ECF desligado ou sem comunicação:" & vbCr _
                        & vbCr & "1 - Verifique se o cabo esta conectado corretamente;" _
                        & vbCr & "2 - Verifique se existe alguma outra impressora ou dispositivo configurado para a mesma serial;" _
                        & vbCr & "3 - Verifique se esta selecionado o modelo correto na configuração (confira a serial da configuração).", MsgBoxStyle.Exclamation, "ECF")
                    GoTo ProblemaECF
                End If

                FrmExibe(0, "Checando Software Básico do ECF...")
                ' The recording date and time of the printer's basic software comes back in
                ' RetornoTexto. It is captured for the second ColocaECFemPAF call.
                If UsarECF.LeituraDataHoraGravacaoUsuarioSWBasicoMFAdicional(Config.Config_Perifericos_Modelo_ECF) = False Then
                    GoTo ProblemaECF
                End If
                ICT_DataHora_SWBasico_and_MFAdicional = UsarECF.RetornoTexto

                FrmExibe(0, "Atualizando Base de Dados...")
                ComCLS.ColocaECFemPAF(Config.Config_Perifericos_Numero_ECF, Config.Config_Perifericos_Serie_ECF,
                Config.CaixaNumero, ICT_Ecf_VersaoSB_and_Impressora, ICT_Ecf_Marca, ICT_Ecf_Modelo, ICT_Ecf_Tipo,
                ICT_DataHora_SWBasico_and_MFAdicional)

                FrmExibe(0, "Checando Data do Movimento...")
                If UsarECF.ValidaDiaECF(Config.Config_Perifericos_Modelo_ECF) = False Then
                    GoTo ProblemaECF
                End If
                FrmExibe(1, "")
                Config.Config_Data_Movimento_ECF = UsarECF.RetornoTexto

                FrmExibe(1, "Checando Modo Redução Z...")
                ' An automatic Z-reduction mode only triggers a warning; the check goes on.
                If UsarECF.ValidaFlagZ(Config.Config_Perifericos_Modelo_ECF) = False Then
                    MsgBox("A redução Z do seu equipamento fiscal está em modo automático, " &
                        "solicite a um agente autorizado a modificação dessa configuração para o modo manual para que o seu aplicativo " &
                        "PAF-ECF funcione adequadamente!", MsgBoxStyle.Exclamation, "ECF")
                End If

                FrmEvento()

                FrmExibe(1, "Carregando Gerenciais do ECF...")
                UsarECF.CarregaRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF)
                FrmEvento()

                FrmExibe(1, "Carregando Alíquotas...")
                If ModoBackGround = False Then

                    ' Tax rates are loaded only in foreground mode. A failure counts as a
                    ' communication problem.
                    If UsarECF.CarregaAliquotasECF(ComCLS.VerificaModeloECF, Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF) = False Then
                        MsgBox("ECF desligado ou sem comunicação:" & vbCr _
                            & vbCr & "1 - Verifique se o cabo esta conectado corretamente;" _
                            & vbCr & "2 - Verifique se existe alguma outra impressora ou dispositivo configurado para a mesma serial;" _
                            & vbCr & "3 - Verifique se esta selecionado o modelo correto na configuração (confira a serial da configuração).", MsgBoxStyle.Exclamation, "ECF")
                        GoTo ProblemaECF
                    End If

                End If

                FrmExibe(1, "Configurando Software House...")
                ' Sends fixed identification values together with the configured version text and
                ' state to the printer's software-house settings.
                UsarECF.ConfiguraSoftHouseECF(Config.Config_Perifericos_Modelo_ECF, "00000000000000", "000000000000", "00000000", "EXEMPLO", "EXEMPLO SOFTWARE LTDA", Config.ConfigTextoVersao, Config.ConfigEstado)

                FrmExibe(0, "Configurando Aplicativo...")
                UsarECF.ConfiguraAplicativoECF(Config.Config_Perifericos_Modelo_ECF, Config.paf_nome + " " + Config.ConfigTextoVersao, ict_Cupom, True)

                ' Memory-dump file names are built from Config.ConfigSerieECF. For serial "ABC123"
                ' they become "MFABC123", "MFABC123_FORMATADO", "MFDABC123" and
                ' "MFDABC123_FORMATADO".
                Config.NomeArquivoMF = "MF" + Config.ConfigSerieECF
                Config.NomeArquivoMFFormatado = Config.NomeArquivoMF + "_FORMATADO"
                Config.NomeArquivoMFD = "MFD" + Config.ConfigSerieECF
                Config.NomeArquivoMFDFormatado = Config.NomeArquivoMFD + "_FORMATADO"
                If Config.Config_Perifericos_Modelo_ECF = "DARUMA 345" Or Config.Config_Perifericos_Modelo_ECF = "DARUMA 600" Then
                    ' The quantity decimal places are read back only for the two models tested
                    ' here; other models keep the current value.
                    Config.ConfigNumeroCasasQuantidadeDaruma = UsarECF.SetCasasDecimaisQtdeDaruma()
                End If

                If Config.MODO_SISTEMA = Configuracoes.ModoSistema.VirtualECF_NFCe Then
                    UsarECF.AtualizarCCF(Config.Config_Perifericos_Serie_ECF)
                    ' The NFCe serial number is taken from ExibeRetorno only when
                    ' RetornaNumeroSerieNFCe reports success.
                    If UsarECF.RetornaNumeroSerieNFCe Then
                        Config.Config_Perifericos_Numero_Serie_NFCe = UsarECF.ExibeRetorno
                    End If
                End If

                ' Success exit: the flags are set before Hide, and the Finally block then closes
                ' the form.
                ECF_OK = True
                ecf_TerminouChecagem = True
                Me.Hide()
                Exit Sub
            End If

' Reached by every GoTo on failure, and also by falling through when CapturaNumeroECF fails.
ProblemaECF:
            ' InStr gives the match position, and any non-zero value counts as True. So this block
            ' runs whenever FrmVenda contains "Balcão".
            If InStr(ComCLS.FrmVenda, "Balcão") Then
                Select Case ComCLS.VerificaBloqueioPafRequisitoXXVIII()
                    ' The two "consultation" cases let the user choose. Yes marks the check as
                    ' finished in emergency mode, and No sets ErroChecagem. Any other result of
                    ' VerificaBloqueioPafRequisitoXXVIII falls through to the generic handling
                    ' below.
                    Case BloqueioPaf.PDV_Cliente_Nao_Bloqueiado_Modo_Consulta
                        If MessageBox.Show(Me, "ECF desligado ou sem comunicação. Não será possível acessar o PDV em modo de vendas. Deseja acessar o sistema em modo de consultas?",
                                           Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                            ErroChecagem = True
                            ecf_TerminouChecagem = False
                        Else
                            ecf_TerminouChecagem = True
                            modoEmergencial = True
                        End If
                        Exit Sub
                    ' Blocked states give no choice: the check is marked as failed and not
                    ' finished.
                    Case BloqueioPaf.PDV_Cliente_Bloqueiado_Ultrapassagem_Assinatura_Modo_Consultas_OU_Devolucao
                        MessageBox.Show(Me, "Problemas com o ECF. Verifique!", Config.paf_nome,
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ErroChecagem = True
                        ecf_TerminouChecagem = False
                        Exit Sub
                    Case BloqueioPaf.Bloqueio_Paf_Vencimento_Renovacao
                        MessageBox.Show(Me, "Problemas com o ECF. Verifique!", Config.paf_nome,
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ErroChecagem = True
                        ecf_TerminouChecagem = False
                        Exit Sub
                    Case BloqueioPaf.PDV_Assinatura_Expirada_E_PAF_Registrado_Critico
                        If MessageBox.Show(Me, "ECF desligado ou sem comunicação. Não será possível acessar o PDV em modo de vendas. Deseja acessar o sistema em modo de consultas?",
                                       Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                            ErroChecagem = True
                            ecf_TerminouChecagem = False
                        Else
                            ecf_TerminouChecagem = True
                            modoEmergencial = True
                        End If
                        Exit Sub
                End Select
            End If

            '--------------------------------------
            If Com_CNFM = True And ModoBackGround = False Then
                ' Without TemBNF the application opens with the check marked finished. Emergency
                ' mode stays off, so no sale is allowed.
                If TemBNF() = False Then
                    ecf_TerminouChecagem = True
                    MsgBox("O acesso ao aplicativo será permitido mas nenhuma operação de venda poderá ser realizada !", MsgBoxStyle.Critical, "ECF")
                    Exit Sub
                End If

                ' Choosing Yes enters emergency mode. Choosing No leaves the check unfinished,
                ' which callers read as a refusal.
                If MsgBox("Problemas com o ECF, deseja entrar no modo emergencial ?" & vbCr & vbCr _
                & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                    ecf_TerminouChecagem = False
                Else
                    ecf_TerminouChecagem = True
                    modoEmergencial = True
                End If
            End If
            '--------------------------------------
        Catch ex As Exception
            ' Unexpected exceptions are logged without a message to the user, and ECF_OK stays
            ' False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            ' Closing here runs after every exit path, including the success path that has already
            ' hidden the form.
            Close()
        End Try
    End Sub


    Private Sub Frm_Checagem_ECF_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' Pulls focus back to the main application on every repaint; any failure is ignored.
            focoAplicativo("DraveDex")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds Valor to the running total and updates the caption only when Texto is not empty. Steps
    ''' with Valor 0 change just the caption.
    ''' </summary>
    Private Sub FrmExibe(ByVal Valor As Double, ByVal Texto As String)
        Try
            arzAgora = arzAgora + Valor
            If Texto <> "" Then
                gBox.Text = Texto
            End If
            ' The percentage is capped at the bar maximum, because the steps can add up to more
            ' than arzPonto. On the full printer path there are 16 one-unit steps, so with
            ' arzPonto 13 the last steps give about 123%, which is clamped to the maximum. Early
            ' on, 1/13×100 ≈ 7.69 is rounded when converted to the Integer Value.
            pBar.Value = IIf(((arzAgora / arzPonto) * 100) > pBar.Maximum, pBar.Maximum, (arzAgora / arzPonto) * 100)
            FrmEvento()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves ECF.ini aside as ECF.~ni. Any older backup is deleted first, because the VB Rename
    ''' call fails when the target name already exists.
    ''' </summary>
    Private Sub BackupConfigECF()
        Try
            If System.IO.File.Exists("c:\ms\dravedex\PDV\ECF.ini") And System.IO.File.Exists("c:\ms\dravedex\PDV\ECF.~ni") Then
                System.IO.File.Delete("c:\ms\dravedex\PDV\ECF.~ni")
            End If
            If System.IO.File.Exists("c:\ms\dravedex\PDV\ECF.ini") Then
                Rename("c:\ms\dravedex\PDV\ECF.ini", "c:\ms\dravedex\PDV\ECF.~ni")
            End If
            ' Makes sure no ECF.ini is left after the move.
            If System.IO.File.Exists("c:\ms\dravedex\PDV\ECF.ini") Then
                System.IO.File.Delete("c:\ms\dravedex\PDV\ECF.ini")
            End If
        Catch ex As Exception
            ' Errors are shown to the user but do not stop ChecarECF, which goes on with the next
            ' step.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
