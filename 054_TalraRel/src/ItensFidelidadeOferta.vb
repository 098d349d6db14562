''' <summary>
''' Define uma class de ofertas do Fidelidade
''' </summary>
''' <remarks>Contem todas as informações vindas do servidor</remarks>
Public Class ItensFidelidadeOferta

#Region " Variáveis "
    ''' <summary>
    ''' Stays Guid.Empty until assigned, since no identifier is generated here.
    ''' </summary>
    Private _ID As Guid
    ''' <summary>
    ''' The product code is kept as a Decimal rather than text, so leading zeros or non-numeric
    ''' codes cannot be represented.
    ''' </summary>
    Private _CodigoProduto As Decimal
    Private _DescricaoOferta As String
    ''' <summary>
    ''' Points for the exchange are a whole number with no range enforced, so zero or negative
    ''' values are stored as given.
    ''' </summary>
    Private _PontoTroca As Integer
    ''' <summary>
    ''' Both dates stay at Date.MinValue when unset, and nothing checks that the start comes before
    ''' the end.
    ''' </summary>
    Private _DataInicioOferta As Date
    Private _DataFimOferta As Date
    Private _ValorTroca As Decimal
    Private _DescontoTroca As Decimal
    ''' <summary>
    ''' The offer type is a bare Integer with no enumeration, so any number is stored unchecked.
    ''' </summary>
    Private _TipoOferta As Integer
    Private _CodigoLoja As Integer
    ''' <summary>
    ''' Validity is also kept as free text, apart from the two Date fields, and no member derives
    ''' one from the other, so they can disagree.
    ''' </summary>
    Private _Vigencia As String
    ''' <summary>
    ''' The active flag is independent of the dates, so an offer can be marked active after its end
    ''' date.
    ''' </summary>
    Private _Ativo As Boolean
    ''' <summary>
    ''' Prices, exchange value and discounts are plain stored values. PrecoVenda is not computed
    ''' from PrecoOriginal and DescontoItem here, so whoever fills the object must set them
    ''' consistently.
    ''' </summary>
    Private _PrecoOriginal As Decimal
    Private _PrecoVenda As Decimal
    Private _DescontoItem As Decimal
#End Region

#Region " Propriedades "
    Public Property ID() As Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Guid)
            Me._ID = value
        End Set
    End Property

    Public Property CodigoProduto() As Decimal
        Get
            Return Me._CodigoProduto
        End Get
        Set(ByVal value As Decimal)
            Me._CodigoProduto = value
        End Set
    End Property

    Public Property DescricaoOferta() As String
        Get
            Return Me._DescricaoOferta
        End Get
        Set(ByVal value As String)
            Me._DescricaoOferta = value
        End Set
    End Property

    Public Property PontoTroca() As Integer
        Get
            Return Me._PontoTroca
        End Get
        Set(ByVal value As Integer)
            Me._PontoTroca = value
        End Set
    End Property

    Public Property DataInicioOferta() As Date
        Get
            Return Me._DataInicioOferta
        End Get
        Set(ByVal value As Date)
            Me._DataInicioOferta = value
        End Set
    End Property

    Public Property DataFimOferta() As Date
        Get
            Return Me._DataFimOferta
        End Get
        Set(ByVal value As Date)
            Me._DataFimOferta = value
        End Set
    End Property

    Public Property ValorTroca() As Decimal
        Get
            Return Me._ValorTroca
        End Get
        Set(ByVal value As Decimal)
            Me._ValorTroca = value
        End Set
    End Property

    Public Property DescontoTroca() As Decimal
        Get
            Return Me._DescontoTroca
        End Get
        Set(ByVal value As Decimal)
            Me._DescontoTroca = value
        End Set
    End Property

    Public Property TipoOferta() As Integer
        Get
            Return Me._TipoOferta
        End Get
        Set(ByVal value As Integer)
            Me._TipoOferta = value
        End Set
    End Property

    Public Property CodigoLoja() As Integer
        Get
            Return Me._CodigoLoja
        End Get
        Set(ByVal value As Integer)
            Me._CodigoLoja = value
        End Set
    End Property

    Public Property Vigencia() As String
        Get
            Return Me._Vigencia
        End Get
        Set(ByVal value As String)
            Me._Vigencia = value
        End Set
    End Property

    Public Property Ativo() As Boolean
        Get
            Return Me._Ativo
        End Get
        Set(ByVal value As Boolean)
            Me._Ativo = value
        End Set
    End Property

    Public Property PrecoOriginal() As Decimal
        Get
            Return Me._PrecoOriginal
        End Get
        Set(ByVal value As Decimal)
            Me._PrecoOriginal = value
        End Set
    End Property

    Public Property PrecoVenda() As Decimal
        Get
            Return Me._PrecoVenda
        End Get
        Set(ByVal value As Decimal)
            Me._PrecoVenda = value
        End Set
    End Property

    Public Property DescontoItem() As Decimal
        Get
            Return Me._DescontoItem
        End Get
        Set(ByVal value As Decimal)
            Me._DescontoItem = value
        End Set
    End Property
#End Region

End Class
