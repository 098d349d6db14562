' Holds seven text values and writes them as one fixed-width line that starts with the record code
' "E3". Both constructors set that code, and the second also assigns every data property.
' GerarTextoFormatado reads the properties when it is called and joins them with no separators.
' Only the last two values are cleaned before they are written.
Namespace ClassesMisterChefNet
Public Class E3

    Sub New()
        _tipoRegistro = "E3"
    End Sub

    Sub New(ByVal pNumeroFabricacao As String, ByVal pMFAdicional As String, _
            ByVal pTipoEcf As String, ByVal pMarcaEcf As String, ByVal pModeloEcf As String, _
            ByVal pDataEstoque As String, ByVal pHoraEstoque As String)

        _tipoRegistro = "E3"
        NumeroFabricacao = pNumeroFabricacao
        MFAdicional = pMFAdicional
        TipoEcf = pTipoEcf
        MarcaEcf = pMarcaEcf
        ModeloEcf = pModeloEcf
        DataEstoque = pDataEstoque
        HoraEstoque = pHoraEstoque

    End Sub

    ''' <summary>
    ''' Set only by the constructors and read-only afterward, so each line this class writes starts
    ''' with "E3".
    ''' </summary>
    Private _tipoRegistro As String
    Public ReadOnly Property TipoRegistro() As String
        Get
            Return _tipoRegistro
        End Get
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

    Private _DataEstoque As String
    Public Property DataEstoque() As String
        Get
            Return _DataEstoque
        End Get
        Set(ByVal value As String)
            _DataEstoque = value
        End Set
    End Property

    Private _HoraEstoque As String
    Public Property HoraEstoque() As String
        Get
            Return _HoraEstoque
        End Get
        Set(ByVal value As String)
            _HoraEstoque = value
        End Set
    End Property

    ''' <summary>
    ''' Only DataEstoque and HoraEstoque pass through LimparTexto; the other values are written as
    ''' stored. NumeroFabricacao, TipoEcf, MarcaEcf and ModeloEcf are blank-padded on the right to
    ''' 20, 7, 20 and 20. The cleaned date and time are padded to 8 and 6. MFAdicional has no width,
    ''' so its length moves every field after it. With no value beyond its width, the line is 2 + 20
    ''' + 7 + 20 + 20 + 8 + 6 = 83 characters plus the length of MFAdicional.
    ''' </summary>
    Function GerarTextoFormatado() As String
        Dim formatoA01 As String = "{0}" _
                               & "{1,-20}" _
                               & "{2}" _
                               & "{3,-7}" _
                               & "{4,-20}" _
                               & "{5,-20}" _
                               & "{6,-8}" _
                               & "{7,-6}"

        GerarTextoFormatado = String.Format(formatoA01, New Object() {TipoRegistro, _
                                                    NumeroFabricacao, _
                                                    MFAdicional, _
                                                    TipoEcf, _
                                                    MarcaEcf, _
                                                    ModeloEcf, _
                                                    Util.Texto.LimparTexto(DataEstoque), _
                                                    Util.Texto.LimparTexto(HoraEstoque)})

    End Function

End Class
End Namespace
