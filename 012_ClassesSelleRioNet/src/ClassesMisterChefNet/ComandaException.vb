' Exception type that only passes its message text to the base Exception.
Namespace ClassesMisterChefNet
Public Class ComandaException : Inherits Exception
    Public Sub New(ByVal mensagem As String)
        MyBase.New(mensagem)
    End Sub
End Class
End Namespace
