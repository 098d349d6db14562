''' <summary>
''' Shared base for the parent and child transfer records. It holds the product code, whether the
''' item is a parent, and the original and transferred quantities. TransferenciaHappyHourPai and
''' TransferenciaHappyHourFilho extend it, and the parent sums its children's QtdTransferida.
''' </summary>
Public Class TransferenciaHappyHour
    ''' <summary>
    ''' The product code is held as a Double, unlike the Decimal and String codes used by the other
    ''' classes here.
    ''' </summary>
    Private _CodigoProduto As Double
    Private _ProdutoPai As Boolean
    Private _QtdOriginal As Decimal
    Private _QtdTransferida As Decimal

    Public Property CodigoProduto As Double
        Get
            Return _CodigoProduto
        End Get
        Set(value As Double)
            _CodigoProduto = value
        End Set
    End Property

    Public Property ProdutoPai As Boolean
        Get
            Return _ProdutoPai
        End Get
        Set(value As Boolean)
            _ProdutoPai = value
        End Set
    End Property

    Public Property QtdOriginal As Decimal
        Get
            Return _QtdOriginal
        End Get
        Set(value As Decimal)
            _QtdOriginal = value
        End Set
    End Property

    Public Property QtdTransferida As Decimal
        Get
            Return _QtdTransferida
        End Get
        Set(value As Decimal)
            _QtdTransferida = value
        End Set
    End Property
End Class
