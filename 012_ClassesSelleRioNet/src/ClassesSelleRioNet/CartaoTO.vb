Namespace ClassesMisterChefNet
''' <summary>
''' A consumption card as the program's card screens name it (TelaMudaSexo declares one); no
''' member of it is read.
''' </summary>
Public Class CartaoTO
End Class
End Namespace
