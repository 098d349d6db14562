' Holds the values of one R03 line and joins them into a single string, with no separators, in the
' order they are declared. TipoRegistro comes from the field initializer and has no setter.
Namespace ClassesMisterChefNet
Public Class R03
    Private _tipoRegistro As String = "R03"
    Public ReadOnly Property TipoRegistro() As String
        Get
            Return _tipoRegistro
        End Get
    End Property
    Public Property NumeroFabricacao() As String
    Public Property MFAdicional() As String
    Public Property ModeloEcf() As String
    Public Property NumeroUsuario() As String
    Public Property Crz() As Integer
    Public Property TotalizadorParcial() As String
    Public Property ValorAcumulado() As Decimal

    Public Function GerarTextoFormatado() As String
        ' Crz is zero-padded to six digits, so 45 becomes 000045. The Decimal text goes through
        ' FormataPreco and then LimparTexto, and is left-padded with zeros to at least 13
        ' characters.
        Return String.Format("{0}{1,-20}{2}{3,-20}{4:D2}{5:D6}{6:D7}{7:D13}", _
                            TipoRegistro, _
                            NumeroFabricacao, _
                            MFAdicional, _
                            ModeloEcf, _
                            NumeroUsuario, _
                            Crz, _
                            TotalizadorParcial, _
                            Util.Texto.LimparTexto(Util.Texto.FormataPreco(ValorAcumulado.ToString)).PadLeft(13, "0"c))
    End Function
End Class
End Namespace
