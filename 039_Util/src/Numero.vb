Public Class Numero
    ''' <summary>
    ''' Comma-decimal text as a SQL number: "1.234,56" gives 1234.56. Nothing or blank gives 0, or
    ''' null when nulo is True.
    ''' </summary>
    Public Shared Function banco(ByVal valor As String, Optional ByVal nulo As Boolean = False) As String
        Return Conversoes.C_numCampo(valor, nulo)
    End Function

    ''' <summary>
    ''' Nothing or blank gives 0. Other text goes through CDbl in the current culture, which
    ''' throws on anything that is not a number.
    ''' </summary>
    Public Shared Function c_double(ByVal valor As String) As Double
        Try
            If IsNothing(valor) OrElse Trim(valor) = "" Then Return 0
            Return CDbl(valor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Two decimals with thousands separators in the current culture, e.g. "1.234,50".
    ''' </summary>
    Public Shared Function moeda(ByVal valor As String) As String
        Try
            Return FormatNumber(c_double(valor), 2)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Whole number with zeros in front up to tamanho digits: ("7", 3) gives "007". With corta a
    ''' longer number keeps only its last tamanho digits.
    ''' </summary>
    Public Shared Function fixo(ByVal valor As String, ByVal tamanho As Integer, ByVal corta As Boolean) As String
        Try
            fixo = Format(c_double(valor), New String("0"c, Math.Max(tamanho, 1)))
            If corta AndAlso fixo.Length > tamanho Then fixo = Right(fixo, tamanho)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
