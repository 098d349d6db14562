' Holds the values for one receipt emission as a plain data object: string amounts, one Object
' amount, a Decimal, a DataTable of items, recipient text fields, two Integer codes, two Boolean
' flags and a Friend text field. Every property stores and returns its backing field unchanged,
' with no validation, conversion or rule linking one member to another. Nothing ties any amount to
' the item table or to the other amounts. Values stay on the instance until overwritten, no order
' of assignment is needed, and whatever reads the object must handle members left unset.
Namespace ClassesMisterChefNet
''' <summary>
''' Values for issuing one electronic tax receipt. Most amounts are strings, so callers must format
''' and parse them. Only ValorAproxTribOlhoNoImposto is a Decimal.
''' </summary>
Public Class EmissaoCFe

#Region "Propriedades"

    ''' <summary>
    ''' This is a Friend field rather than a property, so only code in this assembly can read or set
    ''' it.
    ''' </summary>
    Friend ObservacaoFisco As String

    ''' <summary>
    ''' The getter returns exactly what was last set, including Nothing or an empty string, so code
    ''' that adds up the string amounts must treat both cases itself; "12,50" and "12.50" are both
    ''' stored as given, and only a later parse under some culture decides which number each means.
    ''' </summary>
    Private _ValorDinheiro As String
    Public Property ValorDinheiro() As String
        Get
            Return _ValorDinheiro
        End Get
        Set(ByVal value As String)
            _ValorDinheiro = value
        End Set
    End Property

    ''' <summary>
    ''' There is no check that the text is numeric or non-negative, so a value such as "abc" is
    ''' accepted here and fails only where it is parsed.
    ''' </summary>
    Private _ValorCheque As String
    Public Property ValorCheque() As String
        Get
            Return _ValorCheque
        End Get
        Set(ByVal value As String)
            _ValorCheque = value
        End Set
    End Property

    ''' <summary>
    ''' This field is declared without As, so its type is Object. ValorCartoes accepts any value,
    ''' not only a string like the other amounts.
    ''' </summary>
    Private _ValorCartoes
    ''' <summary>
    ''' A reader must test or convert the runtime type before doing arithmetic, because a Decimal, a
    ''' String or any other object may have been stored and is returned as it was set.
    ''' </summary>
    Public Property ValorCartoes() As Object
        Get
            Return _ValorCartoes
        End Get
        Set(ByVal value As Object)
            _ValorCartoes = value
        End Set
    End Property

    Private _ValorTicket As String
    Public Property ValorTicket() As String
        Get
            Return _ValorTicket
        End Get
        Set(ByVal value As String)
            _ValorTicket = value
        End Set
    End Property

    Private _ValorContraVale As String
    Public Property ValorContraVale() As String
        Get
            Return _ValorContraVale
        End Get
        Set(ByVal value As String)
            _ValorContraVale = value
        End Set
    End Property

    Private _ValorAssinada As String
    Public Property ValorAssinada() As String
        Get
            Return _ValorAssinada
        End Get
        Set(ByVal value As String)
            _ValorAssinada = value
        End Set
    End Property

    Private _ValorCortesia As String
    Public Property ValorCortesia() As String
        Get
            Return _ValorCortesia
        End Get
        Set(ByVal value As String)
            _ValorCortesia = value
        End Set
    End Property

    ''' <summary>
    ''' DescontoSubtotal is kept apart from the other amounts; whether it is applied before or after
    ''' the charges below is decided only by the code that reads this object.
    ''' </summary>
    Private _DescontoSubtotal As String
    Public Property DescontoSubtotal() As String
        Get
            Return _DescontoSubtotal
        End Get
        Set(ByVal value As String)
            _DescontoSubtotal = value
        End Set
    End Property

    Private _Servico As String
    Public Property Servico() As String
        Get
            Return _Servico
        End Get
        Set(ByVal value As String)
            _Servico = value
        End Set
    End Property

    Private _Consumacao As String
    Public Property Consumacao() As String
        Get
            Return _Consumacao
        End Get
        Set(ByVal value As String)
            _Consumacao = value
        End Set
    End Property

    Private _TaxaEntrega As String
    Public Property TaxaEntrega() As String
        Get
            Return _TaxaEntrega
        End Get
        Set(ByVal value As String)
            _TaxaEntrega = value
        End Set
    End Property

    Private _Acrescimo As String
    Public Property Acrescimo() As String
        Get
            Return _Acrescimo
        End Get
        Set(ByVal value As String)
            _Acrescimo = value
        End Set
    End Property

    ''' <summary>
    ''' Diferenca and DiferencaDinheiro are independent fields, so setting one never updates the
    ''' other, and a caller that derives one from the other must set both.
    ''' </summary>
    Private _Diferenca As String
    Public Property Diferenca() As String
        Get
            Return _Diferenca
        End Get
        Set(ByVal value As String)
            _Diferenca = value
        End Set
    End Property

    Private _DiferencaDinheiro As String
    Public Property DiferencaDinheiro() As String
        Get
            Return _DiferencaDinheiro
        End Get
        Set(ByVal value As String)
            _DiferencaDinheiro = value
        End Set
    End Property

    ''' <summary>
    ''' Being a Decimal, this reads 0 until it is set, while the string amounts read Nothing.
    ''' </summary>
    Private _ValorAproxTribOlhoNoImposto As Decimal
    ''' <summary>
    ''' Unlike the string amounts this needs no parsing, but a value that was never set cannot be
    ''' told apart from a computed 0.
    ''' </summary>
    Public Property ValorAproxTribOlhoNoImposto() As Decimal
        Get
            Return _ValorAproxTribOlhoNoImposto
        End Get
        Set(ByVal value As Decimal)
            _ValorAproxTribOlhoNoImposto = value
        End Set
    End Property

    ''' <summary>
    ''' The property holds the DataTable reference it is given. Changes made to that table elsewhere
    ''' are seen here, and it is Nothing until assigned.
    ''' </summary>
    Private _Itens As System.Data.DataTable
    ''' <summary>
    ''' The table's columns are neither defined nor checked here, so assigning a table with another
    ''' schema succeeds and any mismatch shows only when its rows are read.
    ''' </summary>
    Public Property Itens() As System.Data.DataTable
        Get
            Return _Itens
        End Get
        Set(ByVal value As System.Data.DataTable)
            _Itens = value
        End Set
    End Property


    ''' <summary>
    ''' Free text is stored as given, with no length limit or trimming applied here.
    ''' </summary>
    Private _InformacaoAdicional As String
    Public Property InformacaoAdicional() As String
        Get
            Return _InformacaoAdicional
        End Get
        Set(ByVal value As String)
            _InformacaoAdicional = value
        End Set
    End Property

    Private _TipoPessoa As String
    Public Property TipoPessoa() As String
        Get
            Return _TipoPessoa
        End Get
        Set(ByVal value As String)
            _TipoPessoa = value
        End Set
    End Property

    ''' <summary>
    ''' The value is kept as typed, with no check of length, digits or punctuation, and nothing here
    ''' makes it agree with TipoPessoa.
    ''' </summary>
    Private _CpfCnpjDestinatario As String
    Public Property CpfCnpjDestinatario() As String
        Get
            Return _CpfCnpjDestinatario
        End Get
        Set(ByVal value As String)
            _CpfCnpjDestinatario = value
        End Set
    End Property

    Private _NomeDestinatario As String
    Public Property NomeDestinatario() As String
        Get
            Return _NomeDestinatario
        End Get
        Set(ByVal value As String)
            _NomeDestinatario = value
        End Set
    End Property

    ''' <summary>
    ''' These codes are Integers, so they read 0 when never set.
    ''' </summary>
    Private _CodigoCliente As Integer
    ''' <summary>
    ''' A code of 0 looks the same as a code never assigned, so a reader that must tell them apart
    ''' needs some other signal.
    ''' </summary>
    Public Property CodigoCliente() As Integer
        Get
            Return _CodigoCliente
        End Get
        Set(ByVal value As Integer)
            _CodigoCliente = value
        End Set
    End Property

    Private _CodigoLojaCliente As Integer
    Public Property CodigoLojaCliente() As Integer
        Get
            Return _CodigoLojaCliente
        End Get
        Set(ByVal value As Integer)
            _CodigoLojaCliente = value
        End Set
    End Property

    ''' <summary>
    ''' Typed as String rather than Guid, this accepts any text, and two renderings of the same Guid
    ''' in different formats, such as with or without braces or hyphens, will not compare equal as
    ''' strings.
    ''' </summary>
    Private _GuidVendaGravar As String
    Public Property GuidVendaGravar() As String
        Get
            Return _GuidVendaGravar
        End Get
        Set(ByVal value As String)
            _GuidVendaGravar = value
        End Set
    End Property

    ''' <summary>
    ''' These flags read False until set.
    ''' </summary>
    Private _EntregaADomicilio As Boolean
    Public Property EntregaADomicilio() As Boolean
        Get
            Return _EntregaADomicilio
        End Get
        Set(ByVal value As Boolean)
            _EntregaADomicilio = value
        End Set
    End Property

    Private _ImpressoReduzido As Boolean
    Public Property ImpressoReduzido() As Boolean
        Get
            Return _ImpressoReduzido
        End Get
        Set(ByVal value As Boolean)
            _ImpressoReduzido = value
        End Set
    End Property

    ''' <summary>
    ''' No list of allowed values is enforced, so any text, including Nothing, can be stored.
    ''' </summary>
    Private _RegimeLoja As String
    Public Property RegimeLoja() As String
        Get
            Return _RegimeLoja
        End Get
        Set(ByVal value As String)
            _RegimeLoja = value
        End Set
    End Property


#End Region
End Class
End Namespace
