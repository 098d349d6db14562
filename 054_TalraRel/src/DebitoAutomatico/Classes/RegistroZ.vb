' Builds the closing "Z" line: the record letter, the record count zero-padded to six digits, the
' total as 17 digits with its separator removed, and 126 spaces, for 150 characters in all.
Namespace DebitoAutomatico.Classes
Public Class RegistroZ

#Region "Propriedades privadas"
    Private _codigoRegistro As String = "Z"
    Private _reservadoParaFuturo As String = New String(" "c, 126)
#End Region

#Region "Propriedades públicas"

    Public Property TotalDeRegistrosDoArquivo() As Integer
    Public Property ValorTotalDoArquivo() As Decimal

    Public ReadOnly Property CodigoRegistro() As String
        Get
            Return _codigoRegistro
        End Get
    End Property

    Public ReadOnly Property ReservadoParaFuturo() As String
        Get
            Return _reservadoParaFuturo
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Encodes the amount the same way as RegistroJ, with 15 integer digits and 2 decimal digits,
    ''' so 0.50 becomes "00000000000000050".
    ''' </summary>
    Public Overrides Function ToString() As String
        Return [String].Format("{0}{1:000000}{2}{3}",
                               CodigoRegistro.ToUpper(),
                               TotalDeRegistrosDoArquivo,
                               ValorTotalDoArquivo.ToString("000000000000000.00").Replace(",", "").Replace(".", ""),
                               ReservadoParaFuturo)
    End Function
End Class

End Namespace
