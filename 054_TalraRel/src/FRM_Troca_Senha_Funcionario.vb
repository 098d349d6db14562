' Lets an employee change their own password. The caller sets CodigoFuncionario, shows the form,
' and reads SenhaAlteradaOk after it closes. Pressing Enter in the current-password box only
' checks that password. Enter in the new-password box, or the OK button, runs the full flow:
' validate both boxes, check the current password against the database again, then hand the new
' password to a confirmation dialog. Escape or Cancel closes the form with SenhaAlteradaOk set to
' False, and only a confirmation that reports success sets it to True.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports Util.Conversoes.Converters
Imports Util.Formulario

Public Class FRM_Troca_Senha_Funcionario

    ''' <summary>
    ''' Employee code, which the caller must set before the form is shown. It is the first argument
    ''' of the Funcionarios_Verifica_Senha query and is also passed to the confirmation dialog.
    ''' </summary>
    Public CodigoFuncionario As String
    ''' <summary>
    ''' Result flag for the caller. Only PasswdUpdate sets it to True, after the confirmation dialog
    ''' succeeds, and BotaoCancelar resets it to False.
    ''' </summary>
    Public SenhaAlteradaOk As Boolean

    ''' <summary>
    ''' Any exception raised while clearing the boxes on load is discarded without a message.
    ''' </summary>
    Private Sub FRM_Troca_Senha_Funcionario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FrmClear()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Empties both password boxes and calls LimpaeFoco on the current-password box with False, the
    ''' same call the validations use when that box is blank.
    ''' </summary>
    Private Sub FrmClear()
        Try
            txtSenhaAtual.Text = ""
            txtNovaSenha.Text = ""

            LimpaeFoco(txtSenhaAtual, False)
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Setting e.Handled to False leaves the Enter key unhandled after the check, so other key
    ''' processing still sees it.
    ''' </summary>
    Private Sub txtSenhaAtual_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSenhaAtual.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                AtualConfirma()
                e.Handled = False : Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the typed current password matches the stored one. Each failed check
    ''' shows a message, calls LimpaeFoco on the box and returns False.
    ''' </summary>
    Private Function AtualConfirma() As Boolean

        AtualConfirma = False
        Try
            ''Verificando campos de Preenchimento obrigatório
            If Trim(txtSenhaAtual.Text) = "" Then
                MsgBox("Informe a senha atual !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtSenhaAtual, False)
                Exit Function
            End If
            ' The blank test trims the text, but this length test does not. For example, three
            ' spaces are rejected as blank, while "abcdefg " (8 characters) passes and must then
            ' match the stored password including the trailing space.
            If txtSenhaAtual.Text.Length > 8 Then
                MsgBox("A senha não pode conter mais do que 8 caracteres !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtSenhaAtual, True)
                Exit Function
            End If

            ''Verificando Senha Atual
            If Not ComCLS.CampoOptional(Config.ConexaoDados, "Execute Funcionarios_Verifica_Senha " & C_strCampo(Me.CodigoFuncionario, False, 1, False) & "," & C_numCampo(ConfigLoja, False), Config.TemWEB, True, _
                                        "Senha", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "") Then
                ' When CampoOptional returns False, the method returns False with no message of
                ' its own.
                AtualConfirma = False : Exit Function
            End If
            ' The value read from the "Senha" column (ComCLS.Retorno1) is trimmed and passed to
            ' CriptografaSelleRio with False. The result is compared case- and space-sensitively
            ' with the untrimmed text in the box.
            If ComSEG.CriptografaSelleRio(Trim(ComCLS.Retorno1), False) <> txtSenhaAtual.Text Then
                MsgBox("Senha incorreta !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtSenhaAtual, True)
                Exit Function
            End If

            AtualConfirma = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enter here runs the whole change flow, and the key is left unhandled afterwards, as in the
    ''' current-password box.
    ''' </summary>
    Private Sub txtNovaSenha_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNovaSenha.KeyDown
        If e.KeyCode = Keys.Enter Then
            PasswdUpdate()
            e.Handled = False : Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Exceptions are already caught and shown inside PasswdUpdate, so this outer handler only
    ''' covers anything that escapes it.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            PasswdUpdate()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the confirmation dialog reports success. Every earlier exit leaves
    ''' the form open so the user can correct the input.
    ''' </summary>
    Private Function PasswdUpdate() As Boolean

        PasswdUpdate = False
        Try
            ''Verificando campos de Preenchimento obrigatório
            If Trim(txtSenhaAtual.Text) = "" Then
                MsgBox("Senha atual em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtSenhaAtual, False)
                Exit Function
            End If
            If txtSenhaAtual.Text.Length > 8 Then
                MsgBox("A senha atual não pode conter mais do que 8 caracteres !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtSenhaAtual, True)
                Exit Function
            End If
            ' Both boxes must be non-blank after trimming and at most 8 characters long, current
            ' password first, so focus lands on the first box that fails.
            If Trim(txtNovaSenha.Text) = "" Then
                MsgBox("Nova senha em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNovaSenha, False)
                Exit Function
            End If
            If txtNovaSenha.Text.Length > 8 Then
                MsgBox("A nova senha não pode conter mais do que 8 caracteres !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNovaSenha, True)
                Exit Function
            End If
            ' With the virtual-keyboard option on, any new password whose length is not exactly 8
            ' triggers a Yes/No prompt. Lengths above 8 were already rejected, so the prompt
            ' appears for lengths 1 to 7. A 6-character password asks the user, while an
            ' 8-character one passes straight through. Answering No returns to the new-password
            ' box.
            If Config.Config_Controle_Senha_Teclado_Virtual = True Then
                If Not Len(txtNovaSenha.Text) = 8 Then
                    evento()
                    If MsgBox("A nova senha não possui 8 caracteres necessários para usar com o teclado virtual, continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                        LimpaeFoco(txtNovaSenha, True)
                        Exit Function
                    End If
                End If
            End If

            ''Verificando Senha Atual
            If Not ComCLS.CampoOptional(Config.ConexaoDados, "Execute Funcionarios_Verifica_Senha " & C_strCampo(Me.CodigoFuncionario, False, 1, False) & "," & C_numCampo(ConfigLoja, False), Config.TemWEB, True, _
                                        "Senha", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "", _
                                         "") Then
                PasswdUpdate = False : Exit Function
            End If
            ' The same decoded comparison as in AtualConfirma. A mismatch sends focus back to the
            ' current-password box, not the new one.
            If ComSEG.CriptografaSelleRio(Trim(ComCLS.Retorno1), False) <> txtSenhaAtual.Text Then
                MsgBox("Senha atual incorreta !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtSenhaAtual, True)
                Exit Function
            End If

            ''Pedindo confirmação da nova senha
            Using frm As New FRM_Troca_Senha_Funcionario_Confirmacao
                ' This form does not store the new password itself. It passes the employee code
                ' and the new password to the confirmation dialog and relies only on that dialog's
                ' SenhaAlteradaOK. The flag is reset to False first, so closing the dialog without
                ' confirming counts as failure.
                frm.CodigoFuncionario = Me.CodigoFuncionario
                frm.NovaSenha = txtNovaSenha.Text
                frm.SenhaAlteradaOK = False
                frm.ShowDialog()

                ' Returning inside the Using block still disposes the dialog, and this form stays
                ' open.
                If Not frm.SenhaAlteradaOK Then Exit Function
            End Using
            ' Close does not stop this method, so the flag on the next line is still set and is
            ' visible to the caller after the form closes.
            Me.Close()
            Me.SenhaAlteradaOk = True

            PasswdUpdate = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Exceptions from BotaoCancelar are already shown there, so this handler discards only
    ''' anything that escapes it.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Try
            BotaoCancelar()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape runs the same cancel path as the Cancel button. Exceptions raised here are discarded.
    ''' </summary>
    Private Sub FRM_Troca_Senha_Funcionario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                BotaoCancelar()
                e.Handled = False : Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SenhaAlteradaOk is reset to False before closing, so a caller that reads the flag after a
    ''' cancel sees False.
    ''' </summary>
    Private Sub BotaoCancelar()
        Try
            SenhaAlteradaOk = False
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtNovaSenha_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNovaSenha.TextChanged

    End Sub
End Class
