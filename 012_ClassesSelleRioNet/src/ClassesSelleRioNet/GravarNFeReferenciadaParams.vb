' Immutable parameter object that carries the identifying data of a note and of the original note
' it refers to, together with two flags and the model, series and sub-series codes. Values are set
' only through the constructor and read through read-only properties, so one instance can be
' passed between methods without being changed.
Namespace ClassesMisterChefNet
Public Class GravarNFeReferenciadaParams

    Private _numeroNfe As Long
    Public ReadOnly Property NumeroNfe() As Long
        Get
            Return _numeroNfe
        End Get
    End Property

    ''' <summary>
    ''' This date is kept as the text given, while DataNfeOriginal is a Date. Callers therefore
    ''' format this one themselves.
    ''' </summary>
    Private _dataNfe As String
    Public ReadOnly Property DataNfe() As String
        Get
            Return _dataNfe
        End Get
    End Property

    Private _codigoFornecedor As String
    Public ReadOnly Property CodigoFornecedor() As String
        Get
            Return _codigoFornecedor
        End Get
    End Property

    Private _numeroNfeOriginal As Long
    Public ReadOnly Property NumeroNfeOriginal() As Long
        Get
            Return _numeroNfeOriginal
        End Get
    End Property

    Private _dataNfeOriginal As Date
    Public ReadOnly Property DataNfeOriginal() As Date
        Get
            Return _dataNfeOriginal
        End Get
    End Property

    ''' <summary>
    ''' The field and property names differ here, and likewise for _emitente and EmitenteNfe. The
    ''' constructor's parameter order decides which flag lands where.
    ''' </summary>
    Private _tipoOperacao As Boolean
    Public ReadOnly Property TipoOperacaoNfe() As Boolean
        Get
            Return _tipoOperacao
        End Get
    End Property

    Private _emitente As Boolean
    Public ReadOnly Property EmitenteNfe() As Boolean
        Get
            Return _emitente
        End Get
    End Property

    Private _codigoModeloNfe As String
    Public ReadOnly Property CodigoModeloNfe() As String
        Get
            Return _codigoModeloNfe
        End Get
    End Property

    Private _serieNfe As String
    Public ReadOnly Property SerieNfe() As String
        Get
            Return _serieNfe
        End Get
    End Property

    Private _subSerieNfe As String
    Public ReadOnly Property SubSerieNfe() As String
        Get
            Return _subSerieNfe
        End Get
    End Property

    ''' <summary>
    ''' Copies every argument unchanged and checks none of them, so Nothing or empty strings are
    ''' stored as given.
    ''' </summary>
    Public Sub New(ByVal numeroNfe As Long,
                   ByVal dataNfe As String,
                   ByVal codigoFornecedor As String,
                   ByVal numeroNfeOriginal As Long,
                   ByVal dataNfeOriginal As Date,
                   ByVal tipoOperacao As Boolean,
                   ByVal emitente As Boolean,
                   ByVal codigoModeloNfe As String,
                   ByVal serieNfe As String,
                   ByVal subSerieNfe As String
                   )
        _numeroNfe = numeroNfe
        _dataNfe = dataNfe
        _codigoFornecedor = codigoFornecedor
        _numeroNfeOriginal = numeroNfeOriginal
        _dataNfeOriginal = dataNfeOriginal
        _tipoOperacao = tipoOperacao
        _emitente = emitente
        _codigoModeloNfe = codigoModeloNfe
        _serieNfe = serieNfe
        _subSerieNfe = subSerieNfe

    End Sub

End Class
End Namespace
