''' <summary>
''' Classe que persiste os produtos de um grupo de happy hour, 
''' não adicionado, em carrinho de venda de balcão
''' </summary>
''' <remarks></remarks>
Public Class ProdutoHappyHourPendente
    ''' <summary>
    ''' Codes, quantity and counter are kept as String, so they must be parsed before any arithmetic
    ''' or numeric comparison. They are Nothing until set.
    ''' </summary>
    Private _CodigoProduto As String
    Private _Quantidade As String
    ''' <summary>
    ''' String here, while TransferenciaHappyHourFilho keeps ContadorUnicoPai as Integer. Comparing
    ''' the two needs conversion.
    ''' </summary>
    Private _ContadorUnicoProdutoPrincipalHappyHour As String
    Private _CodProdutoPrincipalHappyHour As String
    ''' <summary>
    ''' Decimal default 0 means no happy hour discount is applied until this is set.
    ''' </summary>
    Private _DescontoItemHappyHourPendente As Decimal
    ''' <summary>
    ''' Stored as text, so grouping compares strings. Every adicional of an item must be given the
    ''' same textual form of the GUID, or removing them together will miss some.
    ''' </summary>
    Private _GuidAdicionalItemHappyHourPendente As String

    ''' <summary>
    ''' Codigo do produto. Pode ser um produto normal, ou um produto pai ou filho de uma estrutura
    ''' </summary>
    ''' <value>Código do Produto</value>
    ''' <returns>Código do Produto</returns>
    ''' <remarks></remarks>
    Public Property CodigoProduto() As String
        Get
            Return Me._CodigoProduto
        End Get
        Set(ByVal value As String)
            Me._CodigoProduto = value
        End Set
    End Property

    ''' <summary>   
    ''' Quantidade do produto para este lançamento
    ''' </summary>
    ''' <value>Quantidade do Produto</value>
    ''' <returns>Quantidade do Produto</returns>
    ''' <remarks></remarks>
    Public Property Quantidade() As String
        Get
            Return Me._Quantidade
        End Get
        Set(ByVal value As String)
            Me._Quantidade = value
        End Set
    End Property

    ''' <summary>
    ''' Propriedade que identifica ao qual DETALHEGRUPOSHAPPY o produto pertence.
    ''' Cada DETALHEGRUPOSHAPPY possui um campo CONTADORUNICO
    ''' </summary>
    ''' <value>Contador Unico o  produto pai/principal do happy hour.</value>
    ''' <returns>Contador Unico do Produto Principal do Happy Hour</returns>
    ''' <remarks></remarks>
    Public Property ContadorUnicoProdutoPrincipalHappyHour() As String
        Get
            Return Me._ContadorUnicoProdutoPrincipalHappyHour
        End Get
        Set(ByVal value As String)
            Me._ContadorUnicoProdutoPrincipalHappyHour = value
        End Set
    End Property

    ''' <summary>
    ''' Codigo que retorna o proudto principal do happy hour
    ''' </summary>
    ''' <value>Código do Produto Principal do Happy Hour</value>
    ''' <returns>Código do Produto Principal do Happy Hour</returns>
    ''' <remarks></remarks>
    Public Property CodProdutoPrincipalHappyHour() As String
        Get
            Return Me._CodProdutoPrincipalHappyHour
        End Get
        Set(ByVal value As String)
            Me._CodProdutoPrincipalHappyHour = value
        End Set
    End Property

    ''' <summary>
    ''' Percentual de desconto proveniente do happy hour , calculado
    ''' </summary>
    ''' <value>Percentual de desconto proveniente do happy hour</value>
    ''' <returns>Percentual de desconto proveniente do happy hour</returns>
    ''' <remarks></remarks>
    Public Property DescontoItemHappyHourPendente() As Decimal
        Get
            Return Me._DescontoItemHappyHourPendente
        End Get
        Set(ByVal value As Decimal)
            Me._DescontoItemHappyHourPendente = value
        End Set
    End Property

    ''' <summary>
    ''' Propriedade que retorna um GUID de agrupamento.
    ''' Todas os adicionais de um item, terão o mesmo GUID, para efeito de remocao de carrinho de venda
    ''' </summary>
    ''' <value>Guid de Agrupamento dos adicionais de um item</value>
    ''' <returns>Guid de Agrupamento dos adicionais de um item</returns>
    ''' <remarks></remarks>
    Public Property GuidAdicionalItemHappyHourPendente() As String
        Get
            Return Me._GuidAdicionalItemHappyHourPendente
        End Get
        Set(ByVal value As String)
            Me._GuidAdicionalItemHappyHourPendente = value
        End Set
    End Property

End Class
