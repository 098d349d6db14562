' Holds twelve values (nine strings, two Integers and one Decimal) and writes them as one
' fixed-width line that starts with the record code "H2". The constructors set the record code,
' and the properties stay writable, so GerarTextoFormatado uses whatever values they hold when it
' is called. The private PreencherZeros helper gives four of the text fields their left zero
' padding and turns Nothing into zeros. The fields are joined with no separators, so any oversized
' value shifts every field that follows it.
Namespace ClassesMisterChefNet
Public Class H2

    Sub New()
        _tipoRegistro = "H2"
    End Sub

    ''' <summary>
    ''' Assigns through the properties with no checks. A null string does not throw; it becomes an
    ''' empty value, blank- or zero-padded where the line gives the field a width.
    ''' </summary>
    Sub New(ByVal pIdentificacaoCredenciadoraCartao As String, ByVal pNumeroFabricacao As String, ByVal pMFAdicional As String, _
            ByVal pTipoEcf As String, ByVal pMarcaEcf As String, ByVal pModeloEcf As String, ByVal pCoo As Integer, ByVal pCcf As Integer, _
            ByVal pValorTroco As Decimal, ByVal pDataTroco As String, ByVal pCpf As String, ByVal pTitulo As String)

        _tipoRegistro = "H2"
        IdentificacaoCredenciadoraCartao = pIdentificacaoCredenciadoraCartao
        NumeroFabricacao = pNumeroFabricacao
        MFAdicional = pMFAdicional
        TipoEcf = pTipoEcf
        MarcaEcf = pMarcaEcf
        ModeloEcf = pModeloEcf
        Coo = pCoo
        Ccf = pCcf
        ValorTroco = pValorTroco
        DataTroco = pDataTroco
        Cpf = pCpf
        Titulo = pTitulo

    End Sub

    ''' <summary>
    ''' Assigned only in the constructors; the read-only property keeps the record code fixed at
    ''' "H2".
    ''' </summary>
    Private _tipoRegistro As String
    Public ReadOnly Property TipoRegistro() As String
        Get
            Return _tipoRegistro
        End Get
    End Property

    Private _IdentificacaoCredenciadoraCartao As String
    Public Property IdentificacaoCredenciadoraCartao() As String
        Get
            Return _IdentificacaoCredenciadoraCartao
        End Get
        Set(ByVal value As String)
            _IdentificacaoCredenciadoraCartao = value
        End Set
    End Property

    Private _NumeroFabricacao As String
    Public Property NumeroFabricacao() As String
        Get
            Return _NumeroFabricacao
        End Get
        Set(ByVal value As String)
            _NumeroFabricacao = value
        End Set
    End Property

    Private _MFAdicional As String
    Public Property MFAdicional() As String
        Get
            Return _MFAdicional
        End Get
        Set(ByVal value As String)
            _MFAdicional = value
        End Set
    End Property

    Private _TipoEcf As String
    Public Property TipoEcf() As String
        Get
            Return _TipoEcf
        End Get
        Set(ByVal value As String)
            _TipoEcf = value
        End Set
    End Property

    Private _MarcaEcf As String
    Public Property MarcaEcf() As String
        Get
            Return _MarcaEcf
        End Get
        Set(ByVal value As String)
            _MarcaEcf = value
        End Set
    End Property

    Private _ModeloEcf As String
    Public Property ModeloEcf() As String
        Get
            Return _ModeloEcf
        End Get
        Set(ByVal value As String)
            _ModeloEcf = value
        End Set
    End Property

    Private _Coo As Integer
    Public Property Coo() As Integer
        Get
            Return _Coo
        End Get
        Set(ByVal value As Integer)
            _Coo = value
        End Set
    End Property

    Private _Ccf As Integer
    Public Property Ccf() As Integer
        Get
            Return _Ccf
        End Get
        Set(ByVal value As Integer)
            _Ccf = value
        End Set
    End Property

    ''' <summary>
    ''' Converted with ToString, which uses the current culture, then passed through FormataPreco
    ''' and LimparTexto before padding, so the digits written depend on those steps.
    ''' </summary>
    Private _ValorTroco As Decimal
    Public Property ValorTroco() As Decimal
        Get
            Return _ValorTroco
        End Get
        Set(ByVal value As Decimal)
            _ValorTroco = value
        End Set
    End Property

    Private _DataTroco As String
    Public Property DataTroco() As String
        Get
            Return _DataTroco
        End Get
        Set(ByVal value As String)
            _DataTroco = value
        End Set
    End Property

    Private _Cpf As String
    Public Property Cpf() As String
        Get
            Return _Cpf
        End Get
        Set(ByVal value As String)
            _Cpf = value
        End Set
    End Property

    Private _Titulo As String
    Public Property Titulo() As String
        Get
            Return _Titulo
        End Get
        Set(ByVal value As String)
            _Titulo = value
        End Set
    End Property

    Function GerarTextoFormatado() As String
        ' Coo and Ccf are Integers, so D6 zero-pads them: a Ccf of 15 prints as "000015". The text
        ' fields with a width are padded on the right, and the numeric strings are zero-padded on
        ' the left by PreencherZeros. MFAdicional has no width and goes in as given.
        Dim formatoA01 As String = "{0}" _
                               & "{1}" _
                               & "{2,-20}" _
                               & "{3}" _
                               & "{4,-7}" _
                               & "{5,-20}" _
                               & "{6,-20}" _
                               & "{7:D6}" _
                               & "{8:D6}" _
                               & "{9}" _
                               & "{10,-8}" _
                               & "{11}" _
                               & "{12}"

        ' PreencherZeros pads but never cuts: an 11-digit Cpf gains three leading zeros, while a
        ' 15-character value stays at 15 and pushes later fields right. Cpf, Titulo and
        ' IdentificacaoCredenciadoraCartao skip LimparTexto, so they are padded exactly as stored.
        ' ValorTroco is cleaned before padding to 13: cleaned text "500" becomes "0000000000500".
        ' DataTroco is not cleaned and is blank-padded to 8. Within the widths, the line is 137
        ' characters plus the length of MFAdicional.
        GerarTextoFormatado = String.Format(formatoA01, New Object() {TipoRegistro, _
                                                    PreencherZeros(IdentificacaoCredenciadoraCartao, 14), _
                                                    NumeroFabricacao, _
                                                    MFAdicional, _
                                                    TipoEcf, _
                                                    MarcaEcf, _
                                                    ModeloEcf, _
                                                    Coo, _
                                                    Ccf, _
                                                    PreencherZeros(Util.Texto.LimparTexto(Util.Texto.FormataPreco(ValorTroco.ToString())), 13), _
                                                    DataTroco, _
                                                    PreencherZeros(Cpf, 14), _
                                                    PreencherZeros(Titulo, 7)})

    End Function

    ''' <summary>
    ''' If(valor, String.Empty) turns Nothing into an empty string, so PadLeft returns only zeros;
    ''' for example, a Titulo left Nothing gives "0000000". A value already at or beyond tamanho
    ''' comes back unchanged.
    ''' </summary>
    Private Shared Function PreencherZeros(ByVal valor As String, ByVal tamanho As Integer) As String
        Return If(valor, String.Empty).PadLeft(tamanho, "0"c)
    End Function

End Class
End Namespace
