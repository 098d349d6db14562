' A customer-identification form for a sale. On load it runs abre, which clears the fields and
' chooses the footer shortcuts and the default-consumer menu by sale mode. abre also fills the
' state, birth-date and fidelity controls, and may prefill a CPF or CNPJ and look it up. If abre
' returns False, the Load handler sets allowClose and closes the form. The Paint handler finishes
' the setup once, gated by the Focar flag that abre sets last, and there it decides touch-keyboard
' use and which document box gets focus.
Imports MisterChefNet.Helpers
Imports SegurancaMisterChef
Imports ClassesMisterChefNet.Configuracoes
Partial Public Class FRM_Cadastro_Cliente_ECFNFD
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Cadastro_Clientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the custom skin assembly with the DevExpress skin manager before any setup
        ' runs.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        ' abre sets allowClose to False early, so allowClose is set to True here to let the close
        ' go through when setup failed.
        If abre() = False Then
            allowClose = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clears all fields through limpa and resets the module-level customer code and store. It then
    ''' focuses the document box that matches the person-type combo: index 0 means CPF, any other
    ''' index means CNPJ.
    ''' </summary>
    Public Sub Limpar()
        Try
            limpa()
            ModuloClienteCodigo = ""
            ModuloClienteLoja = ""
            If cbFisicaJuridica.SelectedIndex = 0 Then
                LimpaeFoco(txtCPF, False)
            Else
                LimpaeFoco(txtCNPJ, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every step completes. Any exception shows a message box and leaves
    ''' the result False.
    ''' </summary>
    Public Function abre() As Boolean
        abre = False
        Try
            Limpar()

            ' With ECF use, or MODO_SISTEMA 5 or 11, F5 opens the default consumer and the left
            ' footer label is widened to hold that extra shortcut. Otherwise F5 is locked, F9 is
            ' listed instead, and the right footer label is shown.
            If ComCLS.UsandoECF = True Or Config.MODO_SISTEMA = 5 Or Config.MODO_SISTEMA = 11 Then
                DesbloqueiaMenu(btnMenu_Consumidor_Padrao, Shortcut.F5)
                lblRodaPeLeft.Text = "F2 - Continua | F3 - Seleciona Time | F5 - Consumidor Padrao | F7 - Procura Cliente | F8 - Limpa"
                lblRodaPeLeft.Size = New Size(578, 17)
                lblRodaPe.Visible = False
            Else
                BloqueiaMenu(btnMenu_Consumidor_Padrao)
                lblRodaPeLeft.Text = "F2 - Continua | F3 - Seleciona Time | F7 - Procura Cliente | F8 - Limpa | F9 - Cadastro Cliente"
                lblRodaPeLeft.Size = New Size(368, 17)
                lblRodaPe.Visible = True
            End If


            allowClose = False
            ClienteEcfNfe.ClientePadraoECF = False
            ' Searches for the stored customer only when both code and store are non-empty.
            ' Otherwise it starts as a natural person with the address fields locked.
            If ModuloClienteCodigo <> "" And ModuloClienteLoja <> "" Then
                pesquisa(True)
            Else
                cbFisicaJuridica.SelectedIndex = 0
                BloqueiaCampos()
            End If
            ' The UF combo displays the state abbreviation and keeps the IBGE code as its value,
            ' ordered by abbreviation.
            PreencheComboBox(cbEstado, "SELECT [Codigo IBGE] 'Codigo', [Sigla UF] 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc", "Sigla", "Codigo")
            PreencheUFCidadeDefault()
            ' limpa runs again after the lookup and the combo fill, before the NewCliente and
            ' AtualizaCliente flags are reset.
            limpa()
            NewCliente = False
            AtualizaCliente = False

            ' For an active member flagged MesmoCpfNFP, the numeric CPF is formatted with the
            ' mask, so 12345678901 becomes 123.456.789-01. An Enter keypress and an F2 click are
            ' then simulated to look up and confirm that CPF.
            If ComCLS.VerificarSocioTorcedor Then
                If Not ComCLS.SocioTorcedor.AssociadoAtual Is Nothing AndAlso ComCLS.SocioTorcedor.AssociadoAtual.MesmoCpfNFP Then
                    cbFisicaJuridica.SelectedIndex = 0
                    txtCPF.Text = ComCLS.SocioTorcedor.AssociadoAtual.Cpf.ToString("000\.000\.000\-00")
                    txtCPF_KeyDown(txtCPF, New System.Windows.Forms.KeyEventArgs(Keys.Enter))
                    btnF2_ItemClick(Nothing, Nothing)
                End If
            End If


            CarregarDatasNascimento()
            CarregarPainelFidelidade()

            ' Runs after CarregarPainelFidelidade, so for MESA or CARTÃO sales opened from
            ' FRM_Pagamento it overrides the points check set there and locks it off.
            If (UCase(ComCLS.FrmVenda) = "MESA" Or UCase(ComCLS.FrmVenda) = "CARTÃO") And Me.TelaOrigem = "FRM_Pagamento" Then
                Me.chkPontosFidelidade.Checked = False
                Me.chkPontosFidelidade.Enabled = False
            Else
                Me.chkPontosFidelidade.Enabled = True
            End If

            ' In table mode, a saved Cli_CPF takes precedence over Cli_CNPJ. A CNPJ also switches
            ' the combo to legal person before the search.
            If Config.MODO_SISTEMA = ModoSistema.Mesas Then

                If Cli_CPF <> "" AndAlso Cli_CPF IsNot Nothing Then
                    txtCPF.Text = Cli_CPF
                ElseIf Cli_CNPJ <> "" AndAlso Cli_CNPJ IsNot Nothing Then
                    cbFisicaJuridica.SelectedIndex = 1
                    txtCNPJ.Text = Cli_CNPJ
                End If

                If txtCNPJ.Text <> "" Or txtCPF.Text <> "" Then

                    Pesquisa_Cliente(Cli_CPF, Cli_CNPJ)

                End If

            End If

            abre = True
            ' Tells the Paint handler to run its one-time focus setup.
            Focar = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Shows the fidelity and birth-date panels and grows the form to 666x370 when both the web
    ''' fidelity setting and its licence are on and the person type is natural. Otherwise it hides
    ''' them and uses 666x350. CPF on the receipt is checked in both cases.
    ''' </summary>
    Private Sub CarregarPainelFidelidade()

        If Config.Config_Fidelidade_FidelidadeWeb And Config.Licenca_FidelidadeWeb And (cbFisicaJuridica.SelectedIndex = 0 Or IsNothing(cbFisicaJuridica.SelectedIndex)) Then

            Me.chkCpfNoCupomFiscal.Checked = True
            Me.chkPontosFidelidade.Checked = True

            Me.pnlFidelidade.Visible = True
            Me.pnlDataNascimento.Visible = True

            Me.pnlPrincipal.Location = New System.Drawing.Point(3, 17)
            Me.pnlPrincipal.Location = New System.Drawing.Point(3, 49)
            Me.panelDadosProduto.Size = New System.Drawing.Size(635, 280)

            Me.Size = New System.Drawing.Size(666, 370)

        Else

            Me.chkCpfNoCupomFiscal.Checked = True
            Me.chkPontosFidelidade.Checked = False

            Me.pnlFidelidade.Visible = False
            Me.pnlDataNascimento.Visible = False

            Me.pnlPrincipal.Location = New System.Drawing.Point(3, 80)
            Me.pnlPrincipal.Location = New System.Drawing.Point(3, 17)
            Me.panelDadosProduto.Size = New System.Drawing.Size(635, 260)

            Me.Size = New System.Drawing.Size(666, 350)

        End If

    End Sub

    ''' <summary>
    ''' Refills the day combo with 1 up to DaysInMonth. A year of 0 means the current year, so month
    ''' 2 in a leap year lists 1 to 29. A month outside 1 to 12 makes DaysInMonth throw.
    ''' </summary>
    Private Sub CarregarDiasDoMes(ByVal mes As Integer, ByVal ano As Integer)
        cboDia.Items.Clear()

        If ano = 0 Then ano = DateTime.Today.Year

        ' Carregar os dias do mês
        Dim totalDias As Integer = DateTime.DaysInMonth(ano, mes)
        For i As Integer = 1 To totalDias
            cboDia.Items.Add(i)
        Next i
        cboDia.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Day items start from the current month. Months are listed by name, with index 0 for Janeiro.
    ''' Years run from the current year down to 90 years back, which is 91 entries, and every
    ''' selection is left empty.
    ''' </summary>
    Private Sub CarregarDatasNascimento()
        cboMes.Items.Clear()
        cboAno.Items.Clear()
        CarregarDiasDoMes(DateTime.Today.Month, DateTime.Today.Year)

        Dim arrMeses As String() = {"Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho", "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro"}
        Dim i As Integer = 0

        ' Carregar os meses
        cboMes.Items.AddRange(arrMeses)
        cboMes.SelectedIndex = -1
        ' Carregar os anos mais recentes primeiro (90 anos)
        For i = DateTime.Today.Year To DateTime.Today.Year - 90 Step -1
            cboAno.Items.Add(i)
        Next i
        cboAno.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Paint can fire repeatedly, so the Focar flag limits the setup to the first paint after abre.
    ''' The setup is skipped while a MesmoCpfNFP member is active, because abre already filled and
    ''' confirmed that CPF.
    ''' </summary>
    Private Sub FRM_Cadastro_Cliente_ECFNFD_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

            If ComCLS.VerificarSocioTorcedor Then
                If Not ComCLS.SocioTorcedor.AssociadoAtual Is Nothing AndAlso ComCLS.SocioTorcedor.AssociadoAtual.MesmoCpfNFP Then
                    Exit Sub
                End If
            End If

            If Focar Then
                ExibeTecladoTouch = ComCLS.UsandoTouch
                Focar = False

                'Mod. Fidelidade
                If Config.Licenca_FidelidadeWeb And Config.Config_Fidelidade_FidelidadeWeb And Not String.IsNullOrEmpty(ClienteEcfNfe.CPF) Then
                    ExibeTecladoTouch = False
                End If

                ' Touch mode always shows F2 and locks the person-type combo. It picks CNPJ only
                ' if that box has text, resets both document boxes and opens the CPF box through
                ' its click handler.
                If ExibeTecladoTouch Then
                    btnF2.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    cbFisicaJuridica.Enabled = False
                    cbFisicaJuridica.SelectedIndex = 0
                    If txtCNPJ.Text <> "" Then
                        cbFisicaJuridica.SelectedIndex = 1
                    End If
                    LimpaeFoco(txtCPF, False)
                    LimpaeFoco(txtCNPJ, False)
                    txtCPF_Click(txtCPF, EventArgs.Empty)
                Else
                    'Mod. Fidelidade
                    If Config.Licenca_FidelidadeWeb And Config.Config_Fidelidade_FidelidadeWeb And Not String.IsNullOrEmpty(ClienteEcfNfe.CPF) Then
                        btnF2.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    Else
                        btnF2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    End If

                    cbFisicaJuridica.Enabled = True
                    cbFisicaJuridica.SelectedIndex = 0
                    If txtCNPJ.Text <> "" Then
                        cbFisicaJuridica.SelectedIndex = 1
                    End If
                    If cbFisicaJuridica.SelectedIndex = 0 Then
                        LimpaeFoco(txtCPF, False)
                    Else
                        LimpaeFoco(txtCNPJ, False)
                    End If
                End If
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Blanks every input and its matching arz-prefixed value and clears the birth-date selections.
    ''' In table mode without web fidelity it also clears the consumer-sale data. It ends with
    ''' BloqueiaCampos, so only the document fields stay editable.
    ''' </summary>
    Private Sub limpa()
        Try
            txtNomeCliente.Text = ""
            txtEndereco.Text = ""
            txtTelefone.Text = ""
            txtDDD.Text = ""
            txtComplemento.Text = ""
            txtNumero.Text = ""
            txtCEP.Text = ""
            txtCNPJ.Text = ""
            txtCPF.Text = ""
            txtIE.Text = ""
            txtBairro.Text = ""
            txtEmail.Text = ""
            cboDia.SelectedIndex = -1
            cboMes.SelectedIndex = -1
            cboAno.SelectedIndex = -1
            txtNomeTimeFutebol.Text = ""

            arzCPF = ""
            arzCNPJ = ""
            arzIE = ""
            arzNomeCLiente = ""
            arzDDD = ""
            arzTelefone = ""
            arzCEP = ""
            arzEndereco = ""
            arzNumero = ""
            arzComplemento = ""
            arzBairro = ""
            arzEstado = ""
            arzCidade = ""
            arzEmail = ""
            arzDataNascimento = ""
            arzNomeTimeFutebol = ""
            If Config.MODO_SISTEMA = ModoSistema.Mesas And Not Config.Config_Fidelidade_FidelidadeWeb Then limpaVendaConsumidor()
            BloqueiaCampos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Locks the address and contact fields. With All, the CPF, CNPJ and person-type controls lock
    ''' too; without it they are unlocked. The birth-date combos stay enabled in both cases.
    ''' </summary>
    Private Sub BloqueiaCampos(Optional All As Boolean = False)
        Try
            txtNomeCliente.ReadOnly = True
            txtEndereco.ReadOnly = True
            txtTelefone.ReadOnly = True
            txtDDD.ReadOnly = True
            txtComplemento.ReadOnly = True
            txtNumero.ReadOnly = True
            txtCEP.ReadOnly = True
            txtIE.ReadOnly = True
            txtBairro.ReadOnly = True
            cbCidade.Enabled = False
            cbEstado.Enabled = False
            If All Then
                txtCNPJ.ReadOnly = True
                txtCPF.ReadOnly = True
                cbFisicaJuridica.Enabled = False
            Else
                txtCNPJ.ReadOnly = False
                txtCPF.ReadOnly = False
                cbFisicaJuridica.Enabled = True
            End If
            cboDia.Enabled = True
            cboMes.Enabled = True
            cboAno.Enabled = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Unlocks the address and contact fields. With All, the document fields are unlocked as well.
    ''' Without it, the CPF, CNPJ and person-type controls are locked, so the identified document
    ''' cannot change while the rest is edited.
    ''' </summary>
    Private Sub DesbloqueiaCampos(All As Boolean)
        Try
            txtNomeCliente.ReadOnly = False
            txtEndereco.ReadOnly = False
            txtTelefone.ReadOnly = False
            txtDDD.ReadOnly = False
            txtComplemento.ReadOnly = False
            txtNumero.ReadOnly = False
            txtCEP.ReadOnly = False
            txtIE.ReadOnly = False
            txtBairro.ReadOnly = False
            cbCidade.Enabled = True
            cbEstado.Enabled = True
            If All Then
                txtCNPJ.ReadOnly = False
                txtCPF.ReadOnly = False
                cbFisicaJuridica.Enabled = True
            Else
                txtCNPJ.ReadOnly = True
                txtCPF.ReadOnly = True
                cbFisicaJuridica.Enabled = False
            End If
            cboDia.Enabled = True
            cboMes.Enabled = True
            cboAno.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
