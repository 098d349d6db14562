' Represents one S3 record, a product entry with CodigoProduto, Descricao, Quantidade, Unidade and
' ValorUnitario for a Cnpj at a DataAbertura and HoraAbertura, and renders it as one text line.
' GerarTextoFormatado pads the text fields to minimum widths with trailing spaces. It turns the
' two Decimal values into zero-padded strings through the Util.Texto helpers.
Namespace ClassesMisterChefNet
Public Class S3
#Region "Atributos"
    ''' <summary>
    ''' The record type is fixed and read-only, and it forms the first two characters of every
    ''' generated line.
    ''' </summary>
    Private _tipoRegistro As String = "S3"
    Private _Cnpj As String
    Private _DataAbertura As String
    Private _HoraAbertura As String
    Private _CodigoProduto As String
    Private _Descricao As String
    Private _Quantidade As Decimal
    Private _Unidade As String
    Private _ValorUnitario As Decimal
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

    Public Property CodigoProduto() As String
        Get
            Return _CodigoProduto
        End Get
        Set(ByVal value As String)
            _CodigoProduto = value
        End Set
    End Property

    Public Property Descricao() As String
        Get
            Return _Descricao
        End Get
        Set(ByVal value As String)
            _Descricao = value
        End Set
    End Property

    Public Property Quantidade() As Decimal
        Get
            Return _Quantidade
        End Get
        Set(ByVal value As Decimal)
            _Quantidade = value
        End Set
    End Property

    Public Property Unidade() As String
        Get
            Return _Unidade
        End Get
        Set(ByVal value As String)
            _Unidade = value
        End Set
    End Property

    Public Property ValorUnitario() As Decimal
        Get
            Return _ValorUnitario
        End Get
        Set(ByVal value As Decimal)
            _ValorUnitario = value
        End Set
    End Property
#End Region

#Region "Construtores"
    Public Sub New()
    End Sub

    ''' <summary>
    ''' pValorUnitario comes before pUnidade in this parameter list, while the output writes the
    ''' unit before the unit price. Positional callers must follow this parameter list, not the line
    ''' layout.
    ''' </summary>
    Public Sub New( _
        ByVal pCnpj As String, _
        ByVal pDataAbertura As String, _
        ByVal pHoraAbertura As String, _
        ByVal pCodigoProduto As String, _
        ByVal pDescricao As String, _
        ByVal pQuantidade As Decimal, _
        ByVal pValorUnitario As Decimal, _
        ByVal pUnidade As String _
        )

        Cnpj = pCnpj
        DataAbertura = pDataAbertura
        HoraAbertura = pHoraAbertura
        CodigoProduto = pCodigoProduto
        Descricao = pDescricao
        Quantidade = pQuantidade
        Unidade = pUnidade
        ValorUnitario = pValorUnitario

    End Sub

#End Region

    ''' <summary>
    ''' Método responsável por gerar uma linha de texto para o registro S3
    ''' </summary>
    Public Function GerarTextoFormatado() As String
        ' Alignments such as {5,-100} left-align the value and pad it with spaces to at least that
        ' width, but they never cut it. A Descricao longer than 100 characters therefore pushes
        ' the later columns to the right. The arguments for the {1}, {6} and {8} slots are
        ' Strings, so their widths come from the arguments themselves. Cnpj is written as given,
        ' and the quantity and price widths come from the PadLeft calls below.
        Const FORMATO As String = "{0}{1:D14}{2,-8}{3,-6}{4,-14}{5,-100}{6:D7}{7,-3}{8:D8}"

        ' Quantidade.ToString uses the current culture, then passes through
        ' Util.Texto.FormataPreco and Util.Texto.LimparTexto before PadLeft adds leading zeros. A
        ' cleaned result of "150" becomes "0000150" for the quantity (7) and "00000150" for the
        ' price (8). Longer results are not shortened.
        Return String.Format(FORMATO, _
                             TipoRegistro, _
                             Cnpj, _
                             DataAbertura, _
                             HoraAbertura, _
                             CodigoProduto, _
                             Descricao, _
                             Util.Texto.LimparTexto(Util.Texto.FormataPreco(Quantidade.ToString)).PadLeft(7, "0"c), _
                             Unidade, _
                             Util.Texto.LimparTexto(Util.Texto.FormataPreco(ValorUnitario.ToString)).PadLeft(8, "0"c) _
                             )
    End Function
End Class
End Namespace
