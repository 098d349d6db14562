''' <summary>
''' Carries seven Boolean flags, each kept in a private field behind a plain property, so a caller
''' can pass a set of choices in one object. The names pair them as Produto/Desconto,
''' OfertasAtivas/OfertasInativas and DentroPeriodoVigencia/ForaPeriodoVigencia, with
''' TelaSelecaoOferta on its own. Every flag starts as False, and the properties store whatever is
''' assigned without checks.
''' </summary>
Public Class FiltroCadastroFidelidadeWeb

#Region " Variáveis "
    Private _Produto As Boolean
    Private _Desconto As Boolean
    ''' <summary>
    ''' Nothing links a flag to its counterpart: OfertasAtivas and OfertasInativas may both be True
    ''' or both False, and the class leaves the meaning of each combination to the code that reads
    ''' it.
    ''' </summary>
    Private _OfertasAtivas As Boolean
    Private _OfertasInativas As Boolean
    Private _DentroPeriodoVigencia As Boolean
    Private _ForaPeriodoVigencia As Boolean
    Private _TelaSelecaoOferta As Boolean
#End Region

#Region " Propriedades "
    Public Property Produto() As Boolean
        Get
            Return Me._Produto
        End Get
        Set(ByVal value As Boolean)
            Me._Produto = value
        End Set
    End Property

    Public Property Desconto() As Boolean
        Get
            Return Me._Desconto
        End Get
        Set(ByVal value As Boolean)
            Me._Desconto = value
        End Set
    End Property

    Public Property OfertasAtivas() As Boolean
        Get
            Return Me._OfertasAtivas
        End Get
        Set(ByVal value As Boolean)
            Me._OfertasAtivas = value
        End Set
    End Property

    Public Property OfertasInativas() As Boolean
        Get
            Return Me._OfertasInativas
        End Get
        Set(ByVal value As Boolean)
            Me._OfertasInativas = value
        End Set
    End Property

    Public Property DentroPeriodoVigencia() As Boolean
        Get
            Return Me._DentroPeriodoVigencia
        End Get
        Set(ByVal value As Boolean)
            Me._DentroPeriodoVigencia = value
        End Set
    End Property

    Public Property ForaPeriodoVigencia() As Boolean
        Get
            Return Me._ForaPeriodoVigencia
        End Get
        Set(ByVal value As Boolean)
            Me._ForaPeriodoVigencia = value
        End Set
    End Property

    Public Property TelaSelecaoOferta As Boolean
        Get
            Return Me._TelaSelecaoOferta
        End Get
        Set(ByVal value As Boolean)
            Me._TelaSelecaoOferta = value
        End Set
    End Property

#End Region

End Class
