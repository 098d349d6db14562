' Carries the fields of an R04 line and renders them as one concatenated string through
' GerarTextoFormatado. The method keeps no state: it reads every property at call time, so callers
' must fill the auto-properties before calling it. TipoRegistro is fixed by the private field and
' has no setter.
Namespace ClassesMisterChefNet
Public Class R04
    Private _tipoRegistro As String = "R04"
    Public ReadOnly Property TipoRegistro() As String
        Get
            Return _tipoRegistro
        End Get
    End Property
    Public Property NumeroFabricacao() As String
    Public Property MFAdicional() As String
    Public Property ModeloEcf() As String
    Public Property NumeroUsuario() As String
    Public Property Ccf() As Integer
    Public Property Coo() As Integer
    Public Property DataInicioEmissao() As String
    Public Property SubtotalDocumento() As Decimal
    Public Property DescontoSobreSubtotal() As Decimal
    Public Property IndicadorTipoDescontoSobreSubtotal() As String
    Public Property AcrescimoSobreSubtotal() As Decimal
    Public Property IndicadorTipoAcrescimoSobreSubtotal() As String
    Public Property ValorTotalLiquido() As Decimal
    Public Property IndicadorCancelamento() As String
    Public Property CancelamentoAcrescimoSubtotal() As Decimal
    Public Property OrdemAplicacaoDescontoAcrescimo() As String
    Public Property NomeAdquirente() As String
    Public Property CpfCnpjAdquirente() As String

    ''' <summary>
    ''' String.Format writes a Nothing argument as empty text, so an unset left-aligned field such
    ''' as NomeAdquirente still yields 40 spaces and later fields keep their columns. Values longer
    ''' than their width are not cut, so they push the rest of the line to the right.
    ''' </summary>
    Public Function GerarTextoFormatado() As String
        ' Ccf and Coo are padded to six digits: Ccf 123 gives 000123, and a negative value keeps
        ' its minus sign in front of the zeros. Each Decimal is turned into text by ToString under
        ' the current culture, passed through FormataPreco and LimparTexto, and left-padded with
        ' zeros to 13 or 14 characters. The buyer document is cleaned and padded to 14 characters
        ' the same way.
        Return String.Format("{0}{1,-20}{2}{3,-20}{4:D2}{5:D6}{6:D6}{7,-8}{8:D14}{9:D13}{10}{11:D13}{12}{13:D14}{14}{15:D13}{16}{17,-40}{18:D14}", _
                             TipoRegistro, _
                             NumeroFabricacao, _
                             MFAdicional, _
                             ModeloEcf, _
                             NumeroUsuario, _
                             Ccf, _
                             Coo, _
                             Util.Texto.LimparTexto(DataInicioEmissao), _
                             Util.Texto.LimparTexto(Util.Texto.FormataPreco(SubtotalDocumento.ToString)).PadLeft(14, "0"c), _
                             Util.Texto.LimparTexto(Util.Texto.FormataPreco(DescontoSobreSubtotal.ToString)).PadLeft(13, "0"c), _
                             IndicadorTipoDescontoSobreSubtotal, _
                             Util.Texto.LimparTexto(Util.Texto.FormataPreco(AcrescimoSobreSubtotal.ToString)).PadLeft(13, "0"c), _
                             IndicadorTipoAcrescimoSobreSubtotal, _
                             Util.Texto.LimparTexto(Util.Texto.FormataPreco(ValorTotalLiquido.ToString)).PadLeft(14, "0"c), _
                             IndicadorCancelamento, _
                             Util.Texto.LimparTexto(Util.Texto.FormataPreco(CancelamentoAcrescimoSubtotal.ToString)).PadLeft(13, "0"c), _
                             OrdemAplicacaoDescontoAcrescimo, _
                             NomeAdquirente, _
                             Util.Texto.LimparTexto(CpfCnpjAdquirente).PadLeft(14, "0"c))
    End Function
End Class
End Namespace
