' Holds the closing data of an R06 document and joins them into one string with no separators. The
' date and time are passed through LimparTexto before being placed in left-aligned fields of fixed
' minimum width.
Namespace ClassesMisterChefNet
Public Class R06
    Private _tipoRegistro As String = "R06"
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
    Public Property Gnf() As Integer
    Public Property Grg() As Integer
    Public Property Cdc() As Integer
    Public Property Denominacao() As String
    Public Property DataFinalEmissao() As String
    Public Property HoraFinalEmisao() As String

    Public Function GerarTextoFormatado() As String
        ' Coo, Gnf, Grg and Cdc are each zero-padded to six digits, so Grg 12 gives 000012.
        ' Denominacao gets two columns, the cleaned date eight and the time six, each filled with
        ' spaces on the right when shorter.
        Return String.Format("{0}{1,-20}{2}{3,-20}{4:D2}{5:D6}{6:D6}{7:D6}{8:D6}{9,-2}{10,-8}{11,-6}", _
                 TipoRegistro, _
                 NumeroFabricacao, _
                 MFAdicional, _
                 ModeloEcf, _
                 NumeroUsuario, _
                 Coo, _
                 Gnf, _
                 Grg, _
                 Cdc, _
                 Denominacao, _
                 Util.Texto.LimparTexto(DataFinalEmissao), _
                 Util.Texto.LimparTexto(HoraFinalEmisao))

    End Function
End Class
End Namespace
