' Describes one payment line of an R07 record and builds its text in GerarTextoFormatado from the
' properties set by the caller. Fields are written in a fixed order with no separators.
' TipoRegistro is fixed by the private field and has no setter.
Namespace ClassesMisterChefNet
Public Class R07
    Private _tipoRegistro As String = "R07"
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
    Public Property Gnf() As Integer
    Public Property MeioPagamento() As String
    Public Property ValorPago() As Decimal
    Public Property IndicadorEstorno() As String
    Public Property ValorEstornado() As Decimal

    Public Function GerarTextoFormatado() As String
        ' Coo, Ccf and Gnf are zero-padded to six digits, so Gnf 5 gives 000005. MeioPagamento is
        ' left-aligned in 15 columns, and a Nothing value still takes those 15 columns as spaces.
        ' The paid and reversed amounts start from Decimal.ToString under the current culture and
        ' then go through FormataPreco and LimparTexto.
        Return String.Format("{0}{1,-20}{2}{3,-20}{4:D2}{5:D6}{6:D6}{7:D6}{8,-15}{9:D13}{10}{11:D13}", _
                             TipoRegistro, _
                             NumeroFabricacao, _
                             MFAdicional, _
                             ModeloEcf, _
                             NumeroUsuario, _
                             Coo, _
                             Ccf, _
                             Gnf, _
                             MeioPagamento, _
                             Util.Texto.LimparTexto(Util.Texto.FormataPreco(ValorPago.ToString)), _
                             IndicadorEstorno, _
                             Util.Texto.LimparTexto(Util.Texto.FormataPreco(ValorEstornado.ToString)))
    End Function
End Class
End Namespace
