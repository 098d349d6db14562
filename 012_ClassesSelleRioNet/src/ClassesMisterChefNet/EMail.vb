' Holds SMTP sending settings and moves them between memory and the local database.
' PesquisaConfiguracao reads the first row of the settings query into the public fields, and
' GravarConfiguracao writes the current fields back with the operator name, so the usual order is
' load, edit, save. Port and SSL carry separate HasValue flags so callers can tell a null column
' from zero or False.
Imports Util
Imports ClassesMisterChefNet.BancoDados.Util
Namespace ClassesMisterChefNet
Public Class EMail

    Private ComCLS As New ClasseFuncoesGerais
    Public ServidorSMTP As String
    Public Remetente As String
    Public Usuario As String
    Public Senha As String
    ''' <summary>
    ''' Set by PesquisaConfiguracao: True when the loaded row had a non-null port.
    ''' </summary>
    Public PortaHasValue As Boolean
    Public Porta As Integer
    Public SSLHasValue As Boolean
    Public SSL As Boolean
    Public EnviarCopiaEmailParaCentral As Boolean
    Public EmailDestinatarioTestes As String

    Public Sub PesquisaConfiguracao()

        Dim DsEmail As DataSet = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDadosLocal, "Execute [CONFIG_EMAIL_Filtrar]", False, True)

        ' Without a row, every field is reset to empty, zero or False. With a row, the text fields
        ' and the copy flag keep their prior values when their column is null; Porta and SSL also
        ' keep theirs, but their HasValue flags drop to False.
        If DsEmail.Tables(0).Rows.Count > 0 Then
            If Not IsDBNull(DsEmail.Tables(0).Rows(0)("SERVIDOR")) Then
                ServidorSMTP = Convert.ToString(DsEmail.Tables(0).Rows(0)("SERVIDOR"))
            End If

            If Not IsDBNull(DsEmail.Tables(0).Rows(0)("REMETENTE")) Then
                Remetente = Convert.ToString(DsEmail.Tables(0).Rows(0)("REMETENTE"))
            End If

            If Not IsDBNull(DsEmail.Tables(0).Rows(0)("USUARIO")) Then
                Usuario = Convert.ToString(DsEmail.Tables(0).Rows(0)("USUARIO"))
            End If

            If Not IsDBNull(DsEmail.Tables(0).Rows(0)("SENHA")) Then
                Senha = Convert.ToString(DsEmail.Tables(0).Rows(0)("SENHA"))
            End If

            If Not IsDBNull(DsEmail.Tables(0).Rows(0)("EmailDestinatarioTestes")) Then
                EmailDestinatarioTestes = Convert.ToString(DsEmail.Tables(0).Rows(0)("EmailDestinatarioTestes"))
            End If

            If Not IsDBNull(DsEmail.Tables(0).Rows(0)("PORTA")) Then
                Porta = Convert.ToInt32(DsEmail.Tables(0).Rows(0)("PORTA"))
                PortaHasValue = True
            Else
                PortaHasValue = False
            End If

            If Not IsDBNull(DsEmail.Tables(0).Rows(0)("SSL")) Then
                SSL = Convert.ToBoolean(DsEmail.Tables(0).Rows(0)("SSL"))
                SSLHasValue = True
            Else
                SSLHasValue = False
            End If


            If Not IsDBNull(DsEmail.Tables(0).Rows(0)("EnviarCopiaEmailParaCentral")) Then
                Me.EnviarCopiaEmailParaCentral = Convert.ToBoolean(DsEmail.Tables(0).Rows(0)("EnviarCopiaEmailParaCentral"))
            End If
        Else
            ServidorSMTP = String.Empty
            Remetente = String.Empty
            Usuario = String.Empty
            Senha = String.Empty
            EmailDestinatarioTestes = String.Empty
            Porta = 0
            PortaHasValue = False
            SSL = False
            SSLHasValue = False
            EnviarCopiaEmailParaCentral = False
        End If

        If (DsEmail) IsNot Nothing Then
            DsEmail.Dispose()
        End If

    End Sub

    Public Function GravarConfiguracao(ByVal operador As String) As Boolean
        Dim Sql = "Execute [CONFIG_EMAIL_GRAVAR] "
        Sql += Texto.banco(Me.ServidorSMTP, 3, False) + ", "
        Sql += Texto.banco(Me.Remetente, 3, False) + ", "
        Sql += Texto.banco(Me.Usuario, 3, False) + ", "
        Sql += Texto.banco(Me.Senha, 3, False) + ", "
        ' Porta and SSL are written even when their HasValue flag is False, so an unset port goes
        ' out as its current value, e.g. 0 on a fresh instance.
        Sql += Numero.banco(Me.Porta.ToString(), False).ToString + ", "
        Sql += Booleano.banco(Me.SSL).ToString + ", "

        ' Arguments are positional, so the operator sits between SSL and the copy flag; this order
        ' must match the procedure's parameter list.
        Sql += Texto.banco(operador, 3, False) & ", "
        Sql += Booleano.banco(Me.EnviarCopiaEmailParaCentral).ToString & ", "

        Sql += Texto.banco(Me.EmailDestinatarioTestes, 3, False)

        Dim Gravou = DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, Sql, False, True, False)

        Return Gravou
    End Function
End Class
End Namespace
