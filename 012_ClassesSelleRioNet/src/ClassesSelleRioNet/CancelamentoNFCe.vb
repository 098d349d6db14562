' Holds the access key, protocol, IBGE state code and CNPJ for one NFCe cancellation, unvalidated.
Imports ClassesSelleRioNet.Configuracoes

Namespace ClassesMisterChefNet
Public Class CancelamentoNFCe

    Public Property ChaveAcesso As String
    Public Property Protocolo As String
    Public Property UFCodigoIBGE As Integer
    Public Property CNPJ As String


End Class
End Namespace
