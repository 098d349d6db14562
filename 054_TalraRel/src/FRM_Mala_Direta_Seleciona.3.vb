' Builds a SQL filter condition from the customer-selection form's fields, handles grid and
' keyboard events, and sends HTML e-mails to the customers marked in the grid. PreparaComandoSQL
' adds one condition per filled field and joins them with AND, so an empty result means no filter
' at all. Clicks and navigation keys on the second grid call SelecionaLinhaGrid, and Enter in the
' birthday-month box reruns the filter through FiltraGrade(False). EnviarEmails reads the "Mala
' Direta" check column of GridView2 and fills the message template for each marked row. It sends
' the message through SMTP settings taken from Config and an INI file, clears every row's mark,
' and reports the addresses that failed. Exceptions in the filter and mail routines are passed to
' MontaMsgErro and MontaInsertErro.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every block uses the same pattern: if the text already holds a condition, append " AND "
    ''' first, then append the new condition. Because the result starts as "", the first filled
    ''' field gets no leading AND. For example, name D'Ávila plus a checked fidelity box gives
    ''' "([Nome Cliente] like '%D''Ávila%') AND ([Fidelidade] = 1)". If an exception occurs, the
    ''' part built so far is returned after the error is reported.
    ''' </summary>
    Private Function PreparaComandoSQL() As String
        PreparaComandoSQL = ""
        Try

            ' When both code bounds are filled, the result is an inclusive range. When only one is
            ' filled, the customer code must equal that value.
            If txtCodigoClienteInicial.Text <> "" And txtCodigoClienteFinal.Text <> "" Then
                PreparaComandoSQL = "([Código Cliente]>=" & FuncoesDados.Formata_Numerico_Dados(txtCodigoClienteInicial.Text) & " and [Código Cliente]<=" & FuncoesDados.Formata_Numerico_Dados(txtCodigoClienteFinal.Text) & ")"
            Else
                If txtCodigoClienteInicial.Text <> "" Then
                    PreparaComandoSQL = "([Código Cliente]=" & FuncoesDados.Formata_Numerico_Dados(txtCodigoClienteInicial.Text) & ")"
                End If
                ' Only one of the two boxes can be filled in this branch, so at most one of these
                ' two assignments runs.
                If txtCodigoClienteFinal.Text <> "" Then
                    PreparaComandoSQL = "([Código Cliente]=" & FuncoesDados.Formata_Numerico_Dados(txtCodigoClienteFinal.Text) & ")"
                End If
            End If

            If txtNomeCliente.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                ' Single quotes are doubled so the typed text stays inside the SQL literal. The %
                ' on both sides makes the match succeed when the text appears anywhere in the
                ' column.
                PreparaComandoSQL = PreparaComandoSQL + "([Nome Cliente] like '%" & Replace(txtNomeCliente.Text, "'", "''") & "%')"

            End If

            If txtEndereco.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL + "([Endereço] like '%" & Replace(txtEndereco.Text, "'", "''") & "%')"

            End If

            If txtBairro.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL + "([Bairro] like '%" & Replace(txtBairro.Text, "'", "''") & "%')"

            End If

            If txtCidade.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL + "([Cidade] like '%" & Replace(txtCidade.Text, "'", "''") & "%')"

            End If

            If cbEstado.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL + "([Estado] like '%" & Replace(cbEstado.Text, "'", "''") & "%')"

            End If

            If txtCEP.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL + "([CEP] like '%" & Replace(txtCEP.Text, "'", "''") & "%')"

            End If

            If txtDDD.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL + "([DDD] like '%" & Replace(txtDDD.Text, "'", "''") & "%')"

            End If
            If txtTelefone.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL + "([Telefone] like '%" & Replace(txtTelefone.Text, "'", "''") & "%')"

            End If
            If txtCidade.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL + "([Cidade] like '%" & Replace(txtCidade.Text, "'", "''") & "%')"

            End If

            If txtTipoCliente.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                ' Customer type is compared with equality, not by containment like the text fields
                ' above.
                PreparaComandoSQL = PreparaComandoSQL + "([Tipo] = '" & Replace(txtTipoCliente.Text, "'", "''") & "')"

            End If

            If txtObservacao.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL + "([Observação] like '%" & Replace(txtObservacao.Text, "'", "''") & "%')"

            End If

            If txtLojaOrigem.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                ' Val reads leading digits, so "12abc" becomes 12 and non-numeric text becomes 0.
                PreparaComandoSQL = PreparaComandoSQL + "([Loja] = " & Val(txtLojaOrigem.Text) & " )"

            End If


            ' An unchecked box adds no restriction; it does not select customers without fidelity.
            If chkFidelidade.Checked Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL + "([Fidelidade] = 1)"

            End If

            If txtMesAniversario.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If

                ' Month and day are filtered on their own, so month 3 alone matches every birthday
                ' in March of any year.
                PreparaComandoSQL = PreparaComandoSQL + "(Month([Data Nascimento]) = " & FuncoesDados.Formata_Numerico_Dados(txtMesAniversario.Text) & ")"

            End If

            If txtDiaAniversario.Text <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If

                PreparaComandoSQL = PreparaComandoSQL + "(Day([Data Nascimento]) = " & FuncoesDados.Formata_Numerico_Dados(txtDiaAniversario.Text) & ")"

            End If

            ' Age is the number of calendar-year boundaries between the birth date and the
            ' server's current date, as DATEDIFF with Year counts them. It ignores whether the
            ' birthday has passed this year.
            Dim sCampoIdadev As String = "DATEDIFF(Year,[Data Nascimento],GetDate())"
            ' The AND is added once here because none of the age branches below add it.
            If (txtIdadeInicio.Text <> "" Or txtIdadeFim.Text <> "") And PreparaComandoSQL <> "" Then
                PreparaComandoSQL = PreparaComandoSQL + " AND "
            End If
            ' Start 30 with end 40 keeps ages 30 through 40 inclusive. Start alone requires that
            ' exact age, and end alone sets only an upper bound.
            If txtIdadeInicio.Text <> "" And txtIdadeFim.Text <> "" Then
                PreparaComandoSQL = PreparaComandoSQL & "(" & sCampoIdadev & ">=" & FuncoesDados.Formata_Numerico_Dados(txtIdadeInicio.Text) & " and " & sCampoIdadev & "<=" & FuncoesDados.Formata_Numerico_Dados(txtIdadeFim.Text) & ")"
            Else
                If txtIdadeInicio.Text <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL & "(" & sCampoIdadev & "=" & FuncoesDados.Formata_Numerico_Dados(txtIdadeInicio.Text) & ")"
                End If
                If txtIdadeFim.Text <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL & "(" & sCampoIdadev & "<=" & FuncoesDados.Formata_Numerico_Dados(txtIdadeFim.Text) & ")"
                End If
            End If

            ' The gender filter applies only when "Ambos" is not selected. Then Homem selected
            ' gives 1, and any other state gives 0.
            If RdAmbos.Checked = False Then
                If RdHomem.Checked = True Then
                    If PreparaComandoSQL <> "" Then
                        PreparaComandoSQL = PreparaComandoSQL + " AND "
                    End If
                    PreparaComandoSQL = PreparaComandoSQL + "([Homem] =1)"
                Else
                    If PreparaComandoSQL <> "" Then
                        PreparaComandoSQL = PreparaComandoSQL + " AND "
                    End If
                    PreparaComandoSQL = PreparaComandoSQL + "([Homem] =0)"
                End If
            End If

            ' The date box is rebuilt as year-month-day text with no zero padding, at midnight.
            ' CDate throws on an empty or unparsable box, and the outer Catch reports it. "Sem
            ' atividade" keeps last visits before that date; "Com atividade" keeps visits on or
            ' after it.
            If chkSemAtividade.Checked = True Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL + "([Última Visita] <'" & CDate(txtDataAtividade.Text).Year & "-" & CDate(txtDataAtividade.Text).Month & "-" & CDate(txtDataAtividade.Text).Day & " 00:00:00' )"
            End If

            If chkComAtividade.Checked = True Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL + "([Última Visita] >='" & CDate(txtDataAtividade.Text).Year & "-" & CDate(txtDataAtividade.Text).Month & "-" & CDate(txtDataAtividade.Text).Day & " 00:00:00' )"
            End If

            If chkDataCadastro.Checked = True Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                ' The end date gets 23:59:59, so updates made during the whole final day are
                ' included.
                PreparaComandoSQL = PreparaComandoSQL + "([Data Atualização] >='" & CDate(txtDataCadastroInicio.Text).Year & "-" & CDate(txtDataCadastroInicio.Text).Month & "-" & CDate(txtDataCadastroInicio.Text).Day & " 00:00:00' and [Data Atualização] <='" & CDate(txtDataCadastroFim.Text).Year & "-" & CDate(txtDataCadastroFim.Text).Month & "-" & CDate(txtDataCadastroFim.Text).Day & " 23:59:59') "
            End If

            If chkEspecial.Checked = True Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL + " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL + "[Cliente Especial]=1"
            End If

            ' The text is trimmed only for this test, so a name made only of spaces adds no
            ' condition.
            If txtNomeTimeFutebol.Text.Trim <> "" Then
                If PreparaComandoSQL <> "" Then
                    PreparaComandoSQL = PreparaComandoSQL & " AND "
                End If
                PreparaComandoSQL = PreparaComandoSQL & "[NomeTimeFutebol]= " & Util.Texto.banco(txtNomeTimeFutebol.Text, 3, False)
            End If

        Catch er As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(er.Message, True)

            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(er.Message)

        End Try
    End Function

    ''' <summary>
    ''' After the user changes the grouping, every group is expanded again so the rows stay visible.
    ''' Errors here are ignored.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch er As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handling KeyUp instead of KeyDown means the grid has already processed the key when
    ''' SelecionaLinhaGrid runs.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                SelecionaLinhaGrid()
                e.Handled = False
                Exit Sub
            End If
            ' The selection follows keyboard navigation.
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                SelecionaLinhaGrid()
                e.Handled = False
                Exit Sub
            End If
        Catch er As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clicks on the view and on the grid control both call SelecionaLinhaGrid.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            SelecionaLinhaGrid()
        Catch er As Exception

        End Try
    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            SelecionaLinhaGrid()
        Catch er As Exception

        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all three gender options. Enter sends a Tab keystroke, which moves focus
    ''' to the next control.
    ''' </summary>
    Private Sub RdHomem_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdHomem.KeyDown, RdAmbos.KeyDown, RdMulher.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False
                Exit Sub
            End If
        Catch er As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Enter in the birthday-month box runs the filter at once, without waiting for a separate
    ''' search action.
    ''' </summary>
    Private Sub txtMesAniversario_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMesAniversario.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade(False)
                e.Handled = False
                Exit Sub
            End If
        Catch er As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works in two passes. The first counts the marked rows and stops early if there are none; the
    ''' second sends the mail. The function returns True only when the sending loop finishes, and
    ''' False when nothing is marked or an exception occurs.
    ''' </summary>
    Private Function EnviarEmails() As Boolean
        EnviarEmails = False
        Try
            Dim Contador As Integer = 0
            For LINHA As Integer = 0 To GridView2.DataRowCount - 1
                ' A row counts as marked when its check cell's display text reads "Checked".
                If GridView2.GetRowCellDisplayText(LINHA, "Mala Direta") = "Checked" Then
                    Contador = Contador + 1
                End If
            Next
            If Contador = 0 Then
                FuncoesDados.MontaMsgBox("Marque algum cliente para envio de e-mail!", 2, Config.paf_nome)
                GridControl1.Focus()
                Exit Function
            End If
            BarraPrograssao.Visible = True
            BarraPrograssao.Position = 0
            ' DoEvents lets the form repaint the progress bar before the long sending loop blocks
            ' the UI thread.
            System.Windows.Forms.Application.DoEvents()
            Dim bEmailEnviado As Boolean = False
            Dim Email_NaoEnviados As New System.Text.StringBuilder
            For LINHA As Integer = 0 To GridView2.DataRowCount - 1
                ' Rows that are marked but have an empty e-mail are skipped. They are not listed
                ' as failures.
                If GridView2.GetRowCellDisplayText(LINHA, "Mala Direta") = "Checked" And GridView2.GetRowCellDisplayText(LINHA, "e-mail") <> "" Then
                    'CONVERTE O TEXTO PARA ENVIO DO EMAIL
                    Dim sEmailTexto As String = FuncoesDados.EmailTexto
                    ' Every "[Nome Cliente]" placeholder (Replace from position 1, count -1,
                    ' case-sensitive) is replaced with the full name or with the part before the
                    ' first space. For example, "Maria Silva" becomes "Maria", and a one-word name
                    ' is used whole.
                    If FuncoesDados.EmailNomeCompleto = True Then
                        sEmailTexto = Replace(sEmailTexto, "[Nome Cliente]", GridView2.GetRowCellDisplayText(LINHA, "Nome Cliente"), 1, -1, CompareMethod.Binary)
                    Else
                        Dim aspa As Integer = InStr(GridView2.GetRowCellDisplayText(LINHA, "Nome Cliente"), " ", CompareMethod.Binary)
                        If aspa > 0 Then
                            sEmailTexto = Replace(sEmailTexto, "[Nome Cliente]", Mid(GridView2.GetRowCellDisplayText(LINHA, "Nome Cliente"), 1, aspa - 1), 1, -1, CompareMethod.Binary)
                        Else
                            sEmailTexto = Replace(sEmailTexto, "[Nome Cliente]", GridView2.GetRowCellDisplayText(LINHA, "Nome Cliente"), 1, -1, CompareMethod.Binary)
                        End If
                    End If

                    ' An INI setting decides whether each carriage return becomes a rule plus a
                    ' line break or just a line break. Only Chr(13) is replaced; a following line
                    ' feed stays in the HTML as whitespace.
                    If FuncoesDados.CBool2(FuncoesDados.ComCLS.CampoRetornoINI("Mala Direta", "Linha no E-Mail", "0", "C:\ms\dravedex\dravedex.ini")) = True Then
                        sEmailTexto = Replace(sEmailTexto, Chr(13), "<hr><br>")
                    Else
                        sEmailTexto = Replace(sEmailTexto, Chr(13), "<br>")
                    End If

                    sEmailTexto = "<html><body>" & sEmailTexto & "</body></html>"
                    Dim sMTPServer As String = Config.Config_Compras_Servidor_SMTP
                    Dim EmailDireto As String = Config.Config_Compras_Email
                    Dim smtpUsername As String = Config.Config_Compras_Usuario_SMTP
                    Dim smtpPassword As String = Config.Config_Compras_Senha_SMTP
                    ' The port and SSL flag come from the INI file with the defaults "25" and "0",
                    ' and are converted implicitly to Integer and Boolean. A non-numeric value
                    ' throws, and the outer Catch then stops the rest of the sending. These
                    ' settings are read again for every row.
                    Dim smtpPort As Integer = FuncoesDados.ComCLS.CampoRetornoINI("Email", "ServerPort", "25", "C:\ms\dravedex\dravedex.ini")  ' "25"
                    Dim smtpUseSSL As Boolean = FuncoesDados.ComCLS.CampoRetornoINI("Email", "SMTPUseSSL", "0", "C:\ms\dravedex\dravedex.ini")
                    Dim bEnvEmail As New ClassesDraveDex.ClassesInternet
                    Dim emaildestino As String = GridView2.GetRowCellDisplayText(LINHA, "e-mail").ToString
                    bEmailEnviado = bEnvEmail.EnviarEmail(emaildestino, EmailDireto, sMTPServer, FuncoesDados.EmailAssunto, FuncoesDados.EmailAnexo, sEmailTexto, smtpUsername, smtpPassword, smtpPort, smtpUseSSL, True, "", False)
                    ' Failed addresses are collected one per line for the final message, and the
                    ' loop moves on to the next row.
                    If bEmailEnviado = False Then Email_NaoEnviados.AppendLine(emaildestino)
                    bEnvEmail = Nothing
                    Try
                        ' Progress is based on the row index over all rows, not only the marked
                        ' ones. With LINHA 4 of 10 rows, the bar shows 50. The inner Try keeps a
                        ' progress error from ending the sending loop.
                        BarraPrograssao.Position = CInt((((LINHA + 1) / GridView2.DataRowCount) * 100))
                        System.Windows.Forms.Application.DoEvents()
                    Catch ey As Exception
                    End Try

                End If
                ' Every row's mark is cleared, whether it was sent, failed, skipped or never
                ' marked. If an exception stops the loop, the rows already processed stay cleared.
                GridView2.SetRowCellValue(LINHA, "Mala Direta", False)
            Next
            BarraPrograssao.Visible = False
            ' The message shows success only when no address failed; otherwise it lists every
            ' failed address.
            If Email_NaoEnviados.Length = 0 Then
                FuncoesDados.MontaMsgBox("E-mails enviados com sucesso!", 1, Config.paf_nome)
            Else
                FuncoesDados.MontaMsgBox("Os seguintes E-mails não foram enviados:" & vbCrLf & Email_NaoEnviados.ToString, 1, Config.paf_nome)
            End If
            EnviarEmails = True
        Catch er As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(er.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(er.Message)
        End Try
    End Function

End Class
