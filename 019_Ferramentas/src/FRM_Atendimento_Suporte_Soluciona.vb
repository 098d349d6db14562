' Records the solution of one support ticket. On load it clears the screen, fills the rating and
' responsible-person combos, and loads the ticket whose code is in arzAtendimento. The solve
' action validates the fields and asks for confirmation. It then writes the evaluation, monthly
' report, visit and solution records in that order, and can send HTML e-mails built from the
' screen fields. The caller sets arzProtocolo, arzAtendimento and arzDireto before showing the
' form and can read arzSolucao afterwards. When the logged company is 2101 or 7696 and arzDireto
' is False, the form works in an evaluation mode instead of the customer-reply mode.
Imports ClassesMisterChefNet
Public Class FRM_Atendimento_Suporte_Soluciona
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The Closing handler cancels every close while this is False. It is set to True only when the
    ''' load fails or a solve reaches its end, so the window cannot be dismissed mid-way.
    ''' </summary>
    Private CloseAllow As Boolean = False
    ''' <summary>
    ''' Set by the caller before the form loads. arzAtendimento selects the ticket to load, and
    ''' arzProtocolo is passed to the evaluation and visit inserts.
    ''' </summary>
    Public arzProtocolo, arzAtendimento As String
    ''' <summary>
    ''' When False and the company is 2101 or 7696, the form shows the rating combo, inserts an
    ''' external evaluation and sends the evaluation e-mail. When True, it always uses the e-mail
    ''' reply path.
    ''' </summary>
    Public arzDireto As Boolean
    ''' <summary>
    ''' Reset to False on each load and set to True only after the solution record is saved, so the
    ''' caller can tell whether the ticket was solved.
    ''' </summary>
    Public arzSolucao As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The skin assembly is registered before anything is drawn. Any failure inside PageLoadFRM
    ''' returns False, which allows the close and shuts the form instead of leaving a half-filled
    ''' screen.
    ''' </summary>
    Private Sub FRM_Suporte_Soluciona_Problema_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Try
            If Not PageLoadFRM() Then
                CloseAllow = True
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The order matters. Fields are cleared first, then defaults and combo contents are set, and
    ''' the ticket is loaded last so its values overwrite the cleared ones. Any failed step returns
    ''' False and the Load handler closes the form.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False
        Try
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            Call LimpaTxtTela()
            arzSolucao = False
            ' Runs after LimpaTxtTela blanked the combo text, so the first solution type becomes
            ' the default choice.
            cbTipoSolucao.SelectedIndex = 0
            LimpaeFoco(txtVersao, False)
            ' Evaluation mode replaces the e-mail box with the rating combo under the same label.
            ' The same condition is tested again when solving, so both places must change
            ' together.
            If (EmpresaLogadoTELSAREX = 2101 Or EmpresaLogadoTELSAREX = 7696) And arzDireto = False Then
                lblMutante.Text = "Avaliacao:"
                txtEmail.Visible = False
                cbAvaliacao.Visible = True
            Else
                lblMutante.Text = "E-mail:"
                txtEmail.Visible = True
                cbAvaliacao.Visible = False
            End If
            If CarregaOpcaoAtendimento() = False Then
                PageLoadFRM = False
                Exit Function
            End If
            ' The rating combo is filled in both modes. In evaluation mode its Text and
            ' SelectedValue are later sent to AtendimentoAvaliacaoExternaInsert.
            If Not PreencheComboBox2(cbAvaliacao, "SELECT * FROM [Atendimento Criterio Avaliacao]", "Descricao", "Pontos") Then
                Return False
            End If
            ' The list of people depends on the logged company. After filling, the logged operator
            ' is preselected as the person who solved the ticket.
            If PreencheComboBox2(cbQuemResolveu, "Execute Atendimento_Suporte_Seleciona_Pessoa_Atendida " & EmpresaLogadoTELSAREX, "Nome Funcionário", "Código Funcionário") Then
                cbQuemResolveu.Text = OperadorLogadoTELSAREX
            Else
                MontaMsgBoxLocal("Erro ao carregar pessoa atendida !", 2, "Master.net")
                Exit Function
            End If
            If CarregaAtendimentoTELSAREX(arzAtendimento) = False Then
                PageLoadFRM = False
                Exit Function
            End If
            PageLoadFRM = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Tags are cleared together with texts because txtRevenda.Tag and txtCliente.Tag later serve
    ''' as the reseller and customer keys for the report, visit and e-mail calls. The solution date
    ''' defaults to today, and version and release default to the configured values.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtVersaoAtendimento.Text = ""
            txtRevenda.Text = ""
            txtCliente.Text = ""
            txtRevenda.Tag = ""
            txtCliente.Tag = ""
            txtCodigoAtendimento.Text = ""
            txtDataAtendimento.Text = ""
            txtProblema.Text = ""

            chkAbandonado.Checked = False
            txtDataSolucao.Text = Now.ToShortDateString
            txtVersao.Text = Configuracoes.Config.ConfigVersao
            txtRelease.Text = Configuracoes.Config.ConfigRelease
            cbTipoSolucao.Text = ""
            cbQuemResolveu.Text = ""
            txtEmail.Text = ""
            txtSolucao.Text = ""
            txtAvaliado.Text = ""
            cbAvaliacao.Text = ""
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads only the first row returned for the ticket. Each field is copied only when it is not
    ''' DBNull, so a null column leaves the value LimpaTxtTela set. If no row comes back, a message
    ''' is shown and False aborts the load.
    ''' </summary>
    Private Function CarregaAtendimentoTELSAREX(ByVal Codigo As String) As Boolean
        CarregaAtendimentoTELSAREX = False
        Try
            Dim Data As DataSet
            ' The code passes through crtNumero before it is appended to the procedure call, so a
            ' numeric value is sent rather than the raw string.
            Data = RetornaDataSet(Nothing, "Execute Atendimento_Suporte_Seleciona_Registro " & Util.Conversoes.Converters.crtNumero(Codigo), True)
            If Data.Tables(0).Rows.Count = 0 Then
                MontaMsgBoxLocal("Atendimento nao encontrado !", 3, "Master.net")
                Exit Function
            End If
            If Not IsDBNull(Data.Tables(0).Rows(0).Item("Código Interno")) Then txtCodigoAtendimento.Text = CStr(Data.Tables(0).Rows(0).Item("Código Interno"))
            ' Takes at most 11 characters of the short date string and trims them. A normal short
            ' date is shorter than that, so it stays whole.
            If Not IsDBNull(Data.Tables(0).Rows(0).Item("Data Atendimento")) Then txtDataAtendimento.Text = Trim(Mid(CDate(Data.Tables(0).Rows(0).Item("Data Atendimento")).ToShortDateString, 1, 11))
            ' Builds the version line only when both parts exist. For example, version 5 and
            ' release 12 give "Versao:5.12", which is then printed in the e-mail header.
            If Not IsDBNull(Data.Tables(0).Rows(0).Item("Versão Problema")) And Not IsDBNull(Data.Tables(0).Rows(0).Item("Release Problema")) Then txtVersaoAtendimento.Text = CStr("Versao:" & Data.Tables(0).Rows(0).Item("Versão Problema") & "." & Data.Tables(0).Rows(0).Item("Release Problema"))

            ' Text shows "code - name" for the user, while Tag keeps the bare code that later
            ' database and e-mail calls use.
            If Not IsDBNull(Data.Tables(0).Rows(0).Item("Código Revenda")) And Not IsDBNull(Data.Tables(0).Rows(0).Item("Revenda")) Then
                txtRevenda.Tag = Data.Tables(0).Rows(0).Item("Código Revenda")
                txtRevenda.Text = Data.Tables(0).Rows(0).Item("Código Revenda") & " - " & Data.Tables(0).Rows(0).Item("Revenda")
            End If
            If Not IsDBNull(Data.Tables(0).Rows(0).Item("Código Empresa")) And Not IsDBNull(Data.Tables(0).Rows(0).Item("Empresa")) Then
                txtCliente.Tag = Data.Tables(0).Rows(0).Item("Código Empresa")
                txtCliente.Text = Data.Tables(0).Rows(0).Item("Código Empresa") & " - " & Data.Tables(0).Rows(0).Item("Empresa")
            End If
            If Not IsDBNull(Data.Tables(0).Rows(0).Item("Problema")) Then txtProblema.Text = CStr(Data.Tables(0).Rows(0).Item("Problema"))
            ' Fills the reply address even in evaluation mode, where the box is hidden, because
            ' the evaluation e-mail is sent to this address.
            If Not IsDBNull(Data.Tables(0).Rows(0).Item("Email Resposta")) Then txtEmail.Text = CStr(Data.Tables(0).Rows(0).Item("Email Resposta")).ToUpper
            If Not IsDBNull(Data.Tables(0).Rows(0).Item("Pessoa Atendida")) Then txtAvaliado.Text = CStr(Data.Tables(0).Rows(0).Item("Pessoa Atendida"))

            CarregaAtendimentoTELSAREX = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Private Sub txtSolucao_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SolucionaAtendimentoTELSAREX()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuSolucao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            SolucionaAtendimentoTELSAREX()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Steps run in a fixed order: validate, confirm, evaluation insert (evaluation mode only),
    ''' monthly report, visit record, then the solution record. A failure before the solution is
    ''' saved exits with the form still open, so the user can retry. Once the solution is saved,
    ''' every path ends at fimsolucao, which closes the form.
    ''' </summary>
    Private Function SolucionaAtendimentoTELSAREX() As Boolean
        SolucionaAtendimentoTELSAREX = False
        Try
            Dim arzEmailPara As String
            If VerificaTxtObrigatorio() = False Then
                SolucionaAtendimentoTELSAREX = False
                Exit Function
            End If
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            ' Answering No returns focus to the solution text and writes nothing.
            If MontaMsgBoxLocal("Confirmar solucao ?", 4, "Master.net") = vbNo Then
                LimpaeFoco(txtSolucao, False)
                Exit Function
            End If
            If (EmpresaLogadoTELSAREX = 2101 Or EmpresaLogadoTELSAREX = 7696) And arzDireto = False Then
                ' Evaluation mode only. The rating's text and value, the evaluated person and the
                ' reseller key are stored before any other record, so a failure here stops the
                ' whole solve.
                If AtendimentoAvaliacaoExternaInsert(arzProtocolo, txtCodigoAtendimento.Text, Now.ToShortDateString, OperadorLogadoTELSAREX, txtAvaliado.Text, txtRevenda.Tag, cbAvaliacao.Text, cbAvaliacao.SelectedValue, True) = False Then
                    SolucionaAtendimentoTELSAREX = False
                    Exit Function
                End If
            End If
            If Not RelatorioMensalUpdate(txtCliente.Tag, Now, Now, True) Then
                SolucionaAtendimentoTELSAREX = False
                Exit Function
            End If
            If Not RelatorioVisitaInsert(txtCliente.Tag, Now, OperadorLogadoTELSAREX, txtRevenda.Tag, arzAtendimento, arzProtocolo) = True Then
                SolucionaAtendimentoTELSAREX = False
                Exit Function
            End If
            ' arzSolucao turns True only after the solution record is saved. Every exit after this
            ' point leaves the ticket solved.
            If AtendimentoSuporteSolucao(txtSolucao.Text, cbQuemResolveu.Text, txtVersao.Text, cbTipoSolucao.Text, chkAbandonado.Checked, txtRelease.Text, txtCodigoAtendimento.Text, True) Then
                arzSolucao = True
            Else
                SolucionaAtendimentoTELSAREX = False
                Exit Function
            End If
            ' The e-mail step runs only after the solution is saved. Whatever the user chooses
            ' here, the solve still ends by closing the form.
            If MontaMsgBoxLocal("Enviar resposta por e-mail ?", 4, Configuracoes.Config.paf_nome) = vbYes Then
' Retry target. If the send dialog does not return True and the user asks to try again, control
' jumps back here.
tentaavalia:
                If (EmpresaLogadoTELSAREX = 2101 Or EmpresaLogadoTELSAREX = 7696) And arzDireto = False Then
                    ' Opens the send dialog with the fixed support sender. Only when the dialog
                    ' returns True are the internal copy and the evaluation e-mail sent to the
                    ' customer's stored address.
                    If AbreTelaEnvioEmail(txtRevenda.Tag, "suporte@empresa.example", "Res: Suporte Mister Chef nº " & txtCodigoAtendimento.Text, FormataTextoSolucao, "Suporte Mister Chef", True, False, False, True, UCase(txtSolucao.Text), Nothing) = True Then
                        EnviaEmailSolucaoSuporte("Suporte Mister Chef<suporte@empresa.example>", "SUPORTE@SOFTHOUSE.EXAMPLE", "Res: Suporte Mister Chef nº " & txtCodigoAtendimento.Text, FormataTextoSolucao, True)
                        ' The evaluation message carries a link with the ticket code, built by
                        ' FormataTextoAvaliacao. The result only chooses which message box
                        ' appears.
                        If EnviaEmailSolucaoSuporte("Suporte Mister Chef<suporte@empresa.example>", txtEmail.Text, "Avaliacao Suporte Mister Chef nº " & txtCodigoAtendimento.Text, FormataTextoAvaliacao, False) = False Then
                            MontaMsgBoxLocal("Erro ao enviar e-mail de avaliacao interna !", 3, "Master.net")
                        Else
                            MontaMsgBoxLocal("E-mail de avaliacao interna enviado com sucesso para: " & txtEmail.Text & "!", 1, "Master.net")
                        End If
                    Else
                        If MontaMsgBoxLocal("E-mail nao enviado, tentar outra vez ?", 4, "Master.net") = vbYes Then
                            GoTo tentaavalia
                        End If
                    End If
                Else
                    ' Customer-reply mode. A blank or invalid reply address skips all sending but
                    ' still closes the form, because the solution is already saved.
                    If txtEmail.Text.Trim = "" Then
                        MontaMsgBoxLocal("Email para resposta em branco !", 2, "Master.net")
                        LimpaeFoco(txtEmail, False)
                        GoTo fimsolucao
                    End If
                    If ComCLS.ValidaEMail(txtEmail.Text) = False Then
                        LimpaeFoco(txtEmail, False)
                        GoTo fimsolucao
                    End If
                    ' Looks up the logged operator's own e-mail in Usuarios by employee code and
                    ' company. The found value is read back from ComCLS.Retorno1 and becomes the
                    ' sender.
                    If ProcuraCampoBD2("email", "", Nothing, "SELECT email FROM Usuarios WHERE [Código Funcionário] = " & CodigoLogadoTELSAREX & " AND Empresa = " & CStr(EmpresaLogadoTELSAREX), True) Then
                        arzEmailPara = ComCLS.Retorno1
                    Else
                        SolucionaAtendimentoTELSAREX = False
                        GoTo fimsolucao
                    End If
                    If ComCLS.ValidaEMail(arzEmailPara) = False Then
                        MontaMsgBoxLocal("Email do operador logado invalido !", 2, "Master.net")
                        GoTo fimsolucao
                    End If
' Retry target for the customer-reply dialog, used the same way as tentaavalia.
tentaenvia:
                    If AbreTelaEnvioEmail(txtRevenda.Tag, arzEmailPara, "Res: Suporte Mister Chef nº " & txtCodigoAtendimento.Text, FormataTextoSolucao, "Suporte Mister Chef", True, True, True, True, UCase(txtSolucao.Text), Nothing) = True Then
                        ' The reply to the customer goes out with the operator's address as
                        ' sender. A second copy then goes to the internal support address. The
                        ' results of both sends are ignored.
                        EnviaEmailSolucaoSuporte("Suporte Mister Chef<" & arzEmailPara & ">", txtEmail.Text, "Res: Suporte Mister Chef nº " & txtCodigoAtendimento.Text, FormataTextoSolucao, True)
                        EnviaEmailSolucaoSuporte("Suporte Mister Chef<suporte@empresa.example>", "SUPORTE@SOFTHOUSE.EXAMPLE", "Res: Suporte Mister Chef nº " & txtCodigoAtendimento.Text, FormataTextoSolucao, True)
                    Else
                        If MontaMsgBoxLocal("E-mail nao enviado, tentar outra vez ?", 4, "Master.net") = vbYes Then
                            GoTo tentaenvia
                        End If
                    End If
                End If
            ElseIf Not ((EmpresaLogadoTELSAREX = 2101 Or EmpresaLogadoTELSAREX = 7696) And arzDireto = False) Then
                EnviaEmailSolucaoSuporte("Suporte Mister Chef<suporte@empresa.example>", "SUPORTE@SOFTHOUSE.EXAMPLE", "Res: Suporte Mister Chef nº " & txtCodigoAtendimento.Text, FormataTextoSolucao, True)
            End If
' Common exit after the solution is saved. It allows the close before calling Close, otherwise the
' Closing handler would cancel it.
fimsolucao:
            CloseAllow = True
            Me.Close()
            SolucionaAtendimentoTELSAREX = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, including the early ones, so the wait cursor never stays on.
            Cursor.Current = Cursors.Default
            Application.DoEvents()
        End Try
    End Function
    ''' <summary>
    ''' Checks fields in screen order and focuses the first empty one. When the ticket is marked
    ''' abandoned, version, release, type and solution text may be blank, and only the responsible
    ''' person is required.
    ''' </summary>
    Private Function VerificaTxtObrigatorio() As Boolean

        VerificaTxtObrigatorio = False

        Try

            If chkAbandonado.Checked = False Then

                If txtVersao.Text = "" Then
                    MontaMsgBoxLocal("Versao da solucao em branco !", 2, "Master.net")
                    LimpaeFoco(txtVersao, False)
                    Exit Function
                End If
                If txtRelease.Text = "" Then
                    MontaMsgBoxLocal("Release da solucao em branco!", 2, "Master.net")
                    LimpaeFoco(txtRelease, False)
                    Exit Function
                End If

                If cbTipoSolucao.Text = "" Then
                    MontaMsgBoxLocal("Tipo solucao em branco!", 2, "Master.net")
                    LimpaeFoco(cbTipoSolucao, False)
                    Exit Function
                End If

                If txtSolucao.Text = "" Then
                    MontaMsgBoxLocal("Solucao em branco!", 2, "Master.net")
                    LimpaeFoco(txtSolucao, False)
                    Exit Function
                End If

            End If

            If cbQuemResolveu.Text = "" Then
                MontaMsgBoxLocal("Responsavel pela solucao em branco!", 2, "Master.net")
                LimpaeFoco(cbQuemResolveu, False)
                Exit Function
            End If


            VerificaTxtObrigatorio = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Enter is turned into Tab so the user moves to the next field. Marking the key handled stops
    ''' the Enter from reaching the control.
    ''' </summary>
    Private Sub cbVersao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkAbandonado.KeyPress, cbTipoSolucao.KeyPress, cbAvaliacao.KeyPress, cbQuemResolveu.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FRM_Suporte_Soluciona_Problema_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CloseFRM()
        Try

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the HTML body from the current control values at the moment it is called. It is
    ''' rebuilt for each send, so every message reflects the screen as it is then. Problem and
    ''' solution text have line feeds replaced with &lt;br&gt; so their line breaks survive in HTML.
    ''' On an exception it shows the message and returns the default value.
    ''' </summary>
    Private Function FormataTextoSolucao() As String
        Try

            FormataTextoSolucao = "<table id='table1' cellSpacing='0' cellPadding='0' width='100%' border='0'>"
            FormataTextoSolucao = FormataTextoSolucao & "<tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<td borderColorLight='#ffffff' width='49%' borderColorDark='#ffffff'><b>"
            FormataTextoSolucao = FormataTextoSolucao & "<font face='Verdana' color='#000080' size='4'>Suporte Mister Chef</font></b></td>"
            FormataTextoSolucao = FormataTextoSolucao & "<td borderColorLight='#ffffff' width='50%' borderColorDark='#ffffff'>"
            FormataTextoSolucao = FormataTextoSolucao & "<p align='right'><font face='Verdana'>"
            FormataTextoSolucao = FormataTextoSolucao & "<img height='23' src='http://www.empresa.example/novo/imagens/GERALlogo.gif' width='150' border='0'></font></td>"
            FormataTextoSolucao = FormataTextoSolucao & "</tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<tr><br>"
            FormataTextoSolucao = FormataTextoSolucao & "<td borderColorLight='#ffffff' width='49%' borderColorDark='#ffffff'>"
            FormataTextoSolucao = FormataTextoSolucao & "<font face='Verdana' color='#000080'><b>Nº </b>" & txtCodigoAtendimento.Text & " - <b>Data:</b> " & txtDataAtendimento.Text & " <Br><b>" & txtVersaoAtendimento.Text & "</b>   </font></td>"
            FormataTextoSolucao = FormataTextoSolucao & "<td borderColorLight='#ffffff' width='50%' borderColorDark='#ffffff'>"
            FormataTextoSolucao = FormataTextoSolucao & "<font face='Verdana' color='#000080'><b>Responsável: </b>" & cbQuemResolveu.Text & "</font></td>"
            FormataTextoSolucao = FormataTextoSolucao & "</tr>"
            FormataTextoSolucao = FormataTextoSolucao & "</table>"

            FormataTextoSolucao = FormataTextoSolucao & "<table id='table2' cellSpacing='0' cellPadding='0' width='100%' border='0'>"
            FormataTextoSolucao = FormataTextoSolucao & "<tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<td width='15%'><font face='Verdana' color='#000080' size='2'><b><br>"
            FormataTextoSolucao = FormataTextoSolucao & "Revenda: </b></font></td>"
            FormataTextoSolucao = FormataTextoSolucao & "<td width='85%'><br>"
            FormataTextoSolucao = FormataTextoSolucao & "<b><font face='Verdana' color='#000080' size='2'>" & txtRevenda.Text & "</font></b></td>"
            FormataTextoSolucao = FormataTextoSolucao & "</tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<td><font face='Verdana' color='#000080' size='2'><b>Cliente:</b></font></td>"
            FormataTextoSolucao = FormataTextoSolucao & "<td><font face='Verdana' color='#000080' size='2'></font><b><font face='Verdana' color='#000080' size='2'>" & txtCliente.Text & "</font></b></td>"
            FormataTextoSolucao = FormataTextoSolucao & "</tr>"
            FormataTextoSolucao = FormataTextoSolucao & "</table>"

            FormataTextoSolucao = FormataTextoSolucao & "<table id='table3' cellSpacing='0' cellPadding='0' width='100%' border='1'>"
            FormataTextoSolucao = FormataTextoSolucao & "<tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<td borderColor='#000080' bgColor='#000080'>"
            FormataTextoSolucao = FormataTextoSolucao & vbTab & vbTab & "<font face='Verdana' color='#ffffff' size='1'><b>Problema</b></font></td>"
            FormataTextoSolucao = FormataTextoSolucao & "</tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<td borderColor='#000080'><font face='Verdana' color='#000080' size='1'>" & Replace(txtProblema.Text, vbLf, "<br>") & "<br></font></td>"
            FormataTextoSolucao = FormataTextoSolucao & "</tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<td borderColor='#000080' bgColor='#000080'>"
            FormataTextoSolucao = FormataTextoSolucao & "<font face='Verdana' color='#ffffff' size='1'><b>Tipo Solução</b></font></td>"
            FormataTextoSolucao = FormataTextoSolucao & "</tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<tr>"
            ' Shows the solution type followed by version and release. For example, a type,
            ' version 5 and release 12 give "type - 5.12".
            FormataTextoSolucao = FormataTextoSolucao & "<td borderColor='#000080'><font face='Verdana' color='#000080' size='1'>" & cbTipoSolucao.Text & " - " & txtVersao.Text & "." & txtRelease.Text & "<br></font></td>"
            FormataTextoSolucao = FormataTextoSolucao & "</tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<td borderColor='#000080' bgColor='#000080'>"
            FormataTextoSolucao = FormataTextoSolucao & "<font face='Verdana' color='#ffffff' size='1'><b>Solução</b></font></td>"
            FormataTextoSolucao = FormataTextoSolucao & "</tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<tr>"
            FormataTextoSolucao = FormataTextoSolucao & "<td borderColor='#000080'><font face='Verdana' color='#000080' size='1'>" & Replace(txtSolucao.Text, vbLf, "<br>") & "<br></font></td>"
            FormataTextoSolucao = FormataTextoSolucao & "</tr>"
            FormataTextoSolucao = FormataTextoSolucao & "</table>"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a short HTML message with a header carrying the ticket code and a link whose
    ''' Atendimento query parameter is that same code. The link target and the visible link text are
    ''' the same string.
    ''' </summary>
    Private Function FormataTextoAvaliacao() As String
        Try
            FormataTextoAvaliacao = "<table id='table1' cellSpacing='0' cellPadding='0' width='100%' border='0'>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "<tr>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "<td borderColorLight='#ffffff' width='49%' borderColorDark='#ffffff'><b>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "<font face='Verdana' color='#000080' size='2'>Suporte Mister Chef nº " & txtCodigoAtendimento.Text & "</font></b></td>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "<td borderColorLight='#ffffff' width='50%' borderColorDark='#ffffff'>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "<p align='right'><font face='Verdana'>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "<img height='23' src='http://www.empresa.example/novo/imagens/GERALlogo.gif' width='150' border='0'></font></td>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "</tr>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "</table>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "<table id='table2' cellSpacing='0' cellPadding='0' width='100%' border='0'>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "<tr>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "<td width='85%'><br>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "<b><font face='Verdana' color='#000080' size='2'>Clique no link abaixo e de sua opinião sobre esse atendimento, ela é muito importante para nós.<br>&nbsp;</font></b></td>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "</tr>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "<tr>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "<td><font face='Verdana' color='#000080' size='2'></font><b><font face='Verdana' color='#000080' size='2'>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "<a href='http://www.softhouse.example/revendas/Avaliacao.aspx?Atendimento=" & txtCodigoAtendimento.Text & "'>http://www.softhouse.example/revendas/Avaliacao.aspx?Atendimento=" & txtCodigoAtendimento.Text & "</a></font></b></td>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "</tr>"
            FormataTextoAvaliacao = FormataTextoAvaliacao & "</table>"
            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function CarregaOpcaoAtendimento() As Boolean

        CarregaOpcaoAtendimento = False

        Try
            CarregaOpcaoAtendimento = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Cancels the close unless CloseAllow is True. The window therefore stays open until a load
    ''' failure or the end of a solve sets the flag.
    ''' </summary>
    Private Sub FRM_Atendimento_Suporte_Soluciona_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If CloseAllow = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub btn_Fim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The bar button is the wired trigger for solving. Exceptions are swallowed here, and the
    ''' returned Boolean is not used.
    ''' </summary>
    Private Sub btn_Solucao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSolucao.ItemClick
        Try
            SolucionaAtendimentoTELSAREX()
        Catch ex As Exception
        End Try
    End Sub
End Class
