Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' A second database on the SQL Server stand-in, as a till's own local server holds one: made
''' with the named tables of the suite's schema (database/MISTERCHEFNET.sql), through the stand-in.
''' </summary>
Public Module Bancos
    Public Sub CriaBanco(ByVal banco As String, ParamArray tabelas As String())
        Dim esquema = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../database/MISTERCHEFNET.sql"))
        Try
            Executa("master", "DROP DATABASE [" & banco & "]")
        Catch ex As SqlClient.SqlException
        End Try
        Executa("master", "CREATE DATABASE [" & banco & "]")
        For Each tabela In tabelas
            Executa(banco, Regex.Match(esquema, "^CREATE TABLE \[" & Regex.Escape(tabela) & "\] \(.*?^\)", RegexOptions.Multiline Or RegexOptions.Singleline).Value)
        Next
    End Sub

    Public Sub Executa(ByVal banco As String, ByVal sql As String)
        Using cn As New SqlClient.SqlConnection("data source=localhost;database=" & banco & "; UID=sa; pwd=" & Ambiente.Senha & ";Pooling = false")
            cn.Open()
            Using cmd As New SqlClient.SqlCommand(sql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
End Module
