' A mutable data holder: each property reads and writes its own private field with no validation,
' conversion or events, so whatever a caller stores is returned unchanged. TEFDLL is the only
' derived member. It has no field of its own and turns the TefPorDll flag into an integer each
' time it is read.
Namespace ClassesMisterChefNet
Public Class CartaoCredito

#Region "Propiedades y Atributos "

    'Atributos o Campos
    Private _CartaoCod As String
    Private _CartaoNome As String
    ''' <summary>
    ''' Values, day counts, discounts and surcharges are kept as text. Nothing here parses or checks
    ''' them, so callers must convert them and handle empty or Nothing values themselves.
    ''' </summary>
    Private _CartaoValor As String
    Private _CartaoDias As String
    Private _CartaoDesconto As String
    Private _Credito As String
    Private _CartaoValorAcrescimo As String
    Private _RecebimentoComanda As Boolean
    ''' <summary>
    ''' NsuTef and TotalConta start at zero on a new instance until a caller sets them.
    ''' </summary>
    Private _NsuTef As Int64
    Private _TotalConta As Decimal
    Private _Sinal As Boolean
    ''' <summary>
    ''' All Boolean flags start as False, so a new instance reports TefPorDll False and TEFDLL 0.
    ''' </summary>
    Private _TefPorDll As Boolean
    'Propiedades

    Public Property CartaoCod() As String
        Get
            Return _CartaoCod
        End Get
        Set(ByVal value As String)
            _CartaoCod = value
        End Set
    End Property

    Public Property CartaoNome() As String
        Get
            Return _CartaoNome
        End Get
        Set(ByVal value As String)
            _CartaoNome = value
        End Set
    End Property

    Public Property CartaoValor() As String
        Get
            Return _CartaoValor
        End Get
        Set(ByVal value As String)
            _CartaoValor = value
        End Set
    End Property

    Public Property CartaoDias() As String
        Get
            Return _CartaoDias
        End Get
        Set(ByVal value As String)
            _CartaoDias = value
        End Set
    End Property

    Public Property CartaoDesconto() As String
        Get
            Return _CartaoDesconto
        End Get
        Set(ByVal value As String)
            _CartaoDesconto = value
        End Set
    End Property

    Public Property Credito() As String
        Get
            Return _Credito
        End Get
        Set(ByVal value As String)
            _Credito = value
        End Set
    End Property

    Public Property CartaoValorAcrescimo() As String
        Get
            Return _CartaoValorAcrescimo
        End Get
        Set(ByVal value As String)
            _CartaoValorAcrescimo = value
        End Set
    End Property

    Public Property RecebimentoComanda() As Boolean
        Get
            Return _RecebimentoComanda
        End Get
        Set(ByVal value As Boolean)
            _RecebimentoComanda = value
        End Set
    End Property

    Public Property NsuTef() As Int64
        Get
            Return _NsuTef
        End Get
        Set(ByVal value As Int64)
            _NsuTef = value
        End Set
    End Property
    Public Property TotalConta() As Decimal
        Get
            Return _TotalConta
        End Get
        Set(ByVal value As Decimal)
            _TotalConta = value
        End Set
    End Property
    Public Property Sinal() As Boolean
        Get
            Return _Sinal
        End Get
        Set(ByVal value As Boolean)
            _Sinal = value
        End Set
    End Property

    Public Property TefPorDll() As Boolean
        Get
            Return _TefPorDll
        End Get
        Set(ByVal value As Boolean)
            _TefPorDll = value
        End Set
    End Property

    ' TefPorDll as the payment screen compares it: 1 for a TEF DLL card, 0 otherwise.
    Public ReadOnly Property TEFDLL() As Integer
        Get
            ' The value is computed from _TefPorDll on every read, so it cannot drift from
            ' TefPorDll. Setting TefPorDll to True makes the next read return 1.
            Return If(_TefPorDll, 1, 0)
        End Get
    End Property

#End Region

End Class
End Namespace
