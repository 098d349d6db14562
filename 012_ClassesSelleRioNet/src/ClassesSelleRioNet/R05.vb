' Models one item line of an R05 record and serialises it in GerarTextoFormatado by placing 25
' values side by side in a fixed order, with no separators. Identification fields come first, then
' the item's quantity and amounts, then its cancellation data, and finally the two decimal-place
' counts. The method reads the properties only when called and changes none of them, so calling it
' twice on the same object gives the same text.
Namespace ClassesMisterChefNet
Public Class R05
    Private _tipoRegistro As String = "R05"
    Public ReadOnly Property TipoRegistro() As String
        Get
            Return _tipoRegistro
        End Get
    End Property
    Public Property NumeroFabricacao() As String
    Public Property MFAdicional() As String
    Public Property ModeloEcf() As String
    Public Property NumeroUsuario() As String
    Public Property Coo() As Integer
    Public Property Ccf() As Integer
    Public Property NumeroItem() As Integer
    Public Property CodigoProduto() As String
    Public Property Descricao() As String
    Public Property Quantidade() As Decimal
    Public Property Unidade() As String
    Public Property ValorUnitario() As Decimal
    Public Property DescontoSobreItem() As Decimal
    Public Property AcrescimoSobreItem() As Decimal
    Public Property ValorTotalLiquido() As Decimal
    Public Property TotalizadorParcial() As String
    Public Property IndicadorCancelamento() As String
    Public Property QuantidadeCancelada() As Decimal
    Public Property ValorCancelado() As Decimal
    Public Property CancelamentoAcrescimoItem() As Decimal
    Public Property Iat() As String
    Public Property Ippt() As String
    ''' <summary>
    ''' This and the next property are appended last, with no format or width. Their digit count
    ''' therefore decides how many characters they take: 3 adds one character and 10 adds two.
    ''' </summary>
    Public Property CasasDecimaisDaQuantidade() As Integer
    Public Property CasasDecimaisDoValorUnitario() As Integer

    Public Function GerarTextoFormatado() As String
        ' NumeroItem takes three digits, so 7 gives 007. CodigoProduto, Descricao and Unidade are
        ' left-aligned and space-filled to 14, 100 and 3 columns. After FormataPreco and
        ' LimparTexto, values are zero-padded: quantity to 7, unit value, discount and surcharge
        ' to 8, net total to 14, cancelled quantity to 7, and the two cancelled amounts to 13.
        Return String.Format("{0}{1,-20}{2}{3,-20}{4:D2}{5:D6}{6:D6}{7:D3}{8,-14}{9,-100}{10:D7}{11,-3}{12:D8}{13:D8}{14:D8}{15:D14}{16}{17}{18:D7}{19:D13}{20:D13}{21}{22}{23}{24}", _
           TipoRegistro, _
           NumeroFabricacao, _
           MFAdicional, _
           ModeloEcf, _
           NumeroUsuario, _
           Coo, _
           Ccf, _
           NumeroItem, _
           CodigoProduto, _
           Descricao, _
           Util.Texto.LimparTexto(Util.Texto.FormataPreco(Quantidade.ToString)).PadLeft(7, "0"c), _
           Unidade, _
           Util.Texto.LimparTexto(Util.Texto.FormataPreco(ValorUnitario.ToString)).PadLeft(8, "0"c), _
           Util.Texto.LimparTexto(Util.Texto.FormataPreco(DescontoSobreItem.ToString)).PadLeft(8, "0"c), _
           Util.Texto.LimparTexto(Util.Texto.FormataPreco(AcrescimoSobreItem.ToString)).PadLeft(8, "0"c), _
           Util.Texto.LimparTexto(Util.Texto.FormataPreco(ValorTotalLiquido.ToString)).PadLeft(14, "0"c), _
           TotalizadorParcial, _
           IndicadorCancelamento, _
           Util.Texto.LimparTexto(Util.Texto.FormataPreco(QuantidadeCancelada.ToString)).PadLeft(7, "0"c), _
           Util.Texto.LimparTexto(Util.Texto.FormataPreco(ValorCancelado.ToString)).PadLeft(13, "0"c), _
           Util.Texto.LimparTexto(Util.Texto.FormataPreco(CancelamentoAcrescimoItem.ToString)).PadLeft(13, "0"c), _
           Iat, _
           Ippt, _
           CasasDecimaisDaQuantidade, _
           CasasDecimaisDoValorUnitario)
    End Function
End Class
End Namespace
