' Represents one S2 record and turns it into a single text line. The record holds the Cnpj,
' DataAbertura, HoraAbertura, Situacao and ValorTotal values plus the CooConferenciaMesa,
' NumeroFabricacaoEcfRG, CooCupomFiscal and NumeroFabricacaoEcfCF values. Values arrive either
' through the property setters or through the nine-argument constructor, and GerarTextoFormatado
' reads them back through the properties to build the line. Unlike S3 and U1, this record applies
' no widths, padding or cleaning, so text fields appear exactly as stored and ValorTotal in its
' default decimal text.
Namespace ClassesMisterChefNet
Public Class S2
#Region "Atributos"
    ''' <summary>
    ''' The record type is fixed here and exposed read-only, so the line built by
    ''' GerarTextoFormatado starts with "S2" for every instance.
    ''' </summary>
    Private _tipoRegistro As String = "S2"
    Private _Cnpj As String
    Private _DataAbertura As String
    Private _HoraAbertura As String
    Private _Situacao As String
    Private _ValorTotal As Decimal
    Private _CooConferenciaMesa As String
    Private _NumeroFabricacaoEcfRG As String
    Private _CooCupomFiscal As String
    Private _NumeroFabricacaoEcfCF As String
#End Region

#Region "Propriedades"
    Public ReadOnly Property TipoRegistro() As String
        Get
            Return _tipoRegistro
        End Get
        ' não tem set, não consegue alterar
    End Property

    Public Property Cnpj() As String
        Get
            Return _Cnpj
        End Get
        Set(ByVal value As String)
            _Cnpj = value
        End Set
    End Property

    Public Property DataAbertura() As String
        Get
            Return _DataAbertura
        End Get
        Set(ByVal value As String)
            _DataAbertura = value
        End Set
    End Property

    Public Property HoraAbertura() As String
        Get
            Return _HoraAbertura
        End Get
        Set(ByVal value As String)
            _HoraAbertura = value
        End Set
    End Property

    Public Property Situacao() As String
        Get
            Return _Situacao
        End Get
        Set(ByVal value As String)
            _Situacao = value
        End Set
    End Property

    Public Property ValorTotal() As Decimal
        Get
            Return _ValorTotal
        End Get
        Set(ByVal value As Decimal)
            _ValorTotal = value
        End Set
    End Property

    Public Property CooConferenciaMesa() As String
        Get
            Return _CooConferenciaMesa
        End Get
        Set(ByVal value As String)
            _CooConferenciaMesa = value
        End Set
    End Property

    Public Property NumeroFabricacaoEcfRG() As String
        Get
            Return _NumeroFabricacaoEcfRG
        End Get
        Set(ByVal value As String)
            _NumeroFabricacaoEcfRG = value
        End Set
    End Property

    Public Property CooCupomFiscal() As String
        Get
            Return _CooCupomFiscal
        End Get
        Set(ByVal value As String)
            _CooCupomFiscal = value
        End Set
    End Property

    Public Property NumeroFabricacaoEcfCF() As String
        Get
            Return _NumeroFabricacaoEcfCF
        End Get
        Set(ByVal value As String)
            _NumeroFabricacaoEcfCF = value
        End Set
    End Property
#End Region

#Region "Construtores"
    ''' <summary>
    ''' Leaves every String property Nothing and ValorTotal at 0 until they are set. String.Format
    ''' writes Nothing as an empty string, so an unfilled S2 still produces a line, only a shorter
    ''' one.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The parameter order matches the order in which GerarTextoFormatado writes the fields, so a
    ''' positional call lines up with the output.
    ''' </summary>
    Public Sub New(ByVal pCnpj As String, _
                   ByVal pDataAbertura As String, _
                   ByVal pHoraAbertura As String, _
                   ByVal pSituacao As String, _
                   ByVal pValorTotal As Decimal, _
                   ByVal pCooConferenciaMesa As String, _
                   ByVal pNumeroFabricacaoEcfRG As String, _
                   ByVal pCooCupomFiscal As String, _
                   ByVal pNumeroFabricacaoEcfCF As String)

        Cnpj = pCnpj
        DataAbertura = pDataAbertura
        HoraAbertura = pHoraAbertura
        Situacao = pSituacao
        ValorTotal = pValorTotal
        CooConferenciaMesa = pCooConferenciaMesa
        NumeroFabricacaoEcfRG = pNumeroFabricacaoEcfRG
        CooCupomFiscal = pCooCupomFiscal
        NumeroFabricacaoEcfCF = pNumeroFabricacaoEcfCF
    End Sub

#End Region

    ''' <summary>
    ''' Método responsável por gerar uma linha de texto para o registro S2
    ''' </summary>
    Public Function GerarTextoFormatado() As String
        ' The ten placeholders have no alignment or format specifiers, so the fields are simply
        ' concatenated and the line length varies with the data. A reader cannot split the line by
        ' fixed positions unless the caller supplies strings that are already sized.
        Const FORMATO As String = "{0}{1}{2}{3}{4}{5}{6}{7}{8}{9}"

        ' ValorTotal is a Decimal formatted with the current culture and it keeps its scale. For
        ' example, 10.50D is written as 10.50 under an invariant culture or 10,50 under pt-BR,
        ' with no zero padding.
        Return String.Format(FORMATO, _
                             TipoRegistro, _
                             Cnpj, _
                             DataAbertura, _
                             HoraAbertura, _
                             Situacao, _
                             ValorTotal, _
                             CooConferenciaMesa, _
                             NumeroFabricacaoEcfRG, _
                             CooCupomFiscal, _
                             NumeroFabricacaoEcfCF)
    End Function
End Class
End Namespace
