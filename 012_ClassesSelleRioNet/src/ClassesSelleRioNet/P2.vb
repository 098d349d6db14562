' Holds one item's data (seven strings and two Decimals) and writes it as one fixed-width line
' that starts with the record code "P2". Both constructors set that code, and the second also
' fills all nine data properties. The first five fields use the same layout as E2: the code, a
' 14-character zero-padded Cnpj, Codigo in 14, Descricao in 50 and Unidade in 6.
' GerarTextoFormatado reads the properties when it is called and joins them with no separators.
Namespace ClassesMisterChefNet
Public Class P2

    Sub New()
        _tipoRegistro = "P2"
    End Sub

    Sub New(ByVal pCnpj As String, ByVal pCodigo As String, ByVal pDescricao As String, ByVal pUnidade As String, _
            ByVal pIat As String, ByVal pIppt As String, ByVal pSituacaoTributaria As String, ByVal pAliquota As Decimal, _
            ByVal pValorUnitario As Decimal)

        _tipoRegistro = "P2"
        Cnpj = pCnpj
        Codigo = pCodigo
        Descricao = pDescricao
        Unidade = pUnidade
        Iat = pIat
        Ippt = pIppt
        SituacaoTributaria = pSituacaoTributaria
        Aliquota = pAliquota
        ValorUnitario = pValorUnitario

    End Sub

    ''' <summary>
    ''' Set only in the constructors and never changed afterward, so every line starts with "P2".
    ''' </summary>
    Private _tipoRegistro As String
    Public ReadOnly Property TipoRegistro() As String
        Get
            Return _tipoRegistro
        End Get
    End Property

    Private _Cnpj As String
    Public Property Cnpj() As String
        Get
            Return _Cnpj
        End Get
        Set(ByVal value As String)
            _Cnpj = value
        End Set
    End Property

    Private _Codigo As String
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property

    Private _Descricao As String
    Public Property Descricao() As String
        Get
            Return _Descricao
        End Get
        Set(ByVal value As String)
            _Descricao = value
        End Set
    End Property

    Private _Unidade As String
    Public Property Unidade() As String
        Get
            Return _Unidade
        End Get
        Set(ByVal value As String)
            _Unidade = value
        End Set
    End Property

    Private _Iat As String
    Public Property Iat() As String
        Get
            Return _Iat
        End Get
        Set(ByVal value As String)
            _Iat = value
        End Set
    End Property

    Private _Ippt As String
    Public Property Ippt() As String
        Get
            Return _Ippt
        End Get
        Set(ByVal value As String)
            _Ippt = value
        End Set
    End Property

    Private _SituacaoTributaria As String
    Public Property SituacaoTributaria() As String
        Get
            Return _SituacaoTributaria
        End Get
        Set(ByVal value As String)
            _SituacaoTributaria = value
        End Set
    End Property

    ''' <summary>
    ''' Passes through ToString, FormataPreco and LimparTexto before it is zero-padded to four
    ''' characters, so the digits written come from those steps, not from the Decimal itself.
    ''' </summary>
    Private _Aliquota As Decimal
    Public Property Aliquota() As Decimal
        Get
            Return _Aliquota
        End Get
        Set(ByVal value As Decimal)
            _Aliquota = value
        End Set
    End Property

    Private _ValorUnitario As Decimal
    Public Property ValorUnitario() As Decimal
        Get
            Return _ValorUnitario
        End Get
        Set(ByVal value As Decimal)
            _ValorUnitario = value
        End Set
    End Property

    ''' <summary>
    ''' Iat, Ippt and SituacaoTributaria have no width and go in as stored, so their combined length
    ''' decides where the two Decimal fields start. Both Decimals are converted, cleaned and then
    ''' padded with PadLeft: a cleaned Aliquota of "18" gives "0018", and a cleaned ValorUnitario of
    ''' "1999" gives "000000001999". D4, D12 and D14 do not apply to string arguments, so PadLeft
    ''' alone sets those widths, and a longer value is not cut. Within the widths, the line is 102
    ''' characters plus the lengths of the three unpadded strings.
    ''' </summary>
    Function GerarTextoFormatado() As String
        Dim formatoA01 As String = "{0}" _
                               & "{1:D14}" _
                               & "{2,-14}" _
                               & "{3,-50}" _
                               & "{4,-6}" _
                               & "{5}" _
                               & "{6}" _
                               & "{7}" _
                               & "{8:D4}" _
                               & "{9:D12}"

        GerarTextoFormatado = String.Format(formatoA01, New Object() {TipoRegistro, _
                                                    Util.Texto.LimparTexto(Cnpj).PadLeft(14, "0"c), _
                                                    Util.Texto.LimparTexto(Codigo), _
                                                    Descricao, _
                                                    Unidade, _
                                                    Iat, _
                                                    Ippt, _
                                                    SituacaoTributaria, _
                                                    Util.Texto.LimparTexto(Util.Texto.FormataPreco(Aliquota.ToString())).PadLeft(4, "0"c), _
                                                    Util.Texto.LimparTexto(Util.Texto.FormataPreco(ValorUnitario.ToString())).PadLeft(12, "0"c)})

    End Function

End Class
End Namespace
