' Holds the NFCe number, access key, IBGE state code, CNPJ and reason for one cancellation, with
' no validation.
Imports ClassesSelleRioNet.Configuracoes

Namespace ClassesMisterChefNet
Public Class CancelamentoBNC

    Public Property NumeroNFCe As Integer
    Public Property ChaveAcesso As String
    Public Property UFCodigoIBGE As Integer
    Public Property CNPJ As String
    Public Property Motivo As String



End Class
End Namespace
