''' <summary>
''' Creates a directory only when needed, using existe to skip existing paths; existe yields False
''' when the path is absent.
''' </summary>
Public Class Diretorio

    Public Shared Sub cria(ByVal path As String)
        Try
            If existe(path) Then Exit Sub
            IO.Directory.CreateDirectory(path)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Shared Function existe(ByVal path As String) As Boolean
        Try
            If IO.Directory.Exists(path) Then Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
