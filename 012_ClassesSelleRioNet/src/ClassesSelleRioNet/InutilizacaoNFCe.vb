' Plain data holder for a state IBGE code, CNPJ, series, first and last note numbers and a reason,
' with no logic.
Imports EmissorEletronico
Imports EmissorEletronico.Common
Imports EmissorEletronico.Enum


Namespace ClassesMisterChefNet
Public Class InutilizacaoNFCe

    Public Property UFCodigoIBGE As Integer
    Public Property CNPJ As String
    Public Property Serie As String
    Public Property NumeroNotaInicial As Long
    Public Property NumeroNotaFinal As Long
    Public Property Motivo As String

End Class
End Namespace
