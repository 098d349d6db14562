' A plain container of seven string properties with no constructor, logic or validation, so each
' value starts as Nothing and holds whatever a caller assigns. Nothing here formats, trims or
' checks the values, so their length, padding and date form are left to the code that reads them.
Namespace ClassesMisterChefNet
Public Class DadosECFLoja

    Private _NumeroSerie As String
    Public Property NumeroSerie() As String
        Get
            Return _NumeroSerie
        End Get
        Set(ByVal value As String)
            _NumeroSerie = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as text rather than a date, so no date format is enforced when it is set.
    ''' </summary>
    Private _UltimaData As String
    Public Property UltimaData() As String
        Get
            Return _UltimaData
        End Get
        Set(ByVal value As String)
            _UltimaData = value
        End Set
    End Property

    Private _CNIEE As String
    Public Property CNIEE() As String
        Get
            Return _CNIEE
        End Get
        Set(ByVal value As String)
            _CNIEE = value
        End Set
    End Property

    Private _Tipo As String
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set(ByVal value As String)
            _Tipo = value
        End Set
    End Property

    Private _Marca As String
    Public Property Marca() As String
        Get
            Return _Marca
        End Get
        Set(ByVal value As String)
            _Marca = value
        End Set
    End Property

    Private _Modelo As String
    Public Property Modelo() As String
        Get
            Return _Modelo
        End Get
        Set(ByVal value As String)
            _Modelo = value
        End Set
    End Property

    ''' <summary>
    ''' Holds text only; no version comparison or parsing happens in this class.
    ''' </summary>
    Private _VersaoSB As String
    Public Property VersaoSB() As String
        Get
            Return _VersaoSB
        End Get
        Set(ByVal value As String)
            _VersaoSB = value
        End Set
    End Property


    
End Class
End Namespace
