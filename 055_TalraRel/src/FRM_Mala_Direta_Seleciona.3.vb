' Builds a SQL filter for choosing mail-merge clients from the form's fields, reacts to grid and
' key events that pick rows, e-mails the checked rows and previews labels for them.
' PreparaComandoSQL reads every filter control and returns a WHERE-style condition string.
' EnviarEmails walks GridView2 twice, first counting the rows whose "Mala Direta" cell shows
' "Checked" and then sending a personalised HTML message to each checked row that has an e-mail.
' PbMenuEnviarEmail_Click must show FRM_Mala_Direta_Seleciona's e-mail dialog before sending, and
' sending is skipped when EmailAssunto is empty afterwards.
Partial Public Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Doubles each single quote so user text stays inside the quoted SQL literal, e.g. O'Hara
    ''' becomes O''Hara.
    ''' </summary>
    Private Function EscapaAspasSQL(ByVal valor As String) As String
        Return valor.Replace("'", "''")
    End Function

    Private Function PreparaComandoSQL() As String
        ' The return variable doubles as the accumulator; if a step throws, the Catch leaves it as
        ' is, so the caller receives only the conditions built before the failure.
        PreparaComandoSQL = ""
        UsarCLS.RotinaErro = "PreparaComandoSQL"
        Try
            Dim strCampo As String

            ' Both codes give an inclusive range, and a single code gives an equality test. Both
            ' texts go through Formata_Numerico_Dados without quoting, so the SQL holds them as
            ' numbers.
            If txtCodigoClienteInicial.Text <> "" And txtCodigoClienteFinal.Text <> "" Then
                PreparaComandoSQL = "([Código Cliente]>=" & Formata_Numerico_Dados(txtCodigoClienteInicial.Text) & " and [Código Cliente]<=" & Formata_Numerico_Dados(txtCodigoClienteFinal.Text) & ")"
            ElseIf txtCodigoClienteInicial.Text <> "" Then
                PreparaComandoSQL = "([Código Cliente]=" & Formata_Numerico_Dados(txtCodigoClienteInicial.Text) & ")"
            ElseIf txtCodigoClienteFinal.Text <> "" Then
                PreparaComandoSQL = "([Código Cliente]=" & Formata_Numerico_Dados(txtCodigoClienteFinal.Text) & ")"
            End If

            If txtNomeCliente.Text <> "" Then
                ' Every block prepends " AND " only when something is already present, so the
                ' result never starts with a connector and is empty when no filter is set.
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "([Nome Cliente] like '%" & EscapaAspasSQL(txtNomeCliente.Text) & "%')"
            End If

            If txtEndereco.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "([Endereço] like '%" & EscapaAspasSQL(txtEndereco.Text) & "%')"
            End If

            If txtBairro.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "([Bairro] like '%" & EscapaAspasSQL(txtBairro.Text) & "%')"
            End If

            If txtCidade.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "([Cidade] like '%" & EscapaAspasSQL(txtCidade.Text) & "%')"
            End If

            ' The state uses LIKE with wildcards on both sides, so it is a substring match rather
            ' than an exact one.
            If cbEstado.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "([Estado] like '%" & EscapaAspasSQL(cbEstado.Text) & "%')"
            End If

            If txtCEP.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "([CEP] like '%" & EscapaAspasSQL(txtCEP.Text) & "%')"
            End If

            If txtDDD.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "([DDD] like '%" & EscapaAspasSQL(txtDDD.Text) & "%')"
            End If

            If txtTelefone.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "([Telefone] like '%" & EscapaAspasSQL(txtTelefone.Text) & "%')"
            End If

            If txtCidade.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "([Cidade] like '%" & EscapaAspasSQL(txtCidade.Text) & "%')"
            End If

            ' Tipo is compared for exact equality, unlike the text fields above it, which match
            ' substrings.
            If txtTipoCliente.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "([Tipo] = '" & EscapaAspasSQL(txtTipoCliente.Text) & "')"
            End If

            If txtObservacao.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "([Observação] like '%" & EscapaAspasSQL(txtObservacao.Text) & "%')"
            End If

            If txtLojaOrigem.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                ' Val reads only the leading numeric part, so "12abc" filters on 12 and a
                ' non-numeric text filters on 0.
                PreparaComandoSQL = PreparaComandoSQL & "([Loja] = " & Val(txtLojaOrigem.Text) & " )"
            End If

            If chkFidelidade.Checked Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "([Fidelidade] = 1)"
            End If

            If txtMesAniversario.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                ' Month is compared to the entered number, which gives every client born in that
                ' month of any year.
                PreparaComandoSQL = PreparaComandoSQL & "(Month([Data Nascimento]) = " & Formata_Numerico_Dados(txtMesAniversario.Text) & ")"
            End If

            If txtDiaAniversario.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "(Day([Data Nascimento]) = " & Formata_Numerico_Dados(txtDiaAniversario.Text) & ")"
            End If

            ' DATEDIFF with Year counts calendar-year boundaries crossed, not completed birthdays,
            ' so someone born on a year's last day counts as 1 on the following day.
            strCampo = "DATEDIFF(Year,[Data Nascimento],GetDate())"

            ' Both ages give an inclusive range. Only a start age gives an exact match, while only
            ' an end age gives an upper bound.
            If txtIdadeInicio.Text <> "" And txtIdadeFim.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "(" & strCampo & ">=" & Formata_Numerico_Dados(txtIdadeInicio.Text) & " and " & strCampo & "<=" & Formata_Numerico_Dados(txtIdadeFim.Text) & ")"
            ElseIf txtIdadeInicio.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "(" & strCampo & "=" & Formata_Numerico_Dados(txtIdadeInicio.Text) & ")"
            ElseIf txtIdadeFim.Text <> "" Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                PreparaComandoSQL = PreparaComandoSQL & "(" & strCampo & "<=" & Formata_Numerico_Dados(txtIdadeFim.Text) & ")"
            End If

            ' With "both" unchecked, any state other than RdHomem checked produces [Homem]=0.
            If Not RdAmbos.Checked Then
                If RdHomem.Checked Then
                    If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                    PreparaComandoSQL = PreparaComandoSQL & "([Homem] =1)"
                Else
                    If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                    PreparaComandoSQL = PreparaComandoSQL & "([Homem] =0)"
                End If
            End If

            If chkSemAtividade.Checked Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                ' CDate parses the text using the current culture and throws on an invalid date,
                ' ending the build through the Catch. The literal is assembled as year-month-day
                ' without zero padding, so month 3 day 5 gives "-3-5".
                PreparaComandoSQL = PreparaComandoSQL & "([Última Visita] <'" & CDate(txtDataAtividade.Text).Year & "-" & CDate(txtDataAtividade.Text).Month & "-" & CDate(txtDataAtividade.Text).Day & " 00:00:00' )"
            End If

            If chkComAtividade.Checked Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                ' Uses the same date as the inactivity filter with >=, so it keeps clients whose
                ' last visit is on or after that day.
                PreparaComandoSQL = PreparaComandoSQL & "([Última Visita] >='" & CDate(txtDataAtividade.Text).Year & "-" & CDate(txtDataAtividade.Text).Month & "-" & CDate(txtDataAtividade.Text).Day & " 00:00:00' )"
            End If

            If chkDataCadastro.Checked Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                ' The start is taken at 00:00:00 and the end at 23:59:59, so both whole days are
                ' included in the range.
                PreparaComandoSQL = PreparaComandoSQL & "([Data Atualização] >='" & CDate(txtDataCadastroInicio.Text).Year & "-" & CDate(txtDataCadastroInicio.Text).Month & "-" & CDate(txtDataCadastroInicio.Text).Day & " 00:00:00' and [Data Atualização] <='" & CDate(txtDataCadastroFim.Text).Year & "-" & CDate(txtDataCadastroFim.Text).Month & "-" & CDate(txtDataCadastroFim.Text).Day & " 23:59:59') "
            End If

            If chkEspecial.Checked Then
                If PreparaComandoSQL <> "" Then PreparaComandoSQL = PreparaComandoSQL & " AND "
                ' This is the only condition added without parentheses. It is still joined with
                ' AND like the others.
                PreparaComandoSQL = PreparaComandoSQL & "[Cliente Especial]=1"
            End If
        Catch ex As Exception
            ' The error is shown to the user and also recorded. The RotinaErro set above names
            ' this routine in that record.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            ' Expands every group as soon as grouping finishes, so grouped rows stay visible
            ' instead of collapsed.
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub PbMenuMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuMarcarTodos.Click
        Try
            MarcaDesmarca(True)
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub PbMenuDesmarcatodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuDesmarcatodos.Click
        Try
            MarcaDesmarca(False)
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            ' Runs on key release, so SelecionaLinhaGrid sees the row that the navigation key
            ' moved to.
            If e.KeyCode = Keys.Enter Then
                SelecionaLinhaGrid()
                ' Handled stays False, so the key still reaches the grid's own handling.
                e.Handled = False
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                SelecionaLinhaGrid()
                e.Handled = False
            Else
            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            SelecionaLinhaGrid()
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            SelecionaLinhaGrid()
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub RdHomem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdHomem.KeyDown, RdAmbos.KeyDown, RdMulher.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter on any of the three sex options moves focus to the next control as Tab
                ' would.
                SendKeys.Send("{Tab}")
                e.Handled = False
            Else
            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub txtMesAniversario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMesAniversario.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter in the birthday-month field applies the filter at once with
                ' FiltraGrade(False).
                FiltraGrade(False)
                e.Handled = False
            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub PbMenuEnviarEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuEnviarEmail.Click
        Try
            Dim Obj_Gera As New FRM_Mala_Direta_Email
            ' The dialog is modal, so the code below runs only after the user closes it.
            Obj_Gera.ShowDialog()
            Obj_Gera.Dispose()
            Try
                ' The form is disabled while mails go out so the grid cannot change mid-loop.
                ' Finally re-enables it even on the early Exit Sub.
                Me.Enabled = False
                txtCodigoClienteInicial.Focus()
                ' An empty subject after the dialog means nothing is sent.
                If EmailAssunto = "" Then Exit Sub
                EnviarEmails()
            Catch ex As Exception
            Finally
                Me.Enabled = True
            End Try
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Function EnviarEmails() As Boolean
        EnviarEmails = False
        UsarCLS.RotinaErro = "EnviarEmails"
        Try
            Dim Texto As String
            Dim i, j, x As Integer
            x = 0
            ' Counts checked rows through the cell's display text, which the grid shows as
            ' "Checked" for a ticked box.
            For j = 0 To GridView2.DataRowCount - 1
                If GridView2.GetRowCellDisplayText(j, "Mala Direta") = "Checked" Then
                    x += 1
                End If
            Next
            If x = 0 Then
                ' With no row checked, the user is warned and no progress bar or sending starts.
                MontaMsgBox("Marque algum cliente para envio de e-mail!", 2, UsarCLS.paf_nome)
                GridControl1.Focus()
                Exit Function
            End If
            BarraPrograssao.Visible = True
            BarraPrograssao.Position = 0
            ' Lets the form repaint so the progress bar appears before the first send blocks the
            ' UI thread.
            Application.DoEvents()
            For j = 0 To GridView2.DataRowCount - 1
                ' Rows that are checked but have an empty e-mail are skipped for sending.
                If GridView2.GetRowCellDisplayText(j, "Mala Direta") = "Checked" And GridView2.GetRowCellDisplayText(j, "e-mail") <> "" Then
                    Texto = EmailTexto
                    If EmailNomeCompleto Then
                        Texto = Replace(Texto, "[Nome Cliente]", GridView2.GetRowCellDisplayText(j, "Nome Cliente"))
                    Else
                        ' When only the first name is wanted, the text before the first space is
                        ' used. "Ana Maria" gives InStr 4 and Mid(…,1,3) "Ana", and a name without
                        ' spaces is used whole.
                        i = InStr(GridView2.GetRowCellDisplayText(j, "Nome Cliente"), " ")
                        If i > 0 Then
                            Texto = Replace(Texto, "[Nome Cliente]", Mid(GridView2.GetRowCellDisplayText(j, "Nome Cliente"), 1, i - 1))
                        Else
                            Texto = Replace(Texto, "[Nome Cliente]", GridView2.GetRowCellDisplayText(j, "Nome Cliente"))
                        End If
                    End If
                    ' The INI switch, default "0", decides whether each carriage return becomes a
                    ' rule plus break or just a break. Line feeds are left as they are.
                    If CBool2(UsarCLS.CampoRetornoINI("Mala Direta", "Linha no E-Mail", "0", UsarCLS.arqConfig)) Then
                        Texto = Replace(Texto, Chr(13), "<hr><br>")
                    Else
                        Texto = Replace(Texto, Chr(13), "<br>")
                    End If
                    Texto = "<html><body>" & Texto & "</body></html>"
                    ' The sender is written as "Name <address>" from the purchasing configuration,
                    ' and the same subject and attachment go to every row.
                    EnviarEmail(GridView2.GetRowCellDisplayText(j, "e-mail"), UsarCLS.Config_Compras_Nome_Email & " <" & UsarCLS.Config_Compras_Email & ">", UsarCLS.Config_Compras_Servidor_SMTP, EmailAssunto, EmailAnexo, Texto)
                    Try
                        ' Progress is the row index over the last index, so with 5 rows row 2
                        ' shows 2/4*100 = 50. With a single row the division is 0/0, CInt throws,
                        ' and the inner Catch ignores it.
                        BarraPrograssao.Position = CInt((j / (GridView2.DataRowCount - 1)) * 100)
                        Application.DoEvents()
                    Catch ex As Exception
                    End Try
                End If
                ' Every row is unchecked after the pass, including rows that were skipped for
                ' lacking an e-mail.
                GridView2.SetRowCellValue(j, "Mala Direta", False)
            Next
            BarraPrograssao.Visible = False

            ' The success message appears once the loop ends. EnviarEmails then returns True, and
            ' it returns False on any earlier exit.
            MontaMsgBox("E-mails enviados com sucesso!", 1, UsarCLS.paf_nome)
            EnviarEmails = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuImprimirEtiquetas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimirEtiquetas.Click
        Try
            ' PrintLabels prepares the labels from GridView2, and the settings below adjust the
            ' preview of that result.
            PrintLabels(GridView2)
            PS.PreviewForm.PrintControl.IsMetric = True

            PS.PageSettings.LeftMargin = 90
            PS.PageSettings.TopMargin = 60

            PS.PageSettings.RightMargin = 0
            PS.PageSettings.BottomMargin = 0
            ' Owning the preview ties it to this form. Show opens it without blocking this form.
            PS.PreviewForm.Owner = Me
            PS.PreviewForm.Show()
        Catch ex As Exception
        Finally
        End Try
    End Sub

End Class
