' Data holder for a payment method: a numeric code, a name, an integer deposit account and two
' chart-of-accounts strings, each a public property over a private field.
Namespace DebitoAutomatico.Classes
Public Class FormaDePagamento

#Region "Propriedades"
    Private _CodigoFormaPagamento As Integer
    Public Property CodigoFormaPagamento() As Integer
        Get
            Return _CodigoFormaPagamento
        End Get
        Set(ByVal value As Integer)
            _CodigoFormaPagamento = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Only CodigoFormaPagamento is inside the Propriedades region; the members from here on are
    ''' ordinary properties too.
    ''' </summary>
    Private _NomeFormaPagamento As String

    Public Property NomeFormaPagamento() As String
        Get
            Return _NomeFormaPagamento
        End Get
        Set(ByVal value As String)
            _NomeFormaPagamento = value
        End Set
    End Property

    ''' <summary>
    ''' This is an Integer, unlike the string account numbers in the other classes, so it cannot
    ''' keep leading zeros.
    ''' </summary>
    Private _ContaParaDeposito As Integer

    Public Property ContaParaDeposito() As Integer
        Get
            Return _ContaParaDeposito
        End Get
        Set(ByVal value As Integer)
            _ContaParaDeposito = value
        End Set
    End Property

    Private _PlanoDeContas1 As String

    Public Property PlanoDeContas1() As String
        Get
            Return _PlanoDeContas1
        End Get
        Set(ByVal value As String)
            _PlanoDeContas1 = value
        End Set
    End Property

    Private _PlanoDeContas2 As String

    Public Property PlanoDeContas2() As String
        Get
            Return _PlanoDeContas2
        End Get
        Set(ByVal value As String)
            _PlanoDeContas2 = value
        End Set
    End Property
End Class
End Namespace
