' Prepares the support-call detail screen: on Load it registers a skin assembly and runs
' PageLoadFRM, closing the form whenever that returns False. PageLoadFRM resets every field with
' LimpaTxtTela, loads the attendance options and then fills the person being attended, either as a
' combo of employees or from the client's contact record. ArmazenaBloqueado then chooses between
' opening a new editable call (menus, timer, focus) and loading an existing call with its
' additional-information list. BloqueiaFRM and DesbloqueiaFRM switch the same set of input
' controls between locked and editable.
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Atendimento_Suporte_Detalhe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any exception here is swallowed, so a failure while loading leaves the form open rather than
    ''' closed.
    ''' </summary>
    Private Sub FRM_Suporte_Detalhe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Try
            ' PageLoadFRM also yields False after its own caught exception, because Exit Function
            ' returns the Boolean default, so the form closes in that case too.
            If PageLoadFRM() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every load step succeeds; each failing step returns False
    ''' immediately, and the Finally block still restores the cursor.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean

        Try

            ' DoEvents lets the wait cursor appear before the database calls below block the UI
            ' thread.
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()

            ' Passing True also clears the protocol box; only the new-call branch refills it from
            ' ArmazenaProtocolo.
            LimpaTxtTela(True)
            ArmazenaAtendimentoOK = False
            ' The timer stays off until the new-call branch turns it on, so the elapsed-time label
            ' starts at zero.
            Timer1.Enabled = False
            lblBarraTempo.Text = "Tempo Atendimento 00:00:00"

            If CarregaOpcaoAtendimento() = True Then
                ' Index 1 is the second entry, so the option list must hold at least two items;
                ' otherwise the exception is caught and the load fails.
                cbPrioridade.SelectedIndex = 1
            Else
                Return False
            End If

            'carrega aqui o combo de pessoa a ser atendida
            If (EmpresaLogadoTELSAREX = 2101 Or EmpresaLogadoTELSAREX = 7696) And ArmazenaDiretoTELSAREX = False Then
                ' AndAlso skips the combo fill when ArmazenaEmpresa is not numeric, which ends in
                ' the error message and a False result.
                If IsNumeric(ArmazenaEmpresa) AndAlso PreencheComboBox2(cbPessoaAtendida, "Execute Atendimento_Suporte_Seleciona_Pessoa_Atendida " & ArmazenaEmpresa, "Nome Funcionário", "Código Funcionário") = True Then
                    EmailPessoaAtendida(ArmazenaEmpresa)
                Else
                    MontaMsgBoxLocal("Erro ao carregar pessoa atendida !", 2, "Master.net")
                    Return False
                End If

                ' Exactly one of the combo and the text box is visible, and the focus choice below
                ' relies on that.
                cbPessoaAtendida.Visible = True
                txtPessoaAtendida.Visible = False
                ' The e-mail here comes from EmailPessoaAtendida, so it is kept read-only.
                txtEmail.ReadOnly = True
            Else
                ' OrElse stops before the lookup when ArmazenaCliente is not numeric; either
                ' failure aborts the load silently.
                If Not IsNumeric(ArmazenaCliente) OrElse Not ProcuraCampoBD2("Contato", "e-mail", Nothing, "SELECT Contato, [e-mail] FROM Clientes WHERE [Código Empresa] = " & ArmazenaCliente, True) Then
                    Return False
                End If
                ' Takes the contact and e-mail left in ComCLS by the lookup above; this contact
                ' can be edited by hand.
                txtPessoaAtendida.Text = ComCLS.Retorno1
                txtEmail.Text = ComCLS.Retorno2

                cbPessoaAtendida.Visible = False
                txtPessoaAtendida.Visible = True
                txtEmail.ReadOnly = False
            End If


            ' False opens a new call: only Finalize (F3) is enabled in the menu, the other menu
            ' options are blocked, and the fields are unlocked.
            If ArmazenaBloqueado = False Then
                BloqueiaMenu(btnMenuCarregaMaiorInformacao)
                DesbloqueiaMenu(btnMenuFinalizaAtendimento, Shortcut.F3)
                BloqueiaMenu(btnMenuGravaAtendimento)
                BloqueiaMenu(btnMenuMaiorInformacao)
                BloqueiaMenu(btnMenuSolucionaProblema)
                DesbloqueiaFRM()
                rtcMaioresInformacoes.ReadOnly = True
                txtCodigoAtendimento.Text = ArmazenaProtocolo
                gbMaiorInformacao.Visible = True
                gbSolucao.Visible = False
                Timer1.Enabled = True
                If txtPessoaAtendida.Visible = True Then
                    LimpaeFoco(txtPessoaAtendida, False)
                Else
                    LimpaeFoco(cbPessoaAtendida, False)
                End If
            Else
                ' Otherwise an existing call is loaded and its additional-information list must
                ' also load, or the form closes.
                If Not CarregaAtendimentoTELSAREX(arzAtendimentoFuncao) Then Return False
                If ListaMaiorInformacao() Then
                    LimpaeFoco(rtcMaioresInformacoes, False)
                Else
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
            Application.DoEvents()
        End Try
    End Function

    ''' <summary>
    ''' Locks the same controls that DesbloqueiaFRM unlocks; here txtEmail is made read-only in
    ''' every case.
    ''' </summary>
    Private Sub BloqueiaFRM()
        Try
            cbPessoaAtendida.Enabled = False
            txtPessoaAtendida.ReadOnly = True
            txtEmail.ReadOnly = True
            cbModuloPrograma.Enabled = False
            chkTestouUltimaVersao.Enabled = False
            cbSistemaOperacional.Enabled = False
            cbMicroTerminal.Enabled = False
            txtProblema.ReadOnly = True
            cbMultiSerial.Enabled = False
            cbAccessPoint.Enabled = False
            chkRede.Enabled = False
            chkBandaLarga.Enabled = False
            chkMultiLojas.Enabled = False
            chkEnviaCaixa.Enabled = False
            cbModeloECF.Enabled = False
            txtModeloECF.ReadOnly = True
            cbImpressoraNaoFiscal.Enabled = False
            txtImpressoraNaoFiscal.ReadOnly = True
            cbBancosSolicitados.Enabled = False
            txtBancosSolicitados.ReadOnly = True
            cbClassificacao.Enabled = False
            cbPrioridade.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DesbloqueiaFRM()
        Try
            cbPessoaAtendida.Enabled = True
            txtPessoaAtendida.ReadOnly = False
            ' Repeats the condition from PageLoadFRM, so unlocking never makes the
            ' employee-derived e-mail editable.
            If (EmpresaLogadoTELSAREX = 2101 Or EmpresaLogadoTELSAREX = 7696) And ArmazenaDiretoTELSAREX = False Then
                txtEmail.ReadOnly = True
            Else
                txtEmail.ReadOnly = False
            End If
            cbModuloPrograma.Enabled = True
            chkTestouUltimaVersao.Enabled = True
            cbSistemaOperacional.Enabled = True
            cbMicroTerminal.Enabled = True
            txtProblema.ReadOnly = False
            cbMultiSerial.Enabled = True
            cbAccessPoint.Enabled = True
            chkRede.Enabled = True
            chkBandaLarga.Enabled = True
            chkMultiLojas.Enabled = True
            chkEnviaCaixa.Enabled = True
            cbModeloECF.Enabled = True
            txtModeloECF.ReadOnly = False
            cbImpressoraNaoFiscal.Enabled = True
            txtImpressoraNaoFiscal.ReadOnly = False
            cbBancosSolicitados.Enabled = True
            txtBancosSolicitados.ReadOnly = False
            cbClassificacao.Enabled = True
            cbPrioridade.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Protocolo chooses whether the protocol code is cleared as well, so a caller can reset the
    ''' rest while keeping it.
    ''' </summary>
    Private Sub LimpaTxtTela(ByVal Protocolo As Boolean)
        Try
            If Protocolo = True Then txtCodigoAtendimento.Text = ""
            ' Detaching the data source also empties the grid.
            GridControl1.DataSource = Nothing
            chkResolvido.Checked = False
            txtCodigoAtendimentoInterno.Text = ""
            ' Both date fields are reset to today's short date, not left blank.
            txtDataAtendimento.Text = Now.ToShortDateString()
            cbPessoaAtendida.Text = ""
            txtPessoaAtendida.Text = ""
            txtPrograma.Text = "PRIRIRO MISTER CHEF.NET"
            cbModuloPrograma.Text = ""
            ' Version and release are filled from Config, so a new call records the running build.
            txtVersao.Text = ClassesMisterChefNet.Configuracoes.Config.ConfigVersao
            txtRelease.Text = ClassesMisterChefNet.Configuracoes.Config.ConfigRelease
            chkTestouUltimaVersao.Checked = False
            cbSistemaOperacional.Text = ""
            cbMicroTerminal.Text = ""
            txtProblema.Text = ""
            txtTipoContato.Text = "VISITA"
            cbMultiSerial.Text = ""
            cbAccessPoint.Text = ""
            chkRede.Checked = False
            chkBandaLarga.Checked = False
            chkMultiLojas.Checked = False
            chkEnviaCaixa.Checked = False
            cbModeloECF.Text = ""
            txtModeloECF.Text = ""
            cbImpressoraNaoFiscal.Text = ""
            txtImpressoraNaoFiscal.Text = ""
            cbBancosSolicitados.Text = ""
            txtBancosSolicitados.Text = ""
            cbClassificacao.Text = ""
            cbPrioridade.Text = ""
            chkAbandonado.Checked = False
            txtDataSolucao.Text = ""
            txtVersaoSolucao.Text = ""
            txtReleaseSolucao.Text = ""
            txtResponsavelSolucao.Text = ""
            txtTipoSolucao.Text = ""
            rtcSolucao.Text = ""
            rtcMaioresInformacoes.Text = ""
            ' The requester of additional information defaults to the logged-in operator.
            txtQuemSolicitouInfo.Text = OperadorLogadoTELSAREX
            txtDataMaiorInfo.Text = Now.ToShortDateString()
            txtRevenda.Text = ""
            txtCliente.Text = ""
            txtQuemAtendeu.Text = ""
        Catch ex As Exception

        End Try
    End Sub

End Class
