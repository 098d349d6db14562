' Holds twenty-one values, all strings except one Integer, and writes them as one fixed-width line
' that starts with the record code "R01". Only a parameterless constructor exists, so callers must
' assign each property before calling GerarTextoFormatado. That method reads the values when it is
' called and joins them with no separators. As a result, the position of each field depends on the
' exact widths of all the fields before it.
Namespace ClassesMisterChefNet
Public Class R01
    Sub New()
        _tipoRegistro = "R01"
    End Sub

    ''' <summary>
    ''' Assigned once in the constructor and exposed read-only, so every line this class writes
    ''' starts with "R01".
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

    Private _VersaoSB As String
    Public Property VersaoSB() As String
        Get
            Return _VersaoSB
        End Get
        Set(ByVal value As String)
            _VersaoSB = value
        End Set
    End Property

    ''' <summary>
    ''' The 8-character width applies to the text LimparTexto returns, not to the stored value, and
    ''' the same holds for HorarioInstalacaoSB with its width of 6.
    ''' </summary>
    Private _DataInstalacaoSB As String
    Public Property DataInstalacaoSB() As String
        Get
            Return _DataInstalacaoSB
        End Get
        Set(ByVal value As String)
            _DataInstalacaoSB = value
        End Set
    End Property

    Private _HorarioInstalacaoSB As String
    Public Property HorarioInstalacaoSB() As String
        Get
            Return _HorarioInstalacaoSB
        End Get
        Set(ByVal value As String)
            _HorarioInstalacaoSB = value
        End Set
    End Property

    Private _NumeroSequencialEcf As Integer
    Public Property NumeroSequencialEcf() As Integer
        Get
            Return _NumeroSequencialEcf
        End Get
        Set(ByVal value As Integer)
            _NumeroSequencialEcf = value
        End Set
    End Property

    Private _CnpjUsuario As String
    Public Property CnpjUsuario() As String
        Get
            Return _CnpjUsuario
        End Get
        Set(ByVal value As String)
            _CnpjUsuario = value
        End Set
    End Property

    ''' <summary>
    ''' Cleaned like CnpjUsuario, but blank-padded on the right to 14 instead of zero-padded on the
    ''' left. InscricaoEstadualDesenvolvedora is handled the same way.
    ''' </summary>
    Private _InscricaoEstadualUsuario As String
    Public Property InscricaoEstadualUsuario() As String
        Get
            Return _InscricaoEstadualUsuario
        End Get
        Set(ByVal value As String)
            _InscricaoEstadualUsuario = value
        End Set
    End Property

    Private _CnpjDesenvolvedora As String
    Public Property CnpjDesenvolvedora() As String
        Get
            Return _CnpjDesenvolvedora
        End Get
        Set(ByVal value As String)
            _CnpjDesenvolvedora = value
        End Set
    End Property

    Private _InscricaoEstadualDesenvolvedora As String
    Public Property InscricaoEstadualDesenvolvedora() As String
        Get
            Return _InscricaoEstadualDesenvolvedora
        End Get
        Set(ByVal value As String)
            _InscricaoEstadualDesenvolvedora = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the two state registration numbers, this one is zero-padded on the left to 14 after
    ''' cleaning: cleaned text "12345" is written as "00000000012345".
    ''' </summary>
    Private _InscricaoMunicipalDesenvolvedora As String
    Public Property InscricaoMunicipalDesenvolvedora() As String
        Get
            Return _InscricaoMunicipalDesenvolvedora
        End Get
        Set(ByVal value As String)
            _InscricaoMunicipalDesenvolvedora = value
        End Set
    End Property

    Private _DenominacaoEmpresaDesenvolvedora As String
    Public Property DenominacaoEmpresaDesenvolvedora() As String
        Get
            Return _DenominacaoEmpresaDesenvolvedora
        End Get
        Set(ByVal value As String)
            _DenominacaoEmpresaDesenvolvedora = value
        End Set
    End Property

    Private _NomePafEcf As String
    Public Property NomePafEcf() As String
        Get
            Return _NomePafEcf
        End Get
        Set(ByVal value As String)
            _NomePafEcf = value
        End Set
    End Property

    Private _VersaoPafEcf As String
    Public Property VersaoPafEcf() As String
        Get
            Return _VersaoPafEcf
        End Get
        Set(ByVal value As String)
            _VersaoPafEcf = value
        End Set
    End Property

    ''' <summary>
    ''' Written as stored, left-aligned in 32 columns, which matches the 32 hexadecimal digits of an
    ''' MD5 digest; a longer value is not cut and shifts the three fields after it.
    ''' </summary>
    Private _CodigoMD5PafEcf As String
    Public Property CodigoMD5PafEcf() As String
        Get
            Return _CodigoMD5PafEcf
        End Get
        Set(ByVal value As String)
            _CodigoMD5PafEcf = value
        End Set
    End Property

    ''' <summary>
    ''' DataInicial and DataFinal are cleaned separately and each blank-padded to 8; nothing here
    ''' compares the two.
    ''' </summary>
    Private _DataInicial As String
    Public Property DataInicial() As String
        Get
            Return _DataInicial
        End Get
        Set(ByVal value As String)
            _DataInicial = value
        End Set
    End Property

    Private _DataFinal As String
    Public Property DataFinal() As String
        Get
            Return _DataFinal
        End Get
        Set(ByVal value As String)
            _DataFinal = value
        End Set
    End Property

    ''' <summary>
    ''' The last field, blank-padded to 4 and not cleaned, so a longer value lengthens only the end
    ''' of the line and moves no other field.
    ''' </summary>
    Private _VersaoERPafEcf As String
    Public Property VersaoERPafEcf() As String
        Get
            Return _VersaoERPafEcf
        End Get
        Set(ByVal value As String)
            _VersaoERPafEcf = value
        End Set
    End Property


    ''' <summary>
    ''' The text fields are left-aligned and blank-padded to their widths, for example VersaoSB in
    ''' 10, the two names in 40 each and VersaoPafEcf in 10, and none is cut when longer.
    ''' MFAdicional has no width. The cleaned numbers at indexes 10, 12 and 14 get their zeros from
    ''' PadLeft(14), because D14 does not format a string argument. With every value within its
    ''' width, the line is 309 characters plus the length of MFAdicional.
    ''' </summary>
    Function GerarTextoFormatado() As String
        Dim formatoA01 As String = "{0}" _
                               & "{1,-20}" _
                               & "{2}" _
                               & "{3,-7}" _
                               & "{4,-20}" _
                               & "{5,-20}" _
                               & "{6,-10}" _
                               & "{7,-8}" _
                               & "{8,-6}" _
                               & "{9:D3}" _
                               & "{10:D14}" _
                               & "{11,-14}" _
                               & "{12:D14}" _
                               & "{13,-14}" _
                               & "{14:D14}" _
                               & "{15,-40}" _
                               & "{16,-40}" _
                               & "{17,-10}" _
                               & "{18,-32}" _
                               & "{19,-8}" _
                               & "{20,-8}" _
                               & "{21,-4}"

        ' NumeroSequencialEcf is an Integer, so D3 zero-pads it: 7 prints as "007", and 1000
        ' prints four digits and shifts the line. The registration numbers and dates pass through
        ' LimparTexto before padding, while names, versions and the MD5 code are written as
        ' stored. A property left Nothing prints as an empty value, blank-padded to its width
        ' where the format gives one (the three zero-padded registration numbers as zeros), and
        ' does not raise an error.
        GerarTextoFormatado = String.Format(formatoA01, New Object() {TipoRegistro, _
                                                    NumeroFabricacao, _
                                                    MFAdicional, _
                                                    TipoEcf, _
                                                    MarcaEcf, _
                                                    ModeloEcf, _
                                                    VersaoSB, _
                                                    Util.Texto.LimparTexto(DataInstalacaoSB), _
                                                    Util.Texto.LimparTexto(HorarioInstalacaoSB), _
                                                    NumeroSequencialEcf, _
                                                    Util.Texto.LimparTexto(CnpjUsuario).PadLeft(14, "0"c), _
                                                    Util.Texto.LimparTexto(InscricaoEstadualUsuario), _
                                                    Util.Texto.LimparTexto(CnpjDesenvolvedora).PadLeft(14, "0"c), _
                                                    Util.Texto.LimparTexto(InscricaoEstadualDesenvolvedora), _
                                                    Util.Texto.LimparTexto(InscricaoMunicipalDesenvolvedora).PadLeft(14, "0"c), _
                                                    DenominacaoEmpresaDesenvolvedora, _
                                                    NomePafEcf, _
                                                    VersaoPafEcf, _
                                                    CodigoMD5PafEcf, _
                                                    Util.Texto.LimparTexto(DataInicial), _
                                                    Util.Texto.LimparTexto(DataFinal), _
                                                    VersaoERPafEcf})

    End Function


End Class
End Namespace
