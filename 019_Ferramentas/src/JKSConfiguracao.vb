''' <summary>
''' Carries PFX path, passwords, alias, Java folder and JKS output for keytool.
''' </summary>
Public Class JKSConfiguracao
    Public Property [Alias] As String
    Public Property PathPFX As String
    Public Property PasswordPFX As String
    Public Property PasswordJKS As String
    Public Property PathJava As String
    Public Property Output As String
End Class
