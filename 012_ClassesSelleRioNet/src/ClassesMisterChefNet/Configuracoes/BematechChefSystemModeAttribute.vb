' Assembly-level attribute holding one ModoSistema value, given to the constructor and exposed
' through Modo.
Namespace ClassesMisterChefNet.Configuracoes
<AttributeUsage(AttributeTargets.Assembly)> _
Public Class BematechChefSystemModeAttribute
    Inherits Attribute

    Public Modo As ModoSistema = Nothing

    Public Sub New(ByVal modoSistema As ModoSistema)
        Modo = modoSistema
    End Sub
End Class
End Namespace
