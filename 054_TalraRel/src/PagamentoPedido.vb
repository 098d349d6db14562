''' <summary>
''' Describes one payment line of an order (order, store, payment code, payment form, amount, card
''' type and sale Guid) and offers two shared helpers. Inserir turns a payment into an Execute
''' PEDIDO_PAGAMENTO_Inserir call, formats its parameters with FuncoesDados and reports success as a
''' Boolean, logging any exception. ObterTipoPagamentoAsString maps the payment form to a printable
''' label and takes the card and ticket labels from TipoCartao.
''' </summary>
Public Class PagamentoPedido

    ''' <summary>
    ''' Inserir sends these numeric values to the database, so renumbering a member changes what
    ''' gets stored.
    ''' </summary>
    Public Enum TiposFormaPagamento
        Dinheiro = 1
        Cartao = 2
        Ticket = 3
        CVale = 4
        Assinada = 5
        Cortesia = 6
        Cheque = 7
    End Enum

    Private _codigoPedido As Integer
    Property CodigoPedido() As Integer
        Get
            Return _codigoPedido
        End Get
        Set(ByVal value As Integer)
            _codigoPedido = value
        End Set
    End Property
    Private _codigoLoja As Integer
    Property CodigoLoja() As Integer
        Get
            Return _codigoLoja
        End Get
        Set(ByVal value As Integer)
            _codigoLoja = value
        End Set
    End Property
    Private _codigoPagamento As Integer
    Property CodigoPagamento() As Integer
        Get
            Return _codigoPagamento
        End Get
        Set(ByVal value As Integer)
            _codigoPagamento = value
        End Set
    End Property
    Private _formaPagamento As TiposFormaPagamento
    Property FormaPagamento() As TiposFormaPagamento
        Get
            Return _formaPagamento
        End Get
        Set(ByVal value As TiposFormaPagamento)
            _formaPagamento = value
        End Set
    End Property
    Private _valor As Decimal
    Property Valor() As Decimal
        Get
            Return _valor
        End Get
        Set(ByVal value As Decimal)
            _valor = value
        End Set
    End Property
    ''' <summary>
    ''' Used as the label for both Cartao and Ticket payments, and inserted through the nullable
    ''' text formatter.
    ''' </summary>
    Private _tipoCartao As String
    Property TipoCartao() As String
        Get
            Return _tipoCartao
        End Get
        Set(ByVal value As String)
            _tipoCartao = value
        End Set
    End Property

    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set(ByVal value As String)
            _Tipo = value
        End Set
    End Property

    Private _Tipo As String

    Private _guidVenda As Guid
    Property GuidVenda() As Guid
        Get
            Return _guidVenda
        End Get
        Set(ByVal value As Guid)
            _guidVenda = value
        End Set
    End Property

    ''' <summary>
    ''' Parameters go in this order: order, store, form code, amount, card type and sale Guid;
    ''' CodigoPagamento and Tipo are not sent. Returns False when the insert helper reports failure
    ''' or any exception is thrown, and the exception is logged under the class name.
    ''' </summary>
    Public Shared Function Inserir(ByVal pagamento As TalraRel.PagamentoPedido) As Boolean

        ' Declared as Object, but it only ever holds True or False, which becomes Boolean again on
        ' return.
        Dim resultado As Object = True

        Dim sql As String

        Try


            ' sql starts as Nothing, and VB's & treats Nothing as an empty string, so this first
            ' append gives just the procedure text.
            sql &= "Execute PEDIDO_PAGAMENTO_Inserir "
            sql &= FuncoesDados.Formata_Texto_Dados(pagamento.CodigoPedido)
            sql &= "," & FuncoesDados.Formata_Texto_Dados(pagamento.CodigoLoja)
            ' The payment form is sent as its numeric code, for example Cheque as 7.
            sql &= "," & FuncoesDados.Formata_Texto_Dados(Integer.Parse(pagamento.FormaPagamento))
            sql &= "," & FuncoesDados.Formata_Numerico_Dados(pagamento.Valor)
            sql &= "," & FuncoesDados.Formata_Texto_Nulo(pagamento.TipoCartao)
            ' Guid.ToString gives the hyphenated 36-character form, which is sent as text.
            sql &= "," & FuncoesDados.Formata_Texto_Dados(pagamento.GuidVenda.ToString())

            If Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sql, False) Then
                resultado = False
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, "PagamentoPedido", ex.Message)
            resultado = False
        End Try

        Return resultado

    End Function

    ''' <summary>
    ''' Any value outside the seven enum members falls through the Select, and the function returns
    ''' Nothing.
    ''' </summary>
    Public Shared Function ObterTipoPagamentoAsString(ByVal pagamento As TalraRel.PagamentoPedido) As String

        Select Case pagamento.FormaPagamento
            Case TiposFormaPagamento.Assinada
                Return "ASSINADA"
            Case TiposFormaPagamento.Cartao
                Return pagamento.TipoCartao
            Case TiposFormaPagamento.Cheque
                Return "CHEQUE"
            Case TiposFormaPagamento.Cortesia
                Return "CORTESIA"
            Case TiposFormaPagamento.CVale
                Return "CONTRA VALE"
            Case TiposFormaPagamento.Dinheiro
                Return "DINHEIRO"
            Case TiposFormaPagamento.Ticket
                Return pagamento.TipoCartao
        End Select

    End Function
End Class
