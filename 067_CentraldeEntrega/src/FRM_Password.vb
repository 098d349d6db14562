' A password screen that first confirms the local and main SQL Server databases can be opened,
' then sets up the on-screen keyboard control for entry. A login click with both keyboard values
' filled passes them to ValidaAbertura, which sets the shared AcessoPermitido flag and closes the
' form on success. The Escape key or the end button closes the form with Config.EscSenha set to
' True.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Public Class FRM_Password
#Region "Declaração de Variaveis COMUNS A TODOS OS FORMS"
    ''' <summary>
    ''' These public fields are only read here, where FinalizaCampo passes them unchanged to
    ''' ValidaAbertura.
    ''' </summary>
    Public FrmOpen As Boolean
    Public FrmName As String
    Public FrmAcesso As String
    Public QueryCmd As String

    Private Sub FRM_Senha_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            FrmLoad()
        Catch ex As Exception
        End Try
    End Sub

    
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try

            ' The local check runs first so it can attach the database files before the server
            ' check. An unrecoverable failure in either check ends the program with End.
            TestaConexaoLocal()
            TestaConexao()
            ' Both flags are reset so a previous result cannot carry over. EscSenha only becomes
            ' True through FrmClose.
            AcessoPermitido = False
            Config.EscSenha = False
            ControleTeclado1.ExibeDigitais(False)
            ' If the keyboard cannot be configured, the form closes at once and FrmLoad stays
            ' False.
            If ControleTeclado1.Configura_Teclado("Senha", False) = False Then
                Me.Close()
            Else
                FrmLoad = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Sub TestaConexaoLocal()
        Try
            Dim cnx As SqlConnection = New SqlConnection(StringSemTimeOutLocal)
            cnx.Open()
            cnx.Close()
        Catch ex As Exception
            MsgBox("O banco de dados MISTERCHEFNET será anexado agora. Não desligue o computador antes de terminar esta operação.", vbExclamation, Config.paf_nome)
            ' Any open failure leads to an attach from these fixed file paths. If the attach
            ' fails, the program terminates.
            If DBUtil.AtacharSQL(Config.dtBaseMDB, "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET_log.LDF") = False Then
                MsgBox("Não foi possível anexar o banco de dados. Reinicie o Windows e tente novamente.", vbExclamation, Config.paf_nome)
                End
            End If
        End Try
    End Sub

    Public Sub TestaConexao()
        Try
            'conectando com o banco de dados
            Dim cnx As SqlConnection = New SqlConnection(StringSemTimeOut)
            cnx.Open()
            cnx.Close()
        Catch ex As Exception
            MsgBox("Servidor fora do ar. Este programa sera encerrado.", vbExclamation, Config.paf_nome)
            End
        End Try
    End Sub


    Private Sub LoginClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControleTeclado1.LoginClick
        Try
            ' If either value is empty, the click is ignored and nothing is validated.
            If (ControleTeclado1.ExibeValor <> "") And (ControleTeclado1.ExibeValor2 <> "") Then
                FinalizaCampo()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EndClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControleTeclado1.EndClick
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    Private Function FinalizaCampo() As Boolean
        FinalizaCampo = False
        AcessoPermitido = False
        Try
            ' On rejection the keyboard entries are cleared and the form stays open for another
            ' try.
            If Not ValidaAbertura(FrmName, ControleTeclado1.ExibeValor, ControleTeclado1.ExibeValor2, FrmOpen, QueryCmd, FrmAcesso) Then
                ControleTeclado1.CleanRetorno()
                AcessoPermitido = False
                Exit Function
            Else
                AcessoPermitido = True
                FinalizaCampo = True
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub FRM_Senha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Escape takes the same cancel path as the end button.
                FrmClose()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmClose()
        Try
            Config.EscSenha = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
