' Shows a password screen that checks two database connections on load, resets the shared access
' flags and sets up a touch keyboard for two entries. Load runs frmOpen, which calls testConect_L
' and then testConect; either can end the whole process. The keyboard's login button leads to
' confirma, which passes the two entries to Modulo.inicioAplicativo. Only a True result sets
' ClasseFuncoesGerais.AcessoPermitido to True and closes the form. The end button and the Escape
' key set Config.EscSenha to True before closing, so the calling code can tell a cancel from a
' successful login.
Namespace Importa_Caixa_Net
Public Class FRM_Senha

    ''' <summary>
    ''' inicio, tela and tipo are only passed on to Modulo.inicioAplicativo in confirma, so callers
    ''' set them before showing the form.
    ''' </summary>
    Public inicio As Boolean

    Public tela, tipo As String

    Private Sub FRM_Senha_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmOpen()
    End Sub

    ''' <summary>
    ''' Both flags start as False, so after the form closes they show only a successful login or a
    ''' cancel. If the keyboard fails to load, the form closes and the function returns its default
    ''' False. An exception shows its message and leaves the form open.
    ''' </summary>
    Private Function frmOpen() As Boolean
        Try
            testConect_L()
            testConect()

            ClassesMisterChefNet.ClasseFuncoesGerais.AcessoPermitido = False
            ClassesMisterChefNet.Configuracoes.Config.EscSenha = False

            ControleTeclado1.ExibeDigitais(False)
            If ControleTeclado1.Configura_Teclado("Senha", False) = True Then
                Return True
            Else
                MsgBox("Erro ao carregar teclado touch !", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' If the connection from Modulo.semTimeOut_L fails to open, the fixed MDF and LDF files are
    ''' attached. If that also fails, End stops the application. After a successful attach, the
    ''' connection is not tested again.
    ''' </summary>
    Public Sub testConect_L()
        Try
            Dim sqlConexao As SqlClient.SqlConnection = New SqlClient.SqlConnection(Modulo.semTimeOut_L)
            sqlConexao.Open()
            sqlConexao.Close()
        Catch ex As Exception
            MsgBox("O banco de dados MISTERCHEFNET será anexado agora, não desligue o computador antes de terminar esta operação !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            If ClassesMisterChefNet.BancoDados.Util.DBUtil.AtacharSQL(ClassesMisterChefNet.Configuracoes.Config.dtBaseMDB, "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET_log.LDF") = False Then
                MsgBox("Não foi possível anexar o banco de dados, reinicie o Windows e tente novamente !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                End
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Any failure to open this connection ends the process, so the form is never shown.
    ''' </summary>
    Public Sub testConect()
        Try
            Dim sqlConexao As SqlClient.SqlConnection = New SqlClient.SqlConnection(Modulo.semTimeOut)
            sqlConexao.Open()
            sqlConexao.Close()
        Catch ex As Exception
            MsgBox("Servidor fora do ar, este programa sera encerrado !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End
        End Try
    End Sub

    Private Sub LoginClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControleTeclado1.LoginClick
        Try
            ' The click is ignored unless both entries are non-empty, and any exception is
            ' swallowed without a message.
            If ControleTeclado1.ExibeValor <> "" And ControleTeclado1.ExibeValor2 <> "" Then
                Call confirma()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EndClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControleTeclado1.EndClick
        Try
            Call frmClose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub confirma()
        Try

            ClassesMisterChefNet.ClasseFuncoesGerais.AcessoPermitido = False
            If Modulo.inicioAplicativo(Me.tela, ControleTeclado1.ExibeValor, ControleTeclado1.ExibeValor2, Me.inicio, "", Me.tipo) = True Then
                ClassesMisterChefNet.ClasseFuncoesGerais.AcessoPermitido = True
                Me.Close()
            Else
                ' A rejected login clears the entries so the user can try again, and the form
                ' stays open.
                ControleTeclado1.CleanRetorno()
                ClassesMisterChefNet.ClasseFuncoesGerais.AcessoPermitido = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub FRM_Senha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call frmClose()
            e.Handled = False
        End If
    End Sub

    Private Sub frmClose()
        ClassesMisterChefNet.Configuracoes.Config.EscSenha = True
        Me.Close()
    End Sub

End Class
End Namespace
