Namespace ClassesMisterChefNet
''' <summary>
''' Fixed-width helpers: each result is exactly totalWidth characters long. A negative totalWidth
''' makes PadLeft or PadRight throw ArgumentOutOfRangeException.
''' </summary>
Public Module Formatacao
    ''' <summary>
    ''' LPAD - preenchendo o texto com espaco a esquerda ate preencher o campo de acordo com o totalWidth.
    ''' Preenche o texto com espaço a esquerda ou o corta para a sua direita
    ''' </summary>
    Function FixaStringEsquerda(ByVal value As String, ByVal totalWidth As Integer, ByVal paddingChar As Char) As String
        ' Nothing, empty or whitespace-only input becomes all padding. Example: ("123", 5, "0"c)
        ' gives "00123", and ("123456", 4, " "c) keeps the rightmost four, "3456".
        If String.IsNullOrWhiteSpace(value) Then value = ""
        ' Acham espaco
        value = value.PadLeft(totalWidth, paddingChar)
        ' Corta este espaco
        value = value.Substring(Math.Max(0, value.Length - totalWidth))
        Return value
    End Function

    ''' <summary>
    ''' RPAD - preenchendo o texto com espaco a direita ate preencher o campo de acordo com o totalWidth.
    ''' Preenche o texto com espaço a direita ou o corta para a sua esquerda
    ''' </summary>
    Function FixaStringDireita(ByVal value As String, ByVal totalWidth As Integer, ByVal paddingChar As Char) As String
        ' Nothing or blank input becomes all padding. Example: ("AB", 4, " "c) gives "AB  ", and
        ' ("ABCDEF", 4, " "c) keeps the leftmost four, "ABCD".
        If String.IsNullOrWhiteSpace(value) Then value = ""
        ' Acham espaco
        value = value.PadRight(totalWidth, paddingChar)
        ' Corta pela esuquerda
        value = value.Substring(0, Math.Min(value.Length, totalWidth))
        Return value
    End Function
End Module
End Namespace
