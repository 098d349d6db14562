' Checks an employee's current password against the stored value fetched for CodigoFuncionario and
' UsarCLS.ConfigLoja, then passes the new password to FRM_Troca_Senha_Funcionario_Confirmacao. The
' caller sets CodigoFuncionario before showing the form and reads SenhaAlteradaOk after it closes.
' Enter in the current-password box runs AtualConfirma as an early check. Enter in the
' new-password box or the OK button runs PasswdUpdate, which repeats that check before going on.
' Escape and Cancel both go through BotaoCancelar.
Imports ClassesSelleRioNet.SegurancaSelleRio

Public Class FRM_Troca_Senha_Funcionario
    ''' <summary>
    ''' Employee code placed into both password lookups through UsarCLS.C_strCampo, so it must be
    ''' set before any check runs.
    ''' </summary>
    Public CodigoFuncionario As String
    ''' <summary>
    ''' Set to True only after the confirmation form reports success, and to False on cancel.
    ''' </summary>
    Public SenhaAlteradaOk As Boolean

    Private Sub FRM_Troca_Senha_Funcionario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FrmClear()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmClear()
        Try
            txtSenhaAtual.Text = ""
            txtNovaSenha.Text = ""

            LimpaeFoco(txtSenhaAtual, False)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtSenhaAtual_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSenhaAtual.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                AtualConfirma()

                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validates the current password and returns True on a match, but saves nothing. Exceptions
    ''' are shown in a message box and leave the result False.
    ''' </summary>
    Private Function AtualConfirma() As Boolean
        AtualConfirma = False
        Try
            If Trim(txtSenhaAtual.Text) = "" Then
                MsgBox("Informe a senha atual !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                LimpaeFoco(txtSenhaAtual, False)

                Exit Function
            End If

            ' The length limit counts untrimmed text, while the blank test trims. For example, "
            ' " counts as blank, and a nine-character entry is rejected.
            If txtSenhaAtual.Text.Length > 8 Then
                MsgBox("A senha não pode conter mais do que 8 caracteres !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                LimpaeFoco(txtSenhaAtual, True)

                Exit Function
            End If

            ' A False return from the lookup ends the check with no message from this method. The
            ' comparison below reads UsarCLS.Retorno1 after this call.
            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Funcionarios_Verifica_Senha " & UsarCLS.C_strCampo(Me.CodigoFuncionario, False, 1, False) & "," & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB, True, "Senha", _
                    "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                Exit Function
            End If

            ' The trimmed stored value, passed through ComSEG.CriptografaSelleRio with False, must
            ' equal the typed text exactly, so case and spaces count.
            If ComSEG.CriptografaSelleRio(Trim(UsarCLS.Retorno1), False) = txtSenhaAtual.Text Then
                AtualConfirma = True
            Else
                MsgBox("Senha incorreta !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                LimpaeFoco(txtSenhaAtual, True)
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub txtNovaSenha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNovaSenha.KeyDown
        If e.KeyCode = Keys.Enter Then
            PasswdUpdate()

            e.Handled = False
        End If
    End Sub

    Private Sub PowerButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonOK.Click
        Try
            PasswdUpdate()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: the current password's blank and length tests, the new
    ''' password's blank and length tests, the optional eight-character prompt, the current-password
    ''' match, and finally the confirmation form. Any failed step returns False and keeps this form
    ''' open.
    ''' </summary>
    Private Function PasswdUpdate() As Boolean
        PasswdUpdate = False

        Try
            If Trim(txtSenhaAtual.Text) = "" Then
                MsgBox("Senha atual em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                LimpaeFoco(txtSenhaAtual, False)

                Exit Function
            End If

            If txtSenhaAtual.Text.Length > 8 Then
                MsgBox("A senha atual não pode conter mais do que 8 caracteres !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                LimpaeFoco(txtSenhaAtual, True)
                Exit Function
            End If

            If Trim(txtNovaSenha.Text) = "" Then
                MsgBox("Nova senha em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                LimpaeFoco(txtNovaSenha, False)

                Exit Function
            End If

            If txtNovaSenha.Text.Length > 8 Then
                MsgBox("A nova senha não pode conter mais do que 8 caracteres !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                LimpaeFoco(txtNovaSenha, True)

                Exit Function
            End If

            ' Applies only when the virtual-keyboard setting is on. A six-character new password
            ' brings up the Yes/No prompt, and answering No returns focus to the box. Exactly
            ' eight characters skips the prompt.
            If UsarCLS.Config_Controle_Senha_Teclado_Virtual Then
                If Not Len(txtNovaSenha.Text) = 8 Then
                    Util.Formulario.evento()
                    If MsgBox("A nova senha não possui 8 caracteres necessários para usar com o teclado virtual, continuar?", _
                              MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        LimpaeFoco(txtNovaSenha, True)
                        Exit Function
                    End If
                End If
            End If


            ' The current password is checked again here, so it is verified even if Enter was
            ' never pressed in its box.
            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Funcionarios_Verifica_Senha " & UsarCLS.C_strCampo(Me.CodigoFuncionario, False, 1, False) & "," & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB, True, "Senha", _
                    "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                Exit Function
            End If

            If ComSEG.CriptografaSelleRio(Trim(UsarCLS.Retorno1), False) <> txtSenhaAtual.Text Then
                MsgBox("Senha atual incorreta !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtSenhaAtual, True)

                Exit Function
            End If

            ' The confirmation form receives the code and new password and reports the outcome
            ' through its own SenhaAlteradaOK. That flag is reset first, so closing the form any
            ' other way counts as failure. Using disposes the form afterwards.
            Using frm As New FRM_Troca_Senha_Funcionario_Confirmacao
                frm.CodigoFuncionario = Me.CodigoFuncionario
                frm.NovaSenha = txtNovaSenha.Text
                frm.SenhaAlteradaOK = False

                frm.ShowDialog()

                If Not frm.SenhaAlteradaOK Then
                    Exit Function
                End If
            End Using

            ' This point is reached only after confirmed success. The flag and the return value
            ' are set in this same call, before the handler returns.
            Me.Close()
            SenhaAlteradaOk = True
            PasswdUpdate = True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PowerButtonCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonCancelar.Click
        Try
            BotaoCancelar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Troca_Senha_Funcionario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                BotaoCancelar()

                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by the Cancel button and the Escape key, so both leave SenhaAlteradaOk False.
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
