' Builds one fixed-width "E" detail line for a direct-debit file. Callers fill the properties, and
' ToString uppercases, pads and joins them in a fixed order. The record letter and the 20-space
' reserved block are set at construction and are only exposed read-only. Fields from Cabecalho
' through ReceberEmail are never written to the line; they only carry related data alongside the
' record. With an 8-character due date and a one-digit movement code, the line is 150 characters
' long, and each field sits at the offset RegistroF reads back.
Namespace DebitoAutomatico.Classes
Public Class RegistroE

    ''' <summary>
    ''' Record type letter; with no setter, every instance writes "E" as the first character of its
    ''' line.
    ''' </summary>
    Private _codigoRegistro As String = "E"
    ''' <summary>
    ''' Always 20 spaces, written as the reserved block just before the movement code.
    ''' </summary>
    Private _reservadoParaFuturo As String = New String(" "c, 20)

    Private _IdentificacaoClienteNaEmpresa As String
    Private _AgenciaParaDebito As String
    Private _IdentificacaoClienteNoBanco As String
    Private _DataVencimento As String
    ''' <summary>
    ''' Kept as a Decimal here; ToString turns it into 15 digits with two implied decimals.
    ''' </summary>
    Private _ValorDebito As Decimal
    Private _CodigoMoeda As String
    Private _UsoDaEmpresa As String
    ''' <summary>
    ''' Written last and without padding, so any value above 9 makes the line longer than the
    ''' layout.
    ''' </summary>
    Private _CodigoMovimento As Integer
    ''' <summary>
    ''' Holds a RegistroA instance; ToString does not use it.
    ''' </summary>
    Private _Cabecalho As RegistroA
    Private _EmailLoja As String
    Private _NomeFranqueado As String
    Private _Periodo As String
    Private _CodigoTaxa As EnumTipoTaxa
    Private _IdControleRemessa As Integer
    Private _CodigoLoja As Integer
    Private _NomeLoja As String
    Private _ReceberEmail As Boolean

    Public ReadOnly Property CodigoRegistro() As String
        Get
            Return _codigoRegistro
        End Get
    End Property
    Public Property IdentificacaoClienteNaEmpresa() As String
        Get
            Return _IdentificacaoClienteNaEmpresa
        End Get
        Set(ByVal value As String)
            _IdentificacaoClienteNaEmpresa = value
        End Set
    End Property

    Public Property AgenciaParaDebito() As String
        Get
            Return _AgenciaParaDebito
        End Get
        Set(ByVal value As String)
            _AgenciaParaDebito = value
        End Set
    End Property

    Public Property IdentificacaoClienteNoBanco() As String
        Get
            Return _IdentificacaoClienteNoBanco
        End Get
        Set(ByVal value As String)
            _IdentificacaoClienteNoBanco = value
        End Set
    End Property

    Public Property DataVencimento() As String
        Get
            Return _DataVencimento
        End Get
        Set(ByVal value As String)
            _DataVencimento = value
        End Set
    End Property

    Public Property ValorDebito() As Decimal
        Get
            Return _ValorDebito
        End Get
        Set(ByVal value As Decimal)
            _ValorDebito = value
        End Set
    End Property

    Public Property CodigoMoeda() As String
        Get
            Return _CodigoMoeda
        End Get
        Set(ByVal value As String)
            _CodigoMoeda = value
        End Set
    End Property

    Public Property UsoDaEmpresa() As String
        Get
            Return _UsoDaEmpresa
        End Get
        Set(ByVal value As String)
            _UsoDaEmpresa = value
        End Set
    End Property

    Public ReadOnly Property ReservadoParaFuturo() As String
        Get
            Return _reservadoParaFuturo
        End Get
    End Property

    Public Property CodigoMovimento() As Integer
        Get
            Return _CodigoMovimento
        End Get
        Set(ByVal value As Integer)
            _CodigoMovimento = value
        End Set
    End Property

    Public Property Cabecalho() As RegistroA
        Get
            Return _Cabecalho
        End Get
        Set(ByVal value As RegistroA)
            _Cabecalho = value
        End Set
    End Property

    Public Property EmailLoja() As String
        Get
            Return _EmailLoja
        End Get
        Set(ByVal value As String)
            _EmailLoja = value
        End Set
    End Property

    Public Property NomeFranqueado() As String
        Get
            Return _NomeFranqueado
        End Get
        Set(ByVal value As String)
            _NomeFranqueado = value
        End Set
    End Property

    Public Property Periodo() As String
        Get
            Return _Periodo
        End Get
        Set(ByVal value As String)
            _Periodo = value
        End Set
    End Property

    Public Property CodigoTaxa() As EnumTipoTaxa
        Get
            Return _CodigoTaxa
        End Get
        Set(ByVal value As EnumTipoTaxa)
            _CodigoTaxa = value
        End Set
    End Property

    Public Property IdControleRemessa() As Integer
        Get
            Return _IdControleRemessa
        End Get
        Set(ByVal value As Integer)
            _IdControleRemessa = value
        End Set
    End Property

    Public Property CodigoLoja() As Integer
        Get
            Return _CodigoLoja
        End Get
        Set(ByVal value As Integer)
            _CodigoLoja = value
        End Set
    End Property

    Public Property NomeLoja() As String
        Get
            Return _NomeLoja
        End Get
        Set(ByVal value As String)
            _NomeLoja = value
        End Set
    End Property

    Public Property ReceberEmail() As Boolean
        Get
            Return _ReceberEmail
        End Get
        Set(ByVal value As Boolean)
            _ReceberEmail = value
        End Set
    End Property
    ''' <summary>
    ''' Alignment such as {1, -25} left-aligns and pads with spaces but never truncates, so a longer
    ''' value shifts every field after it. Each string passed through ToUpper must not be Nothing,
    ''' or the call throws NullReferenceException. DataVencimento is inserted as-is with no width,
    ''' so its length must already fit the layout.
    ''' </summary>
    Public Overrides Function ToString() As String
        ' The amount is formatted with 13 integer digits and 2 decimal digits, and then both
        ' separators are removed, so the result does not depend on the culture. For example,
        ' 123.45 becomes "0000000000123.45" and then "000000000012345".
        Return String.Format("{0}{1, -25}{2, -4}{3, -14}{4}{5}{6, -2}{7, -60}{8, -20}{9}",
                             CodigoRegistro.ToUpper(),
                             IdentificacaoClienteNaEmpresa.ToUpper(),
                             AgenciaParaDebito.ToUpper(),
                             IdentificacaoClienteNoBanco.ToUpper(),
                             DataVencimento,
                             ValorDebito.ToString("0000000000000.00").Replace(",", "").Replace(".", ""),
                             CodigoMoeda.ToUpper(),
                             UsoDaEmpresa.ToUpper(),
                             ReservadoParaFuturo.ToUpper(),
                             CodigoMovimento)
    End Function
End Class


End Namespace
