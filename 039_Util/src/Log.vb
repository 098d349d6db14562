''' <summary>
''' Logs of the library, beside the INI named by Banco.fileConfig: the SQL that Banco runs with its
''' time (MChefSql.log, when [Geral] GravaLogSql=1) and errors (MChefErr.log, when [Geral]
''' GravaLogErro=1).
''' </summary>
Public Class Log

    Private Shared Function Arquivo(ByVal Nome As String) As String
        Return Left(Banco.fileConfig, InStrRev(Banco.fileConfig, "\")) & Nome
    End Function

    ''' <summary>
    ''' GravaHora starts an entry with date and time; QuebraLinha ends the line, so a command and
    ''' its time, written by two calls, share one line.
    ''' </summary>
    Public Shared Sub GravaLog(ByVal Texto As String, Optional ByVal GravaHora As Boolean = True, Optional ByVal QuebraLinha As Boolean = True)
        Try
            If ConfigFile.Ler("Geral", "GravaLogSql", "0", Banco.fileConfig) <> "1" Then Exit Sub
            Dim TextoLinha As String
            If GravaHora Then
                TextoLinha = Format(Date.Now, "dd/MMM/yy;HH:mm:ss") & ";" & Texto
            Else
                TextoLinha = ";" & Texto
            End If
            TextoLinha &= ";"
            If QuebraLinha Then TextoLinha &= vbNewLine
            IO.File.AppendAllText(Arquivo("MChefSql.log"), TextoLinha)
        Catch ex As Exception
        End Try
    End Sub

    Public Shared Sub GravaLogErro(ByVal ex As Exception, Optional ByVal Objeto As Object = Nothing, Optional ByVal TextoAdicional As String = "", Optional ByVal ExibeErro As Boolean = False)
        Try
            If ConfigFile.Ler("Geral", "GravaLogErro", "0", Banco.fileConfig) = "1" Then
                Dim Texto As String = Format(Date.Now, "dd/MMM/yy;HH:mm:ss") & ";"
                If ex IsNot Nothing Then Texto &= "Mensagem: " & ex.Message & ";"
                If Objeto IsNot Nothing Then Texto &= "Objeto: " & Objeto.GetType().Name & ";"
                If Trim(TextoAdicional) <> "" Then Texto &= "Adicional: " & TextoAdicional & ";"
                If ex IsNot Nothing Then Texto &= vbNewLine & ex.StackTrace
                IO.File.AppendAllText(Arquivo("MChefErr.log"), Texto & vbNewLine)
            End If
        Catch exLog As Exception
        Finally
            If ExibeErro AndAlso ex IsNot Nothing Then
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End If
        End Try
    End Sub

End Class
