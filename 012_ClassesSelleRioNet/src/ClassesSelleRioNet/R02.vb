' Holds twelve values (eight strings, three Integer counters and one Decimal total) and writes
' them as one fixed-width line that starts with the record code "R02". Only a parameterless
' constructor exists, so callers must assign each property before calling GerarTextoFormatado,
' which reads the values at that moment. The fields are joined with no separators, so a value
' longer than its width shifts every field after it.
Namespace ClassesMisterChefNet
Public Class R02

    Sub New()
        _tipoRegistro = "R02"
    End Sub

    ''' <summary>
    ''' Set only in the constructor; the read-only property keeps every line starting with "R02".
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

    Private _ModeloEcf As String
    Public Property ModeloEcf() As String
        Get
            Return _ModeloEcf
        End Get
        Set(ByVal value As String)
            _ModeloEcf = value
        End Set
    End Property

    Private _NumeroUsuario As String
    Public Property NumeroUsuario() As String
        Get
            Return _NumeroUsuario
        End Get
        Set(ByVal value As String)
            _NumeroUsuario = value
        End Set
    End Property

    Private _Crz As Integer
    Public Property Crz() As Integer
        Get
            Return _Crz
        End Get
        Set(ByVal value As Integer)
            _Crz = value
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

    Private _Cro As Integer
    Public Property Cro() As Integer
        Get
            Return _Cro
        End Get
        Set(ByVal value As Integer)
            _Cro = value
        End Set
    End Property

    Private _DataMovimento As String
    Public Property DataMovimento() As String
        Get
            Return _DataMovimento
        End Get
        Set(ByVal value As String)
            _DataMovimento = value
        End Set
    End Property

    Private _DataEmissao As String
    Public Property DataEmissao() As String
        Get
            Return _DataEmissao
        End Get
        Set(ByVal value As String)
            _DataEmissao = value
        End Set
    End Property

    Private _HoraEmissao As String
    Public Property HoraEmissao() As String
        Get
            Return _HoraEmissao
        End Get
        Set(ByVal value As String)
            _HoraEmissao = value
        End Set
    End Property

    ''' <summary>
    ''' Converted with ToString, which uses the current culture, then passed through FormataPreco
    ''' and LimparTexto before it enters the line, so the written digits come from those helpers.
    ''' </summary>
    Private _VendaBrutaDiaria As Decimal
    Public Property VendaBrutaDiaria() As Decimal
        Get
            Return _VendaBrutaDiaria
        End Get
        Set(ByVal value As Decimal)
            _VendaBrutaDiaria = value
        End Set
    End Property

    ''' <summary>
    ''' Written last and with no width, so its length changes only the end of the line.
    ''' </summary>
    Private _ParametroEcfParaIncidenciaDescontoISSQN As String
    Public Property ParametroEcfParaIncidenciaDescontoISSQN() As String
        Get
            Return _ParametroEcfParaIncidenciaDescontoISSQN
        End Get
        Set(ByVal value As String)
            _ParametroEcfParaIncidenciaDescontoISSQN = value
        End Set
    End Property

    ''' <summary>
    ''' Crz, Coo and Cro are Integers, and D6 zero-pads them: a Cro of 3 prints as "000003". A value
    ''' of a million or more prints seven digits, and a negative value gets a leading minus, so -5
    ''' prints as "-000005"; either case shifts every later field. NumeroFabricacao and ModeloEcf
    ''' are blank-padded to 20 each. DataMovimento, DataEmissao and HoraEmissao are cleaned and
    ''' blank-padded to 8, 8 and 6. MFAdicional has no width, so its length moves every field after
    ''' it.
    ''' </summary>
    Function GerarTextoFormatado() As String
        Dim formatoA01 As String = "{0}" _
                               & "{1,-20}" _
                               & "{2}" _
                               & "{3,-20}" _
                               & "{4:D2}" _
                               & "{5:D6}" _
                               & "{6:D6}" _
                               & "{7:D6}" _
                               & "{8,-8}" _
                               & "{9,-8}" _
                               & "{10,-6}" _
                               & "{11:D14}" _
                               & "{12}"

        GerarTextoFormatado = String.Format(formatoA01, New Object() {TipoRegistro, _
                                                    NumeroFabricacao, _
                                                    MFAdicional, _
                                                    ModeloEcf, _
                                                    NumeroUsuario, _
                                                    Crz, _
                                                    Coo, _
                                                    Cro, _
                                                    Util.Texto.LimparTexto(DataMovimento), _
                                                    Util.Texto.LimparTexto(DataEmissao), _
                                                    Util.Texto.LimparTexto(HoraEmissao), _
                                                    Util.Texto.LimparTexto(Util.Texto.FormataPreco(VendaBrutaDiaria.ToString())), _
                                                    ParametroEcfParaIncidenciaDescontoISSQN})

    End Function

End Class
End Namespace
