' Gathers two values from an on-screen keyboard control and passes them to sistemaAbertura for
' checking, along with the screen name, opening flag and access type set beforehand. Loading first
' runs localConexao and servidorConexao, then configures the keyboard, and a failed configuration
' closes the form. A passing check sets acessoOk to True and closes the form, while a failing one
' clears the keyboard for another attempt. Closing by Escape or the end button leaves acessoOk
' untouched.
Imports System.IO
Imports System.Security.Cryptography
Imports ClassesMisterChefNet.Configuracoes


Public Class FRM_Senha


    ''' <summary>
    ''' These three fields are filled through the setters before the form is shown, because finaliza
    ''' passes them to sistemaAbertura.
    ''' </summary>
    Private abertura As Boolean
    Private tela As String
    Private tipoAcesso As String

    Public Sub setAbertura(ByVal abertura As Boolean)
        Me.abertura = abertura
    End Sub

    Public Sub setTela(ByVal tela As String)
        Me.tela = tela
    End Sub

    Public Sub setAcesso(ByVal acesso As String)
        Me.tipoAcesso = acesso
    End Sub

    Private Sub FRM_Senha_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        abre()
    End Sub
    Private Sub abre()
        Try

            localConexao()

            servidorConexao()

            ' The reader display is shown only when the setting reads exactly "1"; a missing
            ' setting defaults to "0" and hides it.
            If Util.ConfigFile.Ler("Leitor Digitais", "Ativado", "0", Util.ConfigFile.file) = "1" Then
                ControleTeclado1.ExibeDigitais(True)
            Else
                ControleTeclado1.ExibeDigitais(False)
            End If

            If ControleTeclado1.Configura_Teclado("Senha", False) = False Then
                MsgBox("Ocorreu um erro ao carregar as configurações do teclado de senha!", MsgBoxStyle.Critical, Config.paf_nome)
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#Region "Teclado"

    Private Sub EndClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControleTeclado1.EndClick
        Try
            fecha()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LoginClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControleTeclado1.LoginClick
        ' Both values must be non-empty; otherwise the click does nothing and the entered text
        ' stays.
        If ControleTeclado1.ExibeValor <> "" And ControleTeclado1.ExibeValor2 <> "" Then
            finaliza()
            Exit Sub
        End If
    End Sub

#End Region

    Private Sub finaliza()
        Try

            If Not sistemaAbertura(Me.tela, ControleTeclado1.ExibeValor, ControleTeclado1.ExibeValor2, Me.abertura, "", Me.tipoAcesso) Then
                ControleTeclado1.CleanRetorno()
            Else
                acessoOk = True
                Me.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub FRM_Senha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            fecha()
            e.Handled = False
        End If
    End Sub

    Private Sub fecha()
        Me.Close()
    End Sub

End Class
