' Holds one process-wide set of fiscal values in shared properties, so every caller reads and
' writes the same copy.
Imports ClassesMisterChefNet

Namespace ClassesMisterChefNet
Public Class ConfiguracoesDadosFiscaisCnfm
    Public Shared Property Aliquota As Decimal
    Public Shared Property Tributo As String
    Public Shared Property CFOP As Integer
    Public Shared Property CST As String
    Public Shared Property CSOSN As Boolean
End Class
End Namespace
