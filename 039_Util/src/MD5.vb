''' <summary>
''' MD5 of a file's bytes as 32 lowercase hex digits.
''' </summary>
Public Class MD5
    Public Function GetMD5HashFile(ByVal arquivo As String) As String
        Try
            Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create(), fs As New System.IO.FileStream(arquivo, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Return BitConverter.ToString(md5.ComputeHash(fs)).Replace("-", "").ToLower()
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
