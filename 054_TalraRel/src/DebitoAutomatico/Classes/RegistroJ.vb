' Builds the "J" line of a direct-debit file. ToString zero-pads the sequence number and the
' record count to six digits, writes the total as 17 digits with its separator removed, and
' appends 104 spaces. Both dates are inserted without padding, so the line is 150 characters only
' if each date is 8 characters.
Namespace DebitoAutomatico.Classes
Public Class RegistroJ

#Region "Propriedades privadas"
    Private _codigoRegistro As String = "J"
    Private _reservadoParaFuturo As String = New String(" "c, 104)
#End Region

#Region "Propriedades públicas"

    Public Property NumeroSequencialArquivo() As Integer
    Public Property DataGeracaoArquivo() As String
    Public Property TotalDeRegistrosDoArquivo() As Integer
    Public Property ValorTotalDoArquivo() As Decimal
    Public Property DataProcessamentoArquivo() As String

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
    ''' A count above 999999 prints more than six digits and makes the line longer. A total of
    ''' 1500.00 becomes "000000000001500.00" and then "00000000000150000".
    ''' </summary>
    Public Overrides Function ToString() As String
        Return [String].Format("{0}{1:000000}{2}{3:000000}{4}{5}{6, -104}",
                               CodigoRegistro.ToUpper(),
                               NumeroSequencialArquivo,
                               DataGeracaoArquivo,
                               TotalDeRegistrosDoArquivo,
                               ValorTotalDoArquivo.ToString("000000000000000.00").Replace(",", "").Replace(".", ""),
                               DataProcessamentoArquivo,
                               ReservadoParaFuturo)
    End Function
End Class


End Namespace
