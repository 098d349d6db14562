' Extension IsTypeOf: true only for a non-null object whose exact runtime type is tipo, excluding
' subclasses.
Imports System.Runtime.CompilerServices

Namespace ClassesMisterChefNet
Public Module ObjectExtensionMethods

    <Extension()>
    Public Function IsTypeOf(obj As Object, tipo As Type) As Boolean
        Return If(obj IsNot Nothing AndAlso obj.GetType() Is tipo, True, False)
    End Function
End Module
End Namespace
