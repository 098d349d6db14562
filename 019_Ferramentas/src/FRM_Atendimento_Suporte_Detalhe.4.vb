' Builds HTML bodies for support notification emails and drives the saving of a support call from
' this form's fields. EncerraAtendimento is the main path: it checks required fields, then either
' updates an existing call when ArmazenaBloqueado is set or inserts a new one. After an insert it
' opens the solution screen. In both cases it sends notification mail built by
' FormataEmailSuporteRevenda, and it closes the form only after an insert. Key handlers on the ECF
' model, non-fiscal printer and bank boxes turn combo picks into semicolon-separated lists in
' paired text boxes, and EmailPessoaAtendida fills txtEmail from the database.
Partial Public Class FRM_Atendimento_Suporte_Detalhe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Concatenates three HTML tables into one string: a header with the call number, date and
    ''' logged operator, a table with the reseller and client, and a boxed "Problema" section. Field
    ''' text is inserted exactly as typed. If an exception occurs, the message is shown and whatever
    ''' was built so far is returned.
    ''' </summary>
    Private Function FormataEmailSuporteRevenda() As String
        Dim Marca As String
        Try

            Marca = "<table id='table1' cellSpacing='0' cellPadding='0' width='100%' border='0'>"
            Marca = Marca & "<tr>"
            Marca = Marca & "<td borderColorLight='#ffffff' width='49%' borderColorDark='#ffffff'><b>"
            Marca = Marca & "<font face='Verdana' color='#000080' size='4'>Suporte SelleRio</font></b></td>"
            Marca = Marca & "<td borderColorLight='#ffffff' width='50%' borderColorDark='#ffffff'>"
            Marca = Marca & "<p align='right'><font face='Verdana'>"
            Marca = Marca & "<img height='23' src='http://www.empresa.example/novo/imagens/logo.gif' width='150' border='0'></font></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "<tr><br>"
            Marca = Marca & "<td borderColorLight='#ffffff' width='49%' borderColorDark='#ffffff'>"
            Marca = Marca & "<font face='Verdana' color='#000080'><b>Nº </b>" & txtCodigoAtendimento.Text & " - <b>Data:</b> " & txtDataAtendimento.Text & " <Br><b></b>   </font></td>"
            Marca = Marca & "<td borderColorLight='#ffffff' width='50%' borderColorDark='#ffffff'>"
            Marca = Marca & "<font face='Verdana' color='#000080'><b>Responsável: </b>" & OperadorLogadoTELSAREX & "</font></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "</table>"

            Marca = Marca & "<table id='table2' cellSpacing='0' cellPadding='0' width='100%' border='0'>"
            Marca = Marca & "<tr>"
            Marca = Marca & "<td width='15%'><font face='Verdana' color='#000080' size='2'><b><br>"
            Marca = Marca & "Revenda: </b></font></td>"
            Marca = Marca & "<td width='85%'><br>"
            Marca = Marca & "<b><font face='Verdana' color='#000080' size='2'>" & txtRevenda.Text & "</font></b></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "<tr>"
            Marca = Marca & "<td><font face='Verdana' color='#000080' size='2'><b>Cliente:</b></font></td>"
            Marca = Marca & "<td><font face='Verdana' color='#000080' size='2'></font><b><font face='Verdana' color='#000080' size='2'>" & txtCliente.Text & "</font></b></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "</table>"

            Marca = Marca & "<table id='table3' cellSpacing='0' cellPadding='0' width='100%' border='1'>"
            Marca = Marca & "<tr>"
            Marca = Marca & "<td borderColor='#000080' bgColor='#000080'>"
            Marca = Marca & "		<font face='Verdana' color='#ffffff' size='1'><b>Problema</b></font></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "<tr>"
            ' Each line feed becomes a <br> so multi-line problem text keeps its line breaks in
            ' HTML. With CRLF input, "a" & vbCrLf & "b" becomes "a" & vbCr & "<br>b", and the
            ' leftover CR renders as plain whitespace.
            Marca = Marca & "<td borderColor='#000080'><font face='Verdana' color='#000080' size='1'>" & Replace(txtProblema.Text, vbLf, "<br>") & "<br></font></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "</table>"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Marca
    End Function

    ''' <summary>
    ''' Uses the same layout as FormataEmailSuporteRevenda, but the header shows only the call
    ''' number, with no date. It also adds a second boxed section with the text of
    ''' rtcMaioresInformacoes below the problem.
    ''' </summary>
    Private Function FormataEmailMaisInfo() As String
        Dim Marca As String
        Try

            Marca = "<table id='table1' cellSpacing='0' cellPadding='0' width='100%' border='0'>"
            Marca = Marca & "<tr>"
            Marca = Marca & "<td borderColorLight='#ffffff' width='49%' borderColorDark='#ffffff'><b>"
            Marca = Marca & "<font face='Verdana' color='#000080' size='4'>Suporte SelleRio</font></b></td>"
            Marca = Marca & "<td borderColorLight='#ffffff' width='50%' borderColorDark='#ffffff'>"
            Marca = Marca & "<p align='right'><font face='Verdana'>"
            Marca = Marca & "<img height='23' src='http://www.empresa.example/novo/imagens/logo.gif' width='150' border='0'></font></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "<tr>"
            Marca = Marca & "<td borderColorLight='#ffffff' width='49%' borderColorDark='#ffffff'>"
            Marca = Marca & "<font face='Verdana' color='#000080'><b>Nº </b>" & txtCodigoAtendimento.Text & " </font></td>"
            Marca = Marca & "<td borderColorLight='#ffffff' width='50%' borderColorDark='#ffffff'>"
            Marca = Marca & "<font face='Verdana' color='#000080'><b>Responsável: </b>" & OperadorLogadoTELSAREX & "</font></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "</table>"

            Marca = Marca & "<table id='table2' cellSpacing='0' cellPadding='0' width='100%' border='0'>"
            Marca = Marca & "<tr>"
            Marca = Marca & "<td width='15%'><font face='Verdana' color='#000080' size='2'><b><br>"
            Marca = Marca & "Revenda: </b></font></td>"
            Marca = Marca & "<td width='85%'><br>"
            Marca = Marca & "<b><font face='Verdana' color='#000080' size='2'>" & txtRevenda.Text & "</font></b></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "<tr>"
            Marca = Marca & "<td><font face='Verdana' color='#000080' size='2'><b>Cliente:</b></font></td>"
            Marca = Marca & "<td><font face='Verdana' color='#000080' size='2'></font><b><font face='Verdana' color='#000080' size='2'>" & txtCliente.Text & "</font></b></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "</table>"

            Marca = Marca & "<table id='table3' cellSpacing='0' cellPadding='0' width='100%' border='1'>"
            Marca = Marca & "<tr>"
            Marca = Marca & "<td borderColor='#000080' bgColor='#000080'>"
            Marca = Marca & "		<font face='Verdana' color='#ffffff' size='1'><b>Problema</b></font></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "<tr>"
            Marca = Marca & "<td borderColor='#000080'><font face='Verdana' color='#000080' size='1'>" & Replace(txtProblema.Text, vbLf, "<br>") & "</font></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "<tr>"
            Marca = Marca & "<td borderColor='#000080' bgColor='#000080'>"
            Marca = Marca & "<font face='Verdana' color='#ffffff' size='1'><b>Precisamos de mais informações</b></font></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "<tr>"
            ' Uses the same line-feed-to-<br> conversion as the problem text, so the extra
            ' information keeps its line breaks.
            Marca = Marca & "<td borderColor='#000080'><font face='Verdana' color='#000080' size='1'>" & Replace(rtcMaioresInformacoes.Text, vbLf, "<br>") & "</font></td>"
            Marca = Marca & "</tr>"
            Marca = Marca & "</table>"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Marca
    End Function

    ''' <summary>
    ''' Returns True only after it finds an email for the person selected in cbPessoaAtendida and
    ''' copies it into txtEmail. It returns False when the combo is hidden or empty, when the lookup
    ''' fails, or when an exception is caught.
    ''' </summary>
    Private Function EmailPessoaAtendida(ByVal Empresa As String) As Boolean
        EmailPessoaAtendida = False
        Try
            If cbPessoaAtendida.Visible = False Or cbPessoaAtendida.Text = "" Then
                EmailPessoaAtendida = False
            Else
                ' Val turns the selected value and the company argument into numbers before they
                ' are placed into the SQL text, so non-numeric input becomes 0. After a successful
                ' lookup, the found value is read from ComCLS.Retorno1.
                If ProcuraCampoBD2("email", "", Nothing, "SELECT email FROM Usuarios WHERE [Código Funcionário] = " & Val(cbPessoaAtendida.SelectedValue) & " AND Empresa = " & Val(Empresa), True) = True Then
                    txtEmail.Text = ComCLS.Retorno1
                Else
                    MontaMsgBoxLocal("Erro ao procurar email da pessoa atendida !", 2, "Master.net")
                    ' Leaves the function with its initial False result after the error message.
                    Exit Function
                End If
                EmailPessoaAtendida = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Pressing Space adds the current combo text to txtModeloECF. e.Handled stays False, so the
    ''' key is still passed on to the combo.
    ''' </summary>
    Private Sub cbModeloECF_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cbModeloECF.KeyDown
        Try
            If e.KeyCode = Keys.Space Then
                MontaTextoModeloECF()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps txtModeloECF as a "; "-separated list. For example, with "A; B" in the box, picking
    ''' "C" gives "A; B; C". "NENHUM" replaces the whole list, and any other pick replaces a list
    ''' that is empty or holds only "NENHUM".
    ''' </summary>
    Private Sub MontaTextoModeloECF()
        Try
            If cbModeloECF.Text <> "" Then
                ' InStr with CompareMethod.Text is a case-insensitive substring test, so nothing
                ' is appended when the pick already appears anywhere in the box, including inside
                ' a longer entry.
                If InStr(txtModeloECF.Text, cbModeloECF.Text, CompareMethod.Text) = 0 Then
                    If cbModeloECF.Text = "NENHUM" Then
                        txtModeloECF.Text = cbModeloECF.Text
                    Else
                        If txtModeloECF.Text = "" Or txtModeloECF.Text = "NENHUM" Then
                            txtModeloECF.Text = cbModeloECF.Text
                        Else
                            txtModeloECF.Text = txtModeloECF.Text & "; " & cbModeloECF.Text
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the ECF handler: Space adds the selected printer to txtImpressoraNaoFiscal, and
    ''' the key is not marked handled.
    ''' </summary>
    Private Sub cbImpressoraNaoFiscal_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cbImpressoraNaoFiscal.KeyDown
        Try
            If e.KeyCode = Keys.Space Then
                MontaTextoImpressora()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same list-building rules as MontaTextoModeloECF, but the exclusive value here is
    ''' "NENHUMA" (feminine form) rather than "NENHUM".
    ''' </summary>
    Private Sub MontaTextoImpressora()
        Try
            If cbImpressoraNaoFiscal.Text <> "" Then
                If InStr(txtImpressoraNaoFiscal.Text, cbImpressoraNaoFiscal.Text, CompareMethod.Text) = 0 Then
                    If cbImpressoraNaoFiscal.Text = "NENHUMA" Then
                        txtImpressoraNaoFiscal.Text = cbImpressoraNaoFiscal.Text
                    Else
                        If txtImpressoraNaoFiscal.Text = "" Or txtImpressoraNaoFiscal.Text = "NENHUMA" Then
                            txtImpressoraNaoFiscal.Text = cbImpressoraNaoFiscal.Text
                        Else
                            txtImpressoraNaoFiscal.Text = txtImpressoraNaoFiscal.Text & "; " & cbImpressoraNaoFiscal.Text
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Space adds the selected bank to txtBancosSolicitados through MontaTextoArquivo, and the key
    ''' is still passed on to the combo.
    ''' </summary>
    Private Sub cbBancosSolicitados_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cbBancosSolicitados.KeyDown
        Try
            If e.KeyCode = Keys.Space Then
                MontaTextoArquivo()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MontaTextoArquivo()
        Try
            If cbBancosSolicitados.Text <> "" Then
                If InStr(txtBancosSolicitados.Text, cbBancosSolicitados.Text, CompareMethod.Text) = 0 Then
                    If cbBancosSolicitados.Text = "TODOS" Or cbBancosSolicitados.Text = "NENHUM" Then
                        txtBancosSolicitados.Text = cbBancosSolicitados.Text
                    Else
                        If txtBancosSolicitados.Text = "" Or txtBancosSolicitados.Text = "NENHUM" Or txtBancosSolicitados.Text = "TODOS" Then
                            txtBancosSolicitados.Text = cbBancosSolicitados.Text
                        Else
                            txtBancosSolicitados.Text = txtBancosSolicitados.Text & "; " & cbBancosSolicitados.Text
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Backspace or Delete calls LimpaeFoco on the box, but only while it is editable. Read-only
    ''' boxes are left untouched.
    ''' </summary>
    Private Sub txtModeloECF_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtModeloECF.KeyDown
        Try
            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                If txtModeloECF.ReadOnly = False Then
                    LimpaeFoco(txtModeloECF, True)
                    e.Handled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Backspace or Delete calls LimpaeFoco on the box, and only while it is not ReadOnly.
    ''' </summary>
    Private Sub txtImpressoraNaoFiscal_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtImpressoraNaoFiscal.KeyDown
        Try
            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                If txtImpressoraNaoFiscal.ReadOnly = False Then
                    LimpaeFoco(txtImpressoraNaoFiscal, True)
                    e.Handled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Backspace or Delete calls LimpaeFoco on the box when it is editable, and the key is left
    ''' unhandled.
    ''' </summary>
    Private Sub txtBancosSolicitados_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtBancosSolicitados.KeyDown
        Try
            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                If txtBancosSolicitados.ReadOnly = False Then
                    LimpaeFoco(txtBancosSolicitados, True)
                    e.Handled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Finalizing from the menu runs EncerraAtendimento, and any exception is dropped silently.
    ''' </summary>
    Private Sub PbMenuFinalizaAtendimento_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            EncerraAtendimento()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saving from the menu takes the same path as finalizing. Which branch runs inside
    ''' EncerraAtendimento depends on ArmazenaBloqueado.
    ''' </summary>
    Private Sub PbMenuGravaAtendimento_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            EncerraAtendimento()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the flow reaches its end. Every early exit returns False: a failed
    ''' required-field check, the user answering No, a failed save, a failed reload, or a failed
    ''' solution screen. An exception shows its message and also leaves the result False.
    ''' </summary>
    Private Function EncerraAtendimento() As Boolean
        EncerraAtendimento = False
        Try
            If VerificaTxtObrigatorio() = False Then
                EncerraAtendimento = False
                Exit Function
            End If
            ' When ArmazenaBloqueado is True, the existing call is updated using both the external
            ' and internal codes. Otherwise a new call is inserted.
            If ArmazenaBloqueado = True Then
                Dim Msg As Double = MontaMsgBoxLocal("Gravar atendimento ?", 4, "Master.net")
                If Msg = vbNo Then
                    EncerraAtendimento = False
                    Exit Function
                Else
                    ' The attended person comes from the free-text box when it is visible, and
                    ' from the combo otherwise.
                    If txtPessoaAtendida.Visible = True Then
                        ArmazenaPessoaAtendida = txtPessoaAtendida.Text
                    Else
                        ArmazenaPessoaAtendida = cbPessoaAtendida.Text
                    End If
                    If AtendimentoDetalhadoUpdate(Nothing, txtCodigoAtendimento.Text, txtCodigoAtendimentoInterno.Text, ArmazenaCliente, txtProblema.Text, cbClassificacao.Text, cbPrioridade.Text, txtVersao.Text, txtRelease.Text, txtPrograma.Text, cbModuloPrograma.Text, txtModeloECF.Text, txtImpressoraNaoFiscal.Text, cbMultiSerial.Text, cbSistemaOperacional.Text, chkTestouUltimaVersao.Checked, chkRede.Checked, chkBandaLarga.Checked, cbAccessPoint.Text, cbMicroTerminal.Text, chkMultiLojas.Checked, chkEnviaCaixa.Checked, txtBancosSolicitados.Text, txtQuemAtendeu.Text, ArmazenaPessoaAtendida, txtEmail.Text, True, txtTipoContato.Text) = True Then
                        MontaMsgBoxLocal("Atendimento " & txtCodigoAtendimentoInterno.Text & " gravado com sucesso !", 1, "Master.net")
                    Else
                        EncerraAtendimento = False
                        Exit Function
                    End If
                    ' Notification mail is skipped when the logged company is 2101 or 7696.
                    If EmpresaLogadoTELSAREX <> 2101 And EmpresaLogadoTELSAREX <> 7696 Then
                        EnviaEmailSolucaoSuporte("Suporte SelleRio<suporte@empresa.example>", "Suporte SelleRio<suporte@empresa.example>", "Abertura de Suporte de Revenda via Master Nº " & txtCodigoAtendimento.Text, FormataEmailSuporteRevenda(), True)

                        ' The classification is upper-cased before the comparison, so any
                        ' capitalisation of "Solicitação de cliente" also sends a second copy to
                        ' the development address.
                        If UCase(cbClassificacao.Text) = "SOLICITAÇÃO DE CLIENTE" Then
                            EnviaEmailSolucaoSuporte("Suporte SelleRio<suporte@empresa.example>", "Desenvolvimento SelleRio<desenvolvimento@empresa.example>", "Abertura de Suporte de Revenda via Master Nº " & txtCodigoAtendimento.Text, FormataEmailSuporteRevenda(), True)
                        End If
                    End If
                End If
                ' The call is reloaded after the update. If the reload fails, the function returns
                ' False even though the record was already saved. Either way, the form stays open
                ' in this branch.
                Dim CarregaAtend As Boolean = CarregaAtendimentoTELSAREX(txtCodigoAtendimentoInterno.Text)
                If CarregaAtend = True Then
                    ArmazenaAtendimentoOK = True
                Else
                    EncerraAtendimento = False
                    Exit Function
                End If
            Else
                ' Style 36 is a Yes/No box with the question icon, so only vbNo cancels.
                Dim Msg As Integer = MsgBox("Finalizar atendimento ?", 36, "Master.net")
                If Msg = vbNo Then
                    EncerraAtendimento = False
                    Exit Function
                Else
                    If txtPessoaAtendida.Visible = True Then
                        ArmazenaPessoaAtendida = txtPessoaAtendida.Text
                    Else
                        ArmazenaPessoaAtendida = cbPessoaAtendida.Text
                    End If
                    ' The due date is midnight seven days from today, because DateValue(Now) drops
                    ' the time before the days are added. For example, 10:30 on the 3rd gives
                    ' 00:00 on the 10th. Each insert gets a new GUID and uses Now as its
                    ' timestamp.
                    If AtendimentoDetalhadoInsert(Nothing, txtCodigoAtendimento.Text, ArmazenaCliente, ArmazenaEmpresa, txtProblema.Text, cbClassificacao.Text, cbPrioridade.Text, txtVersao.Text, txtRelease.Text, txtPrograma.Text, cbModuloPrograma.Text, txtModeloECF.Text, txtImpressoraNaoFiscal.Text, cbMultiSerial.Text, cbSistemaOperacional.Text, chkTestouUltimaVersao.Checked, chkRede.Checked, chkBandaLarga.Checked, cbAccessPoint.Text, cbMicroTerminal.Text, chkMultiLojas.Checked, chkEnviaCaixa.Checked, txtBancosSolicitados.Text, OperadorLogadoTELSAREX, DateAdd(DateInterval.Day, 7, DateValue(Now)), Guid.NewGuid.ToString, ArmazenaPessoaAtendida, txtEmail.Text, Now, True, txtTipoContato.Text) = False Then
                        EncerraAtendimento = False
                        Exit Function
                    Else
                        ArmazenaAtendimentoOK = True
                        ' The new internal code is read from ComCLS.Retorno1 straight after the
                        ' insert. It has to be set before TelaSolucaoAtendimento, which receives
                        ' it.
                        txtCodigoAtendimentoInterno.Text = ComCLS.Retorno1
                        ' arzAtendimentoFuncao gets the internal code whether or not the solution
                        ' screen succeeds. When it fails, the mails are skipped and the form stays
                        ' open.
                        Dim SolucaoTela As Boolean = TelaSolucaoAtendimento(txtCodigoAtendimento.Text, txtCodigoAtendimentoInterno.Text, ArmazenaDiretoTELSAREX)
                        If SolucaoTela = True Then
                            arzAtendimentoFuncao = txtCodigoAtendimentoInterno.Text
                        Else
                            arzAtendimentoFuncao = txtCodigoAtendimentoInterno.Text
                            EncerraAtendimento = False
                            Exit Function
                        End If
                        If EmpresaLogadoTELSAREX <> 2101 And EmpresaLogadoTELSAREX <> 7696 Then
                            EnviaEmailSolucaoSuporte("Suporte SelleRio<suporte@empresa.example>", "Suporte SelleRio<suporte@empresa.example>", "Abertura de Suporte de Revenda via Master nº " & txtCodigoAtendimento.Text, FormataEmailSuporteRevenda(), True)

                            If UCase(cbClassificacao.Text) = "SOLICITAÇÃO DE CLIENTE" Then
                                EnviaEmailSolucaoSuporte("Suporte SelleRio<suporte@empresa.example>", "Desenvolvimento SelleRio<desenvolvimento@empresa.example>", "Abertura de Suporte de Revenda via Master nº " & txtCodigoAtendimento.Text, FormataEmailSuporteRevenda(), True)
                            End If
                        End If
                    End If
                End If
                ' The form closes only in the insert branch. An exception raised by Close is
                ' ignored, so the function can still return True.
                Try
                    Me.Close()
                Catch ex As Exception

                End Try

            End If
            EncerraAtendimento = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs SolucionaAtendimentoTELSAREX, and any exception is dropped silently.
    ''' </summary>
    Private Sub PbMenuSolucionaProblema_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            SolucionaAtendimentoTELSAREX()
        Catch ex As Exception

        End Try
    End Sub
End Class
