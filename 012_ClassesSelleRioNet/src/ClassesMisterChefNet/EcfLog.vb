' Plain data holder for one logged document: serial number, two Long numbers, issue time, amounts
' and single-character codes. It has no behavior, so callers fill and read every property
' themselves.
Namespace ClassesMisterChefNet
Public Class EcfLog

    Public Property NumeroSerieECF As String
    Public Property CCF As Long
    Public Property COO As Long
    Public Property DataHoraEmissao As Date
    Public Property Subtotal As Decimal
    Public Property DescontoSubtotal As Decimal
    Public Property TipoDesconto As Char
    Public Property TotalDocumento As Decimal
    Public Property Cancelado As Char
    Public Property CancelamentoAcrescimo As Decimal
    Public Property OrdemAplicacaoDescontoAcrescimo As Char
    Public Property NomeAquirente As String

End Class
End Namespace
