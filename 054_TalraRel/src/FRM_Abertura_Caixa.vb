' Opens a cash register session. FrmLoad runs from the Load event and first takes an opening lock
' through FrmControle; only then does it clear and fill the fields with the last closing balance,
' the current time, the operator and the day period, and the user then enters the starting change
' in txtTroco by keyboard or on the touch keypad. FinalizaAbertura checks the change and runs the
' configured steps: coupon reset, ECF movement-day check, reclassification invoice, marking the
' register in use, XML sending, and change printing or ECF supply. It then inserts the opening
' record, updates Config and sets CaixaAbriuOk before closing. The Closing handler releases the
' lock only when arzControle shows that this form took it.
Imports ProcPAF
Imports MenuPAF
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports ClassesMisterChefNet.ClasseFuncoesGerais

Public Class FRM_Abertura_Caixa
    ''' <summary>
    ''' The Load event adds this fiscal menu to the bar only when MODO_SISTEMA is 1, and cboMenuPaf
    ''' holds the submenu it returns; the Popup handler refreshes the menu's state each time it
    ''' opens.
    ''' </summary>
    Friend WithEvents menu As New MenuPAF.TaldaviaMenuFiscal
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' Set to True only after FrmControle has inserted this register's row into [Abertura
    ''' Controle]. Closing checks it, so a form that never got the lock does not delete the table's
    ''' rows.
    ''' </summary>
    Private arzControle As Boolean = False
    ''' <summary>
    ''' Set by Closing so that the Finally block of Timer2_Tick stops re-enabling the timer while
    ''' the form is closing.
    ''' </summary>
    Private frmFechando As Boolean = False

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        If FrmLayout() = False Then
            ' FrmLayout returns False when the touch keypad cannot be configured or when an
            ' exception is shown, and the form is closed right from the constructor.
            Me.Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Registers the skin assembly and then runs FrmLoad. A False result, including when another
    ''' register holds the opening lock, closes the form, and exceptions are swallowed here.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MODO_SISTEMA = 1 Then cboMenuPaf = menu.AddMenuPaf(barMenu, bmrMenu, 2, 1)
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With arzClose True, deletes every row of [Abertura Controle] and returns whether that
    ''' worked. Otherwise it reads Nº Caixa: a nonzero number that differs from CaixaNumero means
    ''' another register is opening, so it warns and returns False. Example: the table holds 3 and
    ''' CaixaNumero is 5, so the message shows "caixa (03)" and the result is False. An empty table
    ''' (Retorno1 converts to 0) or a table that holds 5 leads to inserting 5 and returning True.
    ''' </summary>
    Private Function FrmControle(ByVal StringConnL As String, ByVal arzClose As Boolean) As Boolean
        FrmControle = False
        Try
            If arzClose = True Then
                If DBUtil.QueryExecuteBD(StringConnL, "DELETE FROM [Abertura Controle]", False, True, False) = True Then
                    FrmControle = True
                    Exit Function
                Else
                    FrmControle = False
                    Exit Function
                End If
            End If
            ' Only the first field name is nonempty, and the next line reads the fetched Nº Caixa
            ' back from ComCLS.Retorno1.
            If ComCLS.CampoOptional(StringConnL, "SELECT * FROM [Abertura Controle]", False, True, "Nº Caixa", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then
                FrmControle = False
                Exit Function
            End If
            If CDbl2(ComCLS.Retorno1) <> 0 AndAlso CDbl2(ComCLS.Retorno1) <> CDbl2(CaixaNumero) Then
                MsgBox("O caixa (" & CDbl2(ComCLS.Retorno1).ToString("00") & ") está realizando a abertura, aguarde um momento !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                Exit Function
            End If
            If DBUtil.QueryExecuteBD(StringConnL, "INSERT INTO [Abertura Controle]([Nº Caixa]) VALUES (" & crtNumero(CaixaNumero) & ")", False, True, False) = False Then
                FrmControle = False
                Exit Function
            End If
            ' Marks the lock as owned by this form, so that Closing deletes it later.
            arzControle = True
            FrmControle = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Order matters: the lock is taken before anything else, so a blocked register never shows
    ''' data. The fields are cleared next, and then the stored procedure's Saldo Fechamento, read
    ''' through Retorno1, becomes the current balance.
    ''' </summary>
    Public Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            If FrmControle(ConexaoDadosLocal, False) = True Then
                FrmErase()
            Else
                FrmLoad = False
                Exit Function
            End If
            If ComCLS.CampoOptional(ConexaoDadosLocal, "Execute Abertura_Caixa_Seleciona_Saldo " & crtNumero(CaixaNumero) & "," & crtNumero(ConfigLoja), False, True, "Saldo Fechamento", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then
                FrmLoad = False
                Exit Function
            End If
            Me.txtDataHoraAbertura.Text = Format$(Now, "dd/MM/yyyy HH:mm:ss")
            Me.txtSaldoAtual.Text = FormataPreco(CDbl2(ComCLS.Retorno1))
            Me.txtTroco.Text = FormataPreco(0)
            Me.txtOperador.Text = ConfigUsuarioNome
            ' Maps the hour to the period combo: 0 to 11 gives index 0, 12 to 17 gives 1, and 18
            ' to 23 gives 2. Example: at 14:30 the index is 1, and FinalizaAbertura saves it as
            ' period "2".
            If Hour(Now) >= 0 And Hour(Now) < 12 Then Me.cbPeriodoAbertura.SelectedIndex = 0
            If Hour(Now) >= 12 And Hour(Now) < 18 Then Me.cbPeriodoAbertura.SelectedIndex = 1
            If Hour(Now) >= 18 And Hour(Now) <= 23 Then Me.cbPeriodoAbertura.SelectedIndex = 2

            ' Pending closing files are checked only when a site directory is licensed and FTP
            ' sending of closing files is enabled.
            If (Licenca_DiretorioSite <> "") And (Config.Config_Caixa_Fechamento_Arquivo_FTP = True) Then
                Call VerificaPendente()
            End If

            ' Launch terminals cannot type a change; Timer2_Tick also rejects keypad values above
            ' zero for them.
            If Licenca_Terminal_Lancamento = True Then
                txtTroco.ReadOnly = True
            End If

            FrmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Without touch, uses the small size with Timer2 off. With touch, uses the larger size and
    ''' turns on Timer2 to poll ControleTeclado1, whose digital option follows the INI key "Leitor
    ''' Digitais/Ativado" (default "0"). A failure of Configura_Teclado returns False.
    ''' </summary>
    Private Function FrmLayout() As Boolean
        FrmLayout = False
        Try
            If ComCLS.UsandoTouch = False Then
                Me.Size = New Size(448, 384)
                Me.Timer2.Enabled = False
            Else
                Me.Size = New Size(776, 456)
                Me.Timer2.Enabled = True
                If ComCLS.CampoRetornoINI("Leitor Digitais", "Ativado", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                    Me.ControleTeclado1.ExibeDigitais(True)
                Else
                    Me.ControleTeclado1.ExibeDigitais(False)
                End If
                If Me.ControleTeclado1.Configura_Teclado("Valor", False) = False Then
                    FrmLayout = False
                    Exit Function
                End If

            End If

            Me.StartPosition = FormStartPosition.CenterScreen
            FrmLayout = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Counts LJ*.zip files in the Pendentes folder and, if there is at least one, runs
    ''' EnviaCaixasNet.exe. Shell is called with Wait set to True, so loading continues only after
    ''' the sender exits. A missing folder makes GetFiles throw, and the message is shown.
    ''' </summary>
    Private Sub VerificaPendente()
        Try
            Dim objClasse As New ClassesInternet
            objClasse.CriarCaminhoImportacao("c:\ms\misterchefnet\PDV\")


            Dim ArquivoDir As System.IO.FileInfo

            'VERIFICAR PENDENTES
            Dim DirOrigem As String = "c:\ms\misterchefnet\PDV\Dados\Fechamentos\Pendentes\"

            Dim s As New System.IO.DirectoryInfo(DirOrigem)

            Dim DirDestino As String = "c:\ms\misterchefnet\PDV\Dados\Fechamentos\Enviados\"

            Dim qtd_arquivo_original As Integer = 0

            For Each ArquivoDir In (s.GetFiles("LJ*.zip"))
                qtd_arquivo_original += 1
            Next

            If qtd_arquivo_original > 0 Then
                Shell("EnviaCaixasNet.exe", AppWinStyle.NormalFocus, True)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the four text fields and resets CaixaAbriuOk, so a screen that is later cancelled is
    ''' never reported as an opened register.
    ''' </summary>
    Private Sub FrmErase()
        Try
            EmBranco(Me.txtDataHoraAbertura)
            EmBranco(Me.txtSaldoAtual)
            EmBranco(Me.txtTroco)
            EmBranco(Me.txtOperador)
            CaixaAbriuOk = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Fechamento_de_Caixa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape goes through the same confirmation as the close buttons.
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' On No, returns focus to the change field. On Yes, clears CaixaAbriuOk and closes, which
    ''' fires Closing and releases the opening lock.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            If MontaMsgBox("Encerrar esta tela ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then LimpaeFoco(txtTroco, False) : Exit Sub
            CaixaAbriuOk = False
            Me.Close()
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbPeriodoAbertura_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbPeriodoAbertura.KeyDown
        Try
            ' Enter on the period combo finishes the opening, the same path as the save menu and
            ' the touch button.
            If e.KeyCode = Keys.Enter Then
                FinalizaAbertura()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuGrava_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGrava.ItemClick
        Try
            FinalizaAbertura()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAbreCaixa_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbreCaixa_Touch.Click
        Try
            FinalizaAbertura()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With ModoBackGround True, skips the confirmation and the coupon reset and does not show the
    ''' form again after an exception. Each failing step below returns the form to view with Me.Show
    ''' and refocuses txtTroco before exiting, with CaixaAbriuOk left False.
    ''' </summary>
    Public Sub FinalizaAbertura(Optional ByVal ModoBackGround As Boolean = False)
        Dim objProcPAF As New claProcessosPAF
        Dim SemSuprimentoECF As Boolean
        Try
            If Trim(txtTroco.Text) = "" Then MsgBox("Por favor, coloque o valor do troco !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome) : LimpaeFoco(txtTroco, False) : Exit Sub
            If ModoBackGround = False Then
                ' On Yes the form is hidden, so the dialogs of later steps appear without it.
                If MsgBox("Confirma o valor do troco de " & FormataPreco(txtTroco.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then Me.Hide() Else LimpaeFoco(txtTroco, False) : Exit Sub
            End If
            Dim conDB As String
            ' Offline terminals use the local connection for the coupon reset.
            If ComCLS.TerminalOffLine = True Then conDB = Config.ConexaoDadosLocal Else conDB = Config.ConexaoDados
            If Config.Config_Caixa_Zerar_Numero_Cupom = True And ModoBackGround = False Then
                If FuncoesDados.ZerarNumeroCupom(conDB, True) = False Then
                    If MsgBox("O nº de cupom não foi zerado, deseja abrir o caixa mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then Me.Show() : LimpaeFoco(txtTroco, False) : Exit Sub
                End If
            End If

            ' The movement-day validation runs only when an ECF is in use and the state is SC.
            If ComCLS.UsandoECF = True And Config.ConfigEstado = "SC" Then
                If ValidaDiaMovimentoECF(Config.ConexaoDados, Config.ConsultaNomePC, Config.Config_Data_Movimento_ECF) = False Then
                    Me.Show() : LimpaeFoco(txtTroco, False) : Exit Sub
                End If
            End If

            ' A failed reclassification invoice only warns; the opening continues.
            If Config.Config_Caixa_Gera_NFe_Reclassificacao_Prod Then
                objProcPAF.ComCLS = ComCLS
                If Not objProcPAF.GeraNfeReclassificacaoProd() Then
                    MsgBox("Erro ao gerar Nota Fiscal de Reclassificação de Mercadoria", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                End If
            End If


            If ComCLS.ColocaCaixaemUSO(True, True, Config.CaixaNumero, Me.txtDataHoraAbertura.Text, ConfigLoja) = False Then
                MsgBox("Erro ao colocar o caixa em uso !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome) : Me.Show() : LimpaeFoco(txtTroco, False) : Exit Sub
            End If

            If Config.Config_MultiLojas_Envia_Caixa_XML Then
                ' Counts [Caixas em Uso] after this register was marked. Only when the count is
                ' exactly 1 does it write a timestamp to Envioxml.txt and run the sender, waiting
                ' for it to exit; a failed write aborts.
                If ComCLS.ProcuraCampoBD1("Quantidade", Config.ConexaoDados, "SELECT COUNT(*) 'Quantidade' FROM [Caixas em Uso]", False, True) = False Then Me.Show() : LimpaeFoco(txtTroco, False) : Exit Sub
                If CDbl2(ComCLS.Retorno1) = 1 Then
                    If Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Envioxml.txt", Format$(Now, "dd/MM/yyyy HH:mm:ss")) = True Then
                        Shell("EnviaCaixasNet.exe", AppWinStyle.NormalFocus, True)
                    Else
                        Me.Show() : LimpaeFoco(txtTroco, False)
                        Exit Sub
                    End If
                End If
            End If


            ' Zero change skips both branches. For these sale forms or system modes, or when
            ' reports print on the register's printer, positive change is printed by
            ' TrocoExtraImprime. Otherwise a working ECF gets a supply receipt. CDbl throws on
            ' non-numeric text, which reaches the Catch.
            If (ComCLS.FrmVenda = "NFe" Or ComCLS.FrmVenda = "Orcamento" Or ComCLS.FrmVenda = "PedidoVenda" Or MODO_SISTEMA = ModoSistema.Movimentação _
            Or MODO_SISTEMA = ModoSistema.Juridica Or ComCLS.ImprimirRelatoriosNaImpressoraCaixa) And CDbl(txtTroco.Text) > 0 Then
                ComCLS.TrocoExtraImprime(Config.ConexaoDadosLocal, "CAIXA", "C:\Ms\Misterchefnet\misterchefnet.ini", Config.ConfigUsuarioNome, txtTroco.Text)
            ElseIf ComCLS.UsandoECF = True And ECF_OK = True And CDbl(txtTroco.Text) > 0 And Not SemSuprimentoECF Then
                Dim ECF_Cancela_F1_Abertura As Boolean = False
                Dim ErroSuprimentoECFOk As Boolean = FuncoesDados.UsarECF.SuprimentoImprimeECF(Config.Config_Perifericos_Modelo_ECF, txtTroco.Text, "DINHEIRO", Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, Config.ConfigEstado)
                ' When the supply fails and TemBNF holds on a model other than G-ECF, the user may
                ' switch to emergency mode (ECF_OK False). The opening then aborts only if
                ' TelaNotaFiscalNumero returns False, and refusing emergency mode aborts. In any
                ' other case, answering No to "prosseguir" aborts.
                If ErroSuprimentoECFOk = False Then
                    If TemBNF() = True And Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                        If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.Yes Then
                            ECF_OK = False
                            ECF_Cancela_F1_Abertura = FuncoesDados.TelaNotaFiscalNumero(False, False) = False : GoTo ProsseguiAbertura
                        Else
                            ECF_Cancela_F1_Abertura = True : GoTo ProsseguiAbertura
                        End If
                    Else
                        ECF_Cancela_F1_Abertura = CBool(MsgBox("Ocorreu um erro ao imprimir o comprovante de suprimento no ECF, deseja prosseguir mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No) : GoTo ProsseguiAbertura
                    End If
                End If
' All ECF outcomes meet here, and a True cancel flag aborts before anything is recorded.
ProsseguiAbertura:
                If ECF_Cancela_F1_Abertura = True Then Me.Show() : LimpaeFoco(txtTroco, False) : Exit Sub
            End If

            Dim lngPeriodo As String
            ' The period is stored 1-based: index 0 becomes "1", and no selection (-1) becomes
            ' "0".
            lngPeriodo = CStr(Me.cbPeriodoAbertura.SelectedIndex + 1)

            ' Saves the opening to the local database with the displayed texts and the PC name; if
            ' it fails, the form is shown again and nothing more is updated.
            If ComCLS.CaixaInsertAbertura(Config.ConexaoDadosLocal, _
                                          Me.txtDataHoraAbertura.Text, _
                                          Me.txtSaldoAtual.Text, _
                                          Me.txtTroco.Text, _
                                          Me.txtOperador.Text, _
                                          lngPeriodo, _
                                          CaixaNumero, _
                                          Config.ConsultaNomePC) = False Then
                Me.Show() : LimpaeFoco(txtTroco, False)
                Exit Sub
            End If

            ' Unlike the coupon buttons, this call passes False.
            ZerarNumeroCupom(Config.ConexaoDados, False)
            ' Config is updated from the values just saved, and ConfigCxUnificado takes this
            ' register's number.
            Config.ConfigDataCaixa = CDate2(Me.txtDataHoraAbertura.Text)
            Config.ConfigPeriodo = lngPeriodo
            Config.ConfigCxUnificado = Config.CaixaNumero

            ' CaixaAbriuOk is set to True only here; the Close below fires Closing, which also
            ' releases the opening lock.
            CaixaAbriuOk = True


            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            If ModoBackGround = False Then Me.Show() : LimpaeFoco(txtTroco, False)
        End Try
    End Sub

    ''' <summary>
    ''' Polls the keypad. The timer is stopped while a tick is handled and turned back on in Finally
    ''' unless the form is closing. A pending value goes into txtTroco with two decimals, the "Limpa
    ''' Tudo" tag clears it, and the "Fim" tag asks to close. Each tag is cleared after use so it
    ''' acts only once.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            Timer2.Enabled = False
            If Me.ControleTeclado1.ExibeValor <> "" Then
                If Licenca_Terminal_Lancamento = True Then
                    ' Any positive keypad value on a launch terminal is discarded with a message,
                    ' which keeps txtTroco unchanged.
                    If C_decCampo(Me.ControleTeclado1.ExibeValor) > 0 Then
                        MsgBox("Operação não permitida com essa licenca!", MsgBoxStyle.Information, Config.paf_nome)
                        Me.ControleTeclado1.CleanRetorno()
                        Exit Sub
                    End If
                End If
                Me.txtTroco.Text = FormatNumber(Me.ControleTeclado1.ExibeValor, 2)
                Me.ControleTeclado1.CleanRetorno()
                Exit Sub
            End If
            If Me.ControleTeclado1.Tag = "Limpa Tudo" Then
                Me.ControleTeclado1.Tag = ""
                Me.txtTroco.Text = ""
                Exit Sub
            End If
            If Me.ControleTeclado1.Tag = "Fim" Then
                Me.ControleTeclado1.Tag = ""
                CloseFRM()
                Exit Sub
            End If
        Catch ex As Exception
        Finally
            If frmFechando = False Then Timer2.Enabled = True
        End Try
    End Sub

    Private Sub btnZeraCupom_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZeraCupom_Touch.Click
        Try
            ' Manual coupon reset; focus always returns to the change field, even when the reset
            ' throws.
            ZerarNumeroCupom(Config.ConexaoDados, True)
        Catch ex As Exception
        Finally
            LimpaeFoco(txtTroco, False)
        End Try
    End Sub

    Private Sub btnMenuZerarCupom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuZerarCupom.ItemClick
        Try
            ZerarNumeroCupom(Config.ConexaoDados, True)
        Catch ex As Exception
        Finally
            LimpaeFoco(txtTroco, False)
        End Try
    End Sub

    ''' <summary>
    ''' Stops the timer first so no tick runs while closing, then deletes the control rows only if
    ''' this form inserted them.
    ''' </summary>
    Private Sub FRM_Abertura_Caixa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            frmFechando = True
            Me.Timer2.Enabled = False
            If arzControle = True Then Call FrmControle(ConexaoDadosLocal, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuFinaliza_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFinaliza.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Copies the current ComCLS and UsarECF into the menu each time it opens and hides its ECF
    ''' items.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup
        Try
            menu.ComCLS = ComCLS
            menu.UsarECF = UsarECF
            menu.ExibirItensECF = False
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
End Class
