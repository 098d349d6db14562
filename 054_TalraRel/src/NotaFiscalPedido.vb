' Record of a fiscal note linked to an order, plus a shared Inserir that writes it with a single
' stored-procedure call. Inserir builds a positional argument list from the instance's properties.
' It returns False when the data helper reports failure or when an exception is caught and logged.
Imports ClassesMisterChefNet
Imports FuncoesDados
Public Class NotaFiscalPedido
    Private _codigoPedido As Integer
    Public Property CodigoPedido() As Integer
        Get
            Return _codigoPedido
        End Get
        Set(ByVal value As Integer)
            _codigoPedido = value
        End Set
    End Property
    Private _codigoLoja As Integer
    Public Property CodigoLoja() As Integer
        Get
            Return _codigoLoja
        End Get
        Set(ByVal value As Integer)
            _codigoLoja = value
        End Set
    End Property
    Private _numeroNF As Long
    Public Property NumeroNF() As Long
        Get
            Return _numeroNF
        End Get
        Set(ByVal value As Long)
            _numeroNF = value
        End Set
    End Property
    Private _tipoNota As TipoNota
    Public Property TipoNota() As TipoNota
        Get
            Return _tipoNota
        End Get
        Set(ByVal value As TipoNota)
            _tipoNota = value
        End Set
    End Property
    Private _dataAtualizacao As DateTime
    Public Property DataAtualizacao() As DateTime
        Get
            Return _dataAtualizacao
        End Get
        Set(ByVal value As DateTime)
            _dataAtualizacao = value
        End Set
    End Property
    Private _operador As String
    Public Property Operador() As String
        Get
            Return _operador
        End Get
        Set(ByVal value As String)
            _operador = value
        End Set
    End Property

    Private _guidNfe As String
    Public Property GuidNfe As String
        Get
            Return _guidNfe
        End Get
        Set(ByVal value As String)
            _guidNfe = value
        End Set
    End Property
    Public Property GuidVenda As Guid
    ''' <summary>
    ''' Arguments are positional: pedido, loja, NF number, note type, operator, NFe guid and sale
    ''' guid, so their order must match the procedure's parameters. retorno is declared as Object
    ''' but only ever holds a Boolean, which is converted on return.
    ''' </summary>
    Public Shared Function Inserir(ByVal nf As NotaFiscalPedido) As Boolean
        Dim retorno As Object = True
        Try
            Dim ComandoSql As String = Nothing
            ComandoSql &= "Execute [PEDIDO_NF_Inserir] "
            ComandoSql &= Formata_Texto_Dados(nf.CodigoPedido)
            ComandoSql &= "," & Formata_Texto_Dados(nf.CodigoLoja)
            ComandoSql &= "," & Formata_Texto_Dados(nf.NumeroNF)
            ComandoSql &= "," & Formata_Numerico_Dados(Integer.Parse(nf.TipoNota))
            ComandoSql &= "," & Formata_Texto_Nulo(nf.Operador)
            ' A null, empty or whitespace-only GuidNfe sends SQL null instead of a formatted
            ' value.
            If (Not String.IsNullOrWhiteSpace(nf.GuidNfe)) Then
                ComandoSql &= "," & Util.Texto.banco(nf.GuidNfe, 0, False)
            Else
                ComandoSql &= ", null"
            End If
            ' GuidVenda has no null branch, so its string form is always sent.
            ComandoSql &= "," & Formata_Texto_Dados(nf.GuidVenda.ToString)


            If (Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, ComandoSql, False)) Then
                retorno = False
            End If
        Catch ex As Exception
            ' Logs with the class name as the source and the exception message, then reports
            ' False.
            ComCLS.cErro.GravaLogErro(ex, "NotaFiscalPedido", ex.Message, True)
            retorno = False
        End Try
        Return retorno
    End Function
End Class
