' Holds a signature string and writes it after the record code "EAD", left-aligned and
' blank-padded to 256 characters; a longer value is kept whole, and a value left Nothing gives
' "EAD" followed by 256 spaces.
Namespace ClassesMisterChefNet
Public Class EAD

    Sub New()
        _tipoRegistro = "EAD"
    End Sub

    Private _tipoRegistro As String
    Public ReadOnly Property TipoRegistro() As String
        Get
            Return _tipoRegistro
        End Get
    End Property

    Private _AssinaturaDigital As String
    Public Property AssinaturaDigital() As String
        Get
            Return _AssinaturaDigital
        End Get
        Set(ByVal value As String)
            _AssinaturaDigital = value
        End Set
    End Property

    Function GerarTextoFormatado() As String
        Dim LinhaEAD As String = String.Format("{0}{1,-256}", TipoRegistro, AssinaturaDigital)
        GerarTextoFormatado = LinhaEAD

    End Function



End Class
End Namespace
