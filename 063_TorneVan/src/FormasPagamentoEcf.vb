''' <summary>
''' Holds one payment form as three plain properties: its name, a Vinculado flag and an index kept
''' as a string. Each property only stores and returns its backing field, with no checks.
''' </summary>
Public Class FormasPagamentoEcf
    Private _FormaPagamento As String
    Private _Vinculado As Boolean
    Private _IndiceFormaPagamento As String

    Public Property FormaPagamento() As String
        Get
            Return _FormaPagamento
        End Get
        Set(ByVal value As String)
            _FormaPagamento = value
        End Set
    End Property
    Public Property Vinculado() As Boolean
        Get
            Return _Vinculado
        End Get
        Set(ByVal value As Boolean)
            _Vinculado = value
        End Set
    End Property
    Public Property IndiceFormaPagamento() As String
        Get
            Return _IndiceFormaPagamento
        End Get
        Set(ByVal value As String)
            _IndiceFormaPagamento = value
        End Set
    End Property
End Class
