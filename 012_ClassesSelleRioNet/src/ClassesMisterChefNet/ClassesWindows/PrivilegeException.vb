' Exception subclass with no members of its own, built either empty or with a message.
Namespace ClassesMisterChefNet.ClassesWindows
Public Class PrivilegeException
   Inherits Exception

   Public Sub New()

   End Sub

   Public Sub New(ByVal message As String)
      MyBase.New(message)
   End Sub
End Class

End Namespace
