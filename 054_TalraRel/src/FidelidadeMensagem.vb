''' <summary>
''' Plain data holder for three message parts, a footer text and a store code, each exposed through
''' a property that only reads or writes its backing field. Nothing here joins the parts, checks
''' lengths or loads or saves the values.
''' </summary>
Public Class FidelidadeMensagem

#Region "Atributos Privados"

    ''' <summary>
    ''' Until set, the string fields are Nothing rather than empty, so calling members on them
    ''' throws.
    ''' </summary>
    Dim _PrimeiraParteMensagem As String
    Dim _SegundaParteMensagem As String
    Dim _TerceiraParteMensagem As String
    Dim _MensagemRodape As String
    Dim _CodigoLoja As Integer

#End Region

#Region "Propriedades Publicas"

    Public Property PrimeiraParteMensagem() As String
        Get
            Return _PrimeiraParteMensagem
        End Get
        Set(ByVal value As String)
            _PrimeiraParteMensagem = value
        End Set
    End Property

    Public Property SegundaParteMensagem() As String
        Get
            Return _SegundaParteMensagem
        End Get
        Set(ByVal value As String)
            _SegundaParteMensagem = value
        End Set
    End Property

    Public Property TerceiraParteMensagem() As String
        Get
            Return _TerceiraParteMensagem
        End Get
        Set(ByVal value As String)
            _TerceiraParteMensagem = value
        End Set
    End Property

    Public Property MensagemRodape() As String
        Get
            Return _MensagemRodape
        End Get
        Set(ByVal value As String)
            _MensagemRodape = value
        End Set
    End Property

    ''' <summary>
    ''' Reads as 0 until assigned, since the backing Integer field is never initialised here.
    ''' </summary>
    Public Property CodigoLoja() As Integer
        Get
            Return _CodigoLoja
        End Get
        Set(ByVal value As Integer)
            _CodigoLoja = value
        End Set
    End Property
#End Region

End Class
