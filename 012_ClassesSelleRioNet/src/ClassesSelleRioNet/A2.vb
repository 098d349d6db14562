' Holds one payment entry and writes it as a single fixed-width text line that starts with the
' record code "A2". Both constructors set that code, and the second also fills the four data
' properties. GerarTextoFormatado reads the properties when it is called and joins them with no
' separators, so each field's position depends on the widths of the fields before it.
Namespace ClassesMisterChefNet
Public Class A2

    Sub New()
        _tipoRegistro = "A2"
    End Sub

    Sub New(ByVal pData As String, ByVal pMeioPagamento As String, ByVal pCodigoTipoDocumento As String, ByVal pValor As Decimal)

        _tipoRegistro = "A2"
        Data = pData
        MeioPagamento = pMeioPagamento
        CodigoTipoDocumento = pCodigoTipoDocumento
        Valor = pValor

    End Sub

    ''' <summary>
    ''' Set only by the constructors and exposed read-only, so every line this class writes starts
    ''' with "A2".
    ''' </summary>
    Private _tipoRegistro As String
    Public ReadOnly Property TipoRegistro() As String
        Get
            Return _tipoRegistro
        End Get
    End Property

    Private _Data As String
    Public Property Data() As String
        Get
            Return _Data
        End Get
        Set(ByVal value As String)
            _Data = value
        End Set
    End Property

    Private _MeioPagamento As String
    Public Property MeioPagamento() As String
        Get
            Return _MeioPagamento
        End Get
        Set(ByVal value As String)
            _MeioPagamento = value
        End Set
    End Property

    Private _CodigoTipoDocumento As String
    Public Property CodigoTipoDocumento() As String
        Get
            Return _CodigoTipoDocumento
        End Get
        Set(ByVal value As String)
            _CodigoTipoDocumento = value
        End Set
    End Property

    Private _Valor As Decimal
    Public Property Valor() As Decimal
        Get
            Return _Valor
        End Get
        Set(ByVal value As Decimal)
            _Valor = value
        End Set
    End Property

    ''' <summary>
    ''' Data is cleaned and left-aligned in 8 columns, and MeioPagamento in 25, both blank-padded on
    ''' the right; a longer value is not cut and pushes the later fields right. CodigoTipoDocumento
    ''' has no width. Valor gets its zeros from PadLeft(12), since the twelve-zero format does not
    ''' apply to a string argument: cleaned text "12345" becomes "000000012345". With no value over
    ''' its width, the line is 47 characters plus the length of CodigoTipoDocumento.
    ''' </summary>
    Function GerarTextoFormatado() As String
        Dim formatoA01 As String = "{0}" _
                               & "{1,-8}" _
                               & "{2,-25}" _
                               & "{3}" _
                               & "{4:000000000000}"

        GerarTextoFormatado = String.Format(formatoA01, New Object() {TipoRegistro, _
                                                    Util.Texto.LimparTexto(Data), _
                                                    MeioPagamento, _
                                                    CodigoTipoDocumento, _
                                                    Util.Texto.LimparTexto(Util.Texto.FormataPreco(Valor.ToString())).PadLeft(12, "0"c)})

    End Function

End Class
End Namespace
