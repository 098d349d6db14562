Partial Public Class ClassesFiscais

    ''' <summary>
    ''' The last Z as the Bematech back-end keeps it after the reduction (the Z's date in COO and
    ''' Retorno1, and the model) for the PAF-ECF file.
    ''' </summary>
    Public Class DadosReducaoZ
        Public COO As String
        Public Retorno1 As String
        Public Modelo As String
    End Class

    Public ReducaoZ As New DadosReducaoZ

    ''' <summary>
    ''' The ECF whose day the PAF-ECF file covers.
    ''' </summary>
    Public Class proc_ler
        Public NumSerie As String
    End Class

    ''' <summary>
    ''' The text without accents (á → a, ç → c ...).
    ''' </summary>
    Private Shared Function RemoveAcentos(ByVal Texto As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In Texto.Normalize(System.Text.NormalizationForm.FormD)
            If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) <> Globalization.UnicodeCategory.NonSpacingMark Then sb.Append(c)
        Next
        Return sb.ToString.Normalize(System.Text.NormalizationForm.FormC)
    End Function

End Class
