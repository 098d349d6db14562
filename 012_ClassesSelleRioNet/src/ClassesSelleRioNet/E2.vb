' Holds one stock entry and writes it as a fixed-width text line that starts with the record code
' "E2". Both constructors set that code, and the second also fills the six data properties, which
' can still be changed afterward. GerarTextoFormatado reads the current property values and joins
' them with no separators.
Namespace ClassesMisterChefNet
Public Class E2

    Sub New()
        _tipoRegistro = "E2"
    End Sub

    Sub New(ByVal pCnpj As String, ByVal pCodigo As String, ByVal pDescricao As String, _
            ByVal pUnidade As String, ByVal pMensuracaoEstoque As String, ByVal pQuantidadeEstoque As Decimal)

        _tipoRegistro = "E2"
        Cnpj = pCnpj
        Codigo = pCodigo
        Descricao = pDescricao
        Unidade = pUnidade
        MensuracaoEstoque = pMensuracaoEstoque
        QuantidadeEstoque = pQuantidadeEstoque

    End Sub

    ''' <summary>
    ''' Assigned only in the constructors, so the record code cannot be changed after construction.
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

    Private _MensuracaoEstoque As String
    Public Property MensuracaoEstoque() As String
        Get
            Return _MensuracaoEstoque
        End Get
        Set(ByVal value As String)
            _MensuracaoEstoque = value
        End Set
    End Property

    Private _QuantidadeEstoque As Decimal
    Public Property QuantidadeEstoque() As Decimal
        Get
            Return _QuantidadeEstoque
        End Get
        Set(ByVal value As Decimal)
            _QuantidadeEstoque = value
        End Set
    End Property


    ''' <summary>
    ''' Cnpj and Codigo are cleaned by LimparTexto first. Cnpj then gets its zeros from PadLeft(14),
    ''' because D14 and D9 do not apply to string arguments. Codigo, Descricao and Unidade are
    ''' blank-padded on the right to 14, 50 and 6. MensuracaoEstoque has no width. QuantidadeEstoque
    ''' is converted and cleaned before PadLeft(9): cleaned text "350" becomes "000000350". No field
    ''' is cut when it is longer, so an oversized value shifts every field after it. Within the
    ''' widths, the line is 95 characters plus the length of MensuracaoEstoque.
    ''' </summary>
    Function GerarTextoFormatado() As String
        Dim formatoA01 As String = "{0}" _
                               & "{1:D14}" _
                               & "{2,-14}" _
                               & "{3,-50}" _
                               & "{4,-6}" _
                               & "{5}" _
                               & "{6:D9}"

        GerarTextoFormatado = String.Format(formatoA01, New Object() {TipoRegistro, _
                                                    Util.Texto.LimparTexto(Cnpj).PadLeft(14, "0"c), _
                                                    Util.Texto.LimparTexto(Codigo), _
                                                    Descricao, _
                                                    Unidade, _
                                                    MensuracaoEstoque, _
                                                    Util.Texto.LimparTexto(Util.Texto.FormataPreco(QuantidadeEstoque.ToString())).PadLeft(9, "0"c)})

    End Function

End Class
End Namespace
