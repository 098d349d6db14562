' Builds and shows the program's message boxes and turns error text into either a shown message or
' a stored database record. MontaMsgBox maps a numeric style code to a MsgBox style. Informacao
' and MontaMsgErro show fixed-style messages under the program name. MontaInsertErro writes an
' error row through a stored procedure call on the local data connection. Each path that shows a
' box first calls KeyBloqueado(False), including the catch paths.
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Imports Util.Conversoes.Converters
Imports System.Data.SqlClient
Imports System.Management
Imports System.DirectoryServices

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Constantes"

#Region "Pastas"
#End Region

#Region "VBs"
#End Region

#Region "EXEs"
#End Region

#Region "DLLs"
#End Region

#Region "Registros"
#End Region

#Region "Arquivos"
#End Region

#End Region

#Region "Variáveis"

#End Region

#Region "Declaracoes"
#End Region

#Region "Funções"


    ''' <summary>
    ''' BotaoMsg is a String compared against integer cases, so "4" selects the Yes/No question box.
    ''' The function's result is the MsgBox result converted to String. A code outside 1 to 9 shows
    ''' nothing and returns Nothing, and so does a failure caught below.
    ''' </summary>
    Public Function MontaMsgBox(ByVal PromptMsg As String, ByVal BotaoMsg As String,
                           ByVal TituloMsg As String) As String
        Try

            KeyBloqueado(False)

            Select Case BotaoMsg
                Case 1
                    MontaMsgBox = MsgBox(PromptMsg, MsgBoxStyle.Information, TituloMsg)
                Case 2
                    MontaMsgBox = MsgBox(PromptMsg, MsgBoxStyle.Exclamation, TituloMsg)
                Case 3
                    MontaMsgBox = MsgBox(PromptMsg, MsgBoxStyle.Critical, TituloMsg)
                Case 4
                    MontaMsgBox = MsgBox(PromptMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, TituloMsg)
                Case 5
                    ' Same as case 4, but the second button (No) is the default, so pressing Enter
                    ' answers No.
                    MontaMsgBox = MsgBox(PromptMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, TituloMsg)
                Case 6
                    MontaMsgBox = MsgBox(PromptMsg, MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, TituloMsg)
                Case 7
                    MontaMsgBox = MsgBox(PromptMsg, MsgBoxStyle.Question Or MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel, TituloMsg)
                Case 8
                    MontaMsgBox = MsgBox(PromptMsg, MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question Or MsgBoxStyle.OkCancel Or MsgBoxStyle.DefaultButton2, TituloMsg)
                Case 9
                    MontaMsgBox = MsgBox(PromptMsg, MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question Or MsgBoxStyle.OkCancel Or MsgBoxStyle.DefaultButton3, TituloMsg)

            End Select
        Catch ex As Exception

            KeyBloqueado(False)
            MsgBox("Erro: " + ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' An information message under the program's name, as the import screens close with.
    ''' </summary>
    Public Sub Informacao(ByVal Mensagem As String)
        KeyBloqueado(False)
        MsgBox(Mensagem, MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
    End Sub

    ''' <summary>
    ''' Shared, so it can run without an instance. It always returns the built text, and shows it
    ''' only when Msg is True. For example, "Erro: x", then the form name, then the executable name,
    ''' with the parts separated by carriage returns (Chr(13)).
    ''' </summary>
    Public Shared Function MontaMsgErro(ByVal MsgErro As String, Optional ByVal Msg As Boolean = True) As String
        Try
            KeyBloqueado(False)

            ' Starts from an empty string so the appends below never meet Nothing.
            MontaMsgErro = ""

            MontaMsgErro = MontaMsgErro + "Erro: " + MsgErro + Chr(13)
            MontaMsgErro = MontaMsgErro + "Formulário: " + FormularioProgramaErro + Chr(13)
            MontaMsgErro = MontaMsgErro + "Executável: " + ExeProgramaErro

            If Msg = True Then
                MsgBox(MontaMsgErro, MsgBoxStyle.Critical, Config.paf_nome)
            End If
        Catch ex As Exception

            KeyBloqueado(False)
            MsgBox("Erro: " + ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro")

        End Try

    End Function

    ''' <summary>
    ''' Builds one Execute statement with eight positional arguments in a fixed order: the current
    ''' date and time, terminal, message, form, an always-empty slot, executable, version text and
    ''' user. A missing value becomes the literal '', except the user, which becomes 'NAO LOGADO'.
    ''' For example, with no terminal the text starts "Execute Inserir_Msg_Erro &lt;date&gt;,''".
    ''' The statement is returned whether or not it ran.
    ''' </summary>
    Public Shared Function MontaInsertErro(ByVal MsgErro As String) As String
        Try
            MontaInsertErro = ""

            MontaInsertErro = MontaInsertErro + "Execute Inserir_Msg_Erro "
            MontaInsertErro = MontaInsertErro + Formata_DataHora_Dados_ST(Now())
            If Config.TerminalNumero <> "" Then
                MontaInsertErro = MontaInsertErro + "," + Formata_Texto_Dados(Config.TerminalNumero)
            Else
                MontaInsertErro = MontaInsertErro + ",''"
            End If
            If MsgErro <> "" Then
                MontaInsertErro = MontaInsertErro + "," + Formata_Texto_Dados(MsgErro)
            Else
                MontaInsertErro = MontaInsertErro + ",''"
            End If
            If FormularioProgramaErro <> "" Then
                MontaInsertErro = MontaInsertErro + "," + Formata_Texto_Dados(FormularioProgramaErro)
            Else
                MontaInsertErro = MontaInsertErro + ",''"
            End If
            ' This argument is always empty. It keeps the executable in sixth position.
            MontaInsertErro = MontaInsertErro + ",''"
            If ExeProgramaErro <> "" Then
                MontaInsertErro = MontaInsertErro + "," + Formata_Texto_Dados(ExeProgramaErro)
            Else
                MontaInsertErro = MontaInsertErro + ",''"
            End If
            ' Writes the version text when ConfigVersao is non-empty.
            If Config.ConfigVersao <> "" Then
                MontaInsertErro = MontaInsertErro + "," + Formata_Texto_Dados(Config.ConfigTextoVersao)
            Else
                MontaInsertErro = MontaInsertErro + ",''"
            End If
            If Config.ConfigUsuarioNome <> "" Then
                MontaInsertErro = MontaInsertErro + "," + Formata_Texto_Dados(Config.ConfigUsuarioNome)
            Else
                MontaInsertErro = MontaInsertErro + ",'NAO LOGADO'"
            End If

            Try

                ' Using disposes the connection even when the call throws, so the explicit Close
                ' is not the only release.
                Using Conn_Banco As New SqlConnection(Config.ConexaoDadosLocal)
                Dim Command_Banco = New SqlCommand(MontaInsertErro, Conn_Banco)
                Command_Banco.Connection.Open()
                Command_Banco.ExecuteNonQuery()
                Command_Banco.Connection.Close()
                End Using

            Catch ex As Exception

                ' A failed database write is logged through claErro and the user is warned, but
                ' the caller still gets the statement text.
                Dim ClasseErro As New claErro
                ClasseErro.GravaLogErro(ex, Nothing)

                MsgBox("A mensagem de erro não pode ser salva!", MsgBoxStyle.Exclamation, Config.paf_nome)

            End Try

        Catch ex As Exception

            Dim ClasseErro As New claErro
            ClasseErro.GravaLogErro(ex, Nothing)

            MsgBox("Erro: " + ex.Message, MsgBoxStyle.Critical, "Erro")

        End Try

    End Function


#End Region

End Class
End Namespace
