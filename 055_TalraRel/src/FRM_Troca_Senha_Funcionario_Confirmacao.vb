''' <summary>
''' Confirms a new employee password by having it typed again, then saves it. The caller sets
''' CodigoFuncionario and NovaSenha before showing the form and reads SenhaAlteradaOK after it
''' closes. Enter in the text box or the OK button runs PasswdConfirma. Escape or Cancel runs
''' BotaoCancelar. On a match, the password is encrypted and written by stored procedure, first to
''' the web database when UsarCLS.TemWEB is set and then to the local connection.
''' </summary>
Public Class FRM_Troca_Senha_Funcionario_Confirmacao
    Inherits DevExpress.XtraEditors.XtraForm

    Public CodigoFuncionario As String
    Public NovaSenha As String
    ''' <summary>
    ''' Stays False unless both database writes succeed, so closing any other way reports no change.
    ''' </summary>
    Public SenhaAlteradaOK As Boolean


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Private Sub FRM_Troca_Senha_Funcionario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtNovaSenha.Text = String.Empty 'clear
        Catch Ex As Exception
        End Try
    End Sub

#Region " EVENTOS "

    Private Sub txtNovaSenha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNovaSenha.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then ' ou chr(13)
                Call PasswdConfirma()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonOK.Click
        Try
            Call PasswdConfirma()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Callers ignore the returned value. The outcome is signalled only through SenhaAlteradaOK and
    ''' the form closing.
    ''' </summary>
    Private Function PasswdConfirma() As Boolean
        Try
            ' Trimming rejects input made only of spaces.
            If Trim(txtNovaSenha.Text) = String.Empty Then
                MsgBox("Nova senha em branco !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Call LimpaeFoco(txtNovaSenha, False)
                Exit Function
            End If

            ' Only NovaSenha is trimmed. If NovaSenha is "abc ", typing "abc" matches but typing
            ' "abc " does not. If NovaSenha is Nothing, .Trim throws, and the exception message is
            ' shown below.
            If txtNovaSenha.Text <> NovaSenha.Trim Then
                MsgBox("A nova senha não confere, digite novamente !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Call LimpaeFoco(txtNovaSenha, True)
                Exit Function
            End If

            ' Salvar senha no enterprise (PortalWEB e PortalLOCAL)

            ' no PortalWEB
            If UsarCLS.TemWEB Then
                ' Quotes in the encrypted text are doubled so it stays inside the SQL literal; for
                ' example, a'b becomes a''b. If the web write fails, the local write is skipped
                ' and the form stays open.
                If Not UsarCLS.QueryExecuteBD("", "Execute Funcionarios_Update_Senha '" & Replace(ComSEG.CriptografaSelleRio(txtNovaSenha.Text, True), "'", "''") & "'," & UsarCLS.C_numCampo(CodigoFuncionario, False) & "," & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False), True) Then
                    Return False
                End If
            End If

            ' no PortalLOCAL
            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Execute Funcionarios_Update_Senha '" & Replace(ComSEG.CriptografaSelleRio(txtNovaSenha.Text, True), "'", "''") & "'," & UsarCLS.C_numCampo(CodigoFuncionario, False) & "," & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False), False) Then
                ' When TemWEB is set, the web database already holds the new password at this
                ' point.
                Return False
            End If

            SenhaAlteradaOK = True

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PowerButtonCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonCancelar.Click
        Try
            Call BotaoCancelar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Troca_Senha_Funcionario_Confirmacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call BotaoCancelar()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " FUNCOES "

    ''' <summary>
    ''' Shared by the Cancel button and the Escape key.
    ''' </summary>
    Private Sub BotaoCancelar()
        Try
            SenhaAlteradaOK = False
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

End Class
