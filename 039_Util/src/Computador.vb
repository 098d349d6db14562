''' <summary>
''' Returns the local computer's NetBIOS name via Environment.MachineName.
''' </summary>
Public Class Computador
    Public Shared Function nome() As String
        Try
            nome = Environment.MachineName
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
