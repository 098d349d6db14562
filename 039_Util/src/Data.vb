Public Class Data
    ''' <summary>
    ''' A date for SQL: 'yyyy-M-d', or with hora 'yyyy-MM-dd HH:mm:ss'; null for no date.
    ''' </summary>
    Public Shared Function banco(ByVal valor As String, Optional ByVal hora As Boolean = False) As String
        If hora Then Return Conversoes.crtdtHora(valor)
        Return Conversoes.crtData(valor)
    End Function

    ''' <summary>
    ''' dd/MM/yyyy; dd/MM/yy when abreviado; yyyy-MM-dd when invertido; hora adds HH:mm:ss. Text
    ''' that is no date gives "".
    ''' </summary>
    Public Shared Function formato(ByVal valor As String, Optional ByVal abreviado As Boolean = False, Optional ByVal invertido As Boolean = False, Optional ByVal hora As Boolean = False) As String
        Try
            If IsNothing(valor) OrElse Not IsDate(valor) Then Return ""
            Dim mascara As String = If(invertido, "yyyy-MM-dd", If(abreviado, "dd/MM/yy", "dd/MM/yyyy"))
            If hora Then mascara &= " HH:mm:ss"
            Return CDate(valor).ToString(mascara.Replace("/", "\/"))
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class

Public Class Hora
    ''' <summary>
    ''' HH:mm:ss, or HH:mm when abreviado. Text that is no date or time gives "".
    ''' </summary>
    Public Shared Function formato(ByVal valor As String, Optional ByVal abreviado As Boolean = False) As String
        Try
            If IsNothing(valor) OrElse Not IsDate(valor) Then Return ""
            Return CDate(valor).ToString(If(abreviado, "HH:mm", "HH:mm:ss"))
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
