' Loads and saves the subject and body of one e-mail template, keyed by a type enum, through
' procedures run on the local data connection. PesquisaConteudoEmail fills the public fields from
' the first row returned for a type. GravarConteudoEmail sends the current field values back with
' an operator name, so callers set or load the fields before saving.
Imports Util
Imports ClassesMisterChefNet.BancoDados.Util

Namespace ClassesMisterChefNet
Public Class ConteudoEmail

    Private ComCLS As New ClasseFuncoesGerais

    Public TipoEmail As TipoEmailEnum
    Public Subject As String
    Public Body As String

    Public Sub PesquisaConteudoEmail(ByVal tipo As TipoEmailEnum)

        Dim DsEmail As DataSet = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDadosLocal, "Execute [CONTEUDO_EMAIL_Filtrar] " & Convert.ToInt32(tipo).ToString(), False, True)

        ' With no row, Subject and Body become empty but TipoEmail keeps its previous value; with
        ' a row, a null column leaves that field unchanged.
        If DsEmail.Tables(0).Rows.Count > 0 Then
            If Not IsDBNull(DsEmail.Tables(0).Rows(0)("ID_TIPO")) Then
                TipoEmail = CType(Convert.ToInt32(DsEmail.Tables(0).Rows(0)("ID_TIPO")), TipoEmailEnum)
            End If

            If Not IsDBNull(DsEmail.Tables(0).Rows(0)("SUBJECT")) Then
                Subject = Convert.ToString(DsEmail.Tables(0).Rows(0)("SUBJECT"))
            End If

            If Not IsDBNull(DsEmail.Tables(0).Rows(0)("BODY")) Then
                Body = Convert.ToString(DsEmail.Tables(0).Rows(0)("BODY"))
            End If
        Else
            Subject = String.Empty
            Body = String.Empty
        End If

        If (DsEmail) IsNot Nothing Then
            DsEmail.Dispose()
        End If

    End Sub

    Public Function GravarConteudoEmail(ByVal operador As String) As Boolean
        Dim Sql = "Execute [CONTEUDO_EMAIL_Gravar] "
        ' The enum is sent as its integer, e.g. Aniversario becomes 2.
        Sql += Numero.banco(CStr(Convert.ToInt32(Me.TipoEmail)), False).ToString + ", "
        Sql += Texto.banco(Me.Subject, 3, False) + ", "
        Sql += Texto.banco(Me.Body, 3, False) + ", "
        Sql += Texto.banco(operador, 3, False)

        Dim GravarConfiguracao = DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, Sql, False, True, False)

        Return GravarConfiguracao
    End Function

    Public Enum TipoEmailEnum
        Orcamento = 1
        Aniversario = 2
    End Enum

End Class
End Namespace
