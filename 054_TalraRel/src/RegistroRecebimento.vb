''' <summary>
''' Holds one receipt entry as a plain property bag with no logic or validation. Amounts, dates,
''' account and cash-register data are kept as strings, the Compensado, Cartao and Ticket flags are
''' booleans, and NumeroDocumentoDebitoAutomatico is the only integer field.
''' </summary>
Public Class RegistroRecebimento

#Region "Propriedades públicas"

    Public Property Compensado() As Boolean
    Public Property DataVencimento() As String
    Public Property Taxa() As String
    Public Property ValorTaxa() As String
    Public Property ContaDeposito() As String
    Public Property NomeContaDeposito() As String
    Public Property NumeroControle() As String
    Public Property DataCaixa() As String
    Public Property NumeroCaixa() As String
    Public Property NumeroFechamento() As String
    Public Property TipoPagamento() As String
    Public Property ValorTotal() As String
    Public Property ValorLiquido() As String
    Public Property Cartao() As Boolean
    Public Property Ticket() As Boolean
    Public Property DataHoraAbertura() As String
    Public Property PlanoContas1() As String
    Public Property PlanoContas2() As String
    Public Property NumeroDocumentoDebitoAutomatico() As Integer

#End Region

End Class
