' Holds one order line: product, quantities, prices, discounts, note type and identifiers, mostly
' as private fields behind pass-through properties. A few members are derived rather than stored.
' SubTotal is recomputed from Preco and Quantidade, PercentualDesconto from DescontoItem and
' SubTotal, and QuantidadeRetornada shares its storage with QtdeRetornada. Clone builds a new item
' from a subset of the backing fields. BaixaEstoqueComodato sends this item's order, store and
' sequence keys to a stored procedure and reports the outcome as a Boolean.
Imports ClassesMisterChefNet
Imports FuncoesDados
Public Class ItemPedido
    Private _descontoSocioTorcedor As Decimal
    Public Property CodigoIdentificacao As String
    Private _percentualDesconto As Decimal
    ''' <summary>
    ''' The getter ignores any stored value and recomputes the discount as a percentage of SubTotal.
    ''' For example, DescontoItem 5 with Preco 10 and Quantidade 5 (SubTotal 50) gives 10. A zero
    ''' discount or a zero SubTotal returns 0, which also avoids a division by zero. A value
    ''' assigned through the setter is overwritten on the next read.
    ''' </summary>
    Public Property PercentualDesconto() As Decimal
        Get
            If (DescontoItem = 0 Or SubTotal = 0) Then
                _percentualDesconto = 0
            Else
                _percentualDesconto = ((DescontoItem * 100) / SubTotal)
            End If
            Return _percentualDesconto
        End Get
        Set(ByVal value As Decimal)
            _percentualDesconto = value
        End Set
    End Property
    Private _Guid As String
    ''' <summary>
    ''' Backed by _Guid. It is separate from the auto-property GuideNfe and from GuidVenda.
    ''' </summary>
    Public Property GuidNfeItem As String
        Get
            Return _Guid
        End Get
        Set(ByVal value As String)
            _Guid = value
        End Set
    End Property
    ''' <summary>
    ''' Auto-property. It is not among the values Clone copies.
    ''' </summary>
    Public Property BaixaEstoqueOnLine() As Boolean
    Private _baixouEstoque As Boolean
    Public Property BaixouEstoque() As Boolean
        Get
            Return _baixouEstoque
        End Get
        Set(ByVal value As Boolean)
            _baixouEstoque = value
        End Set
    End Property
    ''' <summary>
    ''' _qtdeRetornada is the single store behind both QtdeRetornada (Double) and
    ''' QuantidadeRetornada (Decimal).
    ''' </summary>
    Private _qtdeRetornada As Double
    Public Property QtdeRetornada() As Double
        Get
            Return _qtdeRetornada
        End Get
        Set(ByVal value As Double)
            _qtdeRetornada = value
        End Set
    End Property
    Private _codigoPedido As Long
    Public Property CodigoPedido() As Long
        Get
            Return _codigoPedido
        End Get
        Set(ByVal value As Long)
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
    Private _seqItemPedido As Integer
    Public Property SeqItemPedido() As Integer
        Get
            Return _seqItemPedido
        End Get
        Set(ByVal value As Integer)
            _seqItemPedido = value
        End Set
    End Property
    Private _codigoProduto As Double
    Public Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(ByVal value As Double)
            _codigoProduto = value
        End Set
    End Property
    Private _codigoProdutoImpressao As String
    Public Property CodigoProdutoImpressao() As String
        Get
            Return _codigoProdutoImpressao
        End Get
        Set(ByVal value As String)
            _codigoProdutoImpressao = value
        End Set
    End Property
    Private _nomeProduto As String
    Public Property NomeProduto() As String
        Get
            Return _nomeProduto
        End Get
        Set(ByVal value As String)
            _nomeProduto = value
        End Set
    End Property
    Private _quantidade As Decimal
    Public Property Quantidade() As Decimal
        Get
            Return _quantidade
        End Get
        Set(ByVal value As Decimal)
            _quantidade = value
        End Set
    End Property
    Private _quantidadeConsumida As Decimal
    ''' <summary>
    ''' A Decimal view of _qtdeRetornada. Reads convert with CDec and writes convert to Double, so
    ''' this property and QtdeRetornada always see the same value.
    ''' </summary>
    Public Property QuantidadeRetornada() As Decimal
        Get
            Return CDec(_qtdeRetornada)
        End Get
        Set(ByVal value As Decimal)
            _qtdeRetornada = Convert.ToDouble(value)
        End Set
    End Property
    Private _preco As Decimal
    Public Property Preco() As Decimal
        Get
            Return _preco
        End Get
        Set(ByVal value As Decimal)
            _preco = value
        End Set
    End Property
    Private _precoUnitario As Decimal
    Public Property PrecoUnitario() As Decimal
        Get
            Return _precoUnitario
        End Get
        Set(ByVal value As Decimal)
            _precoUnitario = value
        End Set
    End Property
    Private _descontoItem As Decimal
    Public Property DescontoItem() As Decimal
        Get
            Return _descontoItem
        End Get
        Set(ByVal value As Decimal)
            _descontoItem = value
        End Set
    End Property
    Private _descontoPedido As Decimal
    Public Property DescontoPedido() As Decimal
        Get
            Return _descontoPedido
        End Get
        Set(ByVal value As Decimal)
            _descontoPedido = value
        End Set
    End Property
    Private _subTotal As Decimal
    ''' <summary>
    ''' The getter never returns _subTotal. It always computes Preco × Quantidade, e.g. 12.5 × 4 =
    ''' 50. The setter only fills _subTotal, which Clone reads directly.
    ''' </summary>
    Public Property SubTotal() As Decimal
        Get
            Return Me.Preco * _quantidade
        End Get
        Set(ByVal value As Decimal)
            _subTotal = value
        End Set
    End Property
    Private _total As Decimal
    Public Property Total() As Decimal
        Get
            Return _total
        End Get
        Set(ByVal value As Decimal)
            _total = value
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
    Private _descricaoTipoNota As String
    Public Property DescricaoTipoNota() As String
        Get
            Return _descricaoTipoNota
        End Get
        Set(ByVal value As String)
            _descricaoTipoNota = value
        End Set
    End Property
    Private _status As Boolean
    Public Property Status() As Boolean
        Get
            Return _status
        End Get
        Set(ByVal value As Boolean)
            _status = value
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
    Private _permiteNumeroIdentificacao As Boolean
    Public Property PermiteNumeroIdentificacao() As Boolean
        Get
            Return _permiteNumeroIdentificacao
        End Get
        Set(ByVal value As Boolean)
            _permiteNumeroIdentificacao = value
        End Set
    End Property
    ''' <summary>
    ''' Its backing field is declared at the top of the class. Clone does not copy it.
    ''' </summary>
    Public Property DescontoSocioTorcedor As Decimal
        Get
            Return _descontoSocioTorcedor
        End Get
        Set(ByVal value As Decimal)
            _descontoSocioTorcedor = value
        End Set
    End Property
    Public Property GuideNfe As String
    Private _guidVenda As Guid
    Public Property GuidVenda As Guid
        Get
            Return _guidVenda
        End Get
        Set(ByVal value As Guid)
            _guidVenda = value
        End Set
    End Property
    ''' <summary>
    ''' Copies from backing fields rather than getters, so PercentualDesconto and SubTotal receive
    ''' their stored field values. The copy still recomputes both on read from its own Preco,
    ''' Quantidade and DescontoItem. CodigoIdentificacao, GuidNfeItem, CodigoProdutoImpressao,
    ''' PrecoUnitario, BaixouEstoque, BaixaEstoqueOnLine, DescontoSocioTorcedor and GuideNfe are not
    ''' set here and keep their defaults.
    ''' </summary>
    Public Function Clone() As ItemPedido
        Dim itemClone As New ItemPedido With {.CodigoPedido = Me._codigoPedido,
             .CodigoLoja = Me._codigoLoja,
             .SeqItemPedido = Me._seqItemPedido,
             .CodigoProduto = Me._codigoProduto,
             .NomeProduto = Me._nomeProduto,
             .Quantidade = Me._quantidade,
             .Preco = Me._preco,
             .DescontoItem = Me._descontoItem,
             .DescontoPedido = Me._descontoPedido,
             .PercentualDesconto = Me._percentualDesconto,
             .SubTotal = Me._subTotal,
             .Total = Me._total,
             .TipoNota = Me._tipoNota,
             .DescricaoTipoNota = Me._descricaoTipoNota,
             .Status = Me._status,
             .DataAtualizacao = Me._dataAtualizacao,
             .Operador = Me._operador,
             .PermiteNumeroIdentificacao = Me._permiteNumeroIdentificacao,
             .QuantidadeRetornada = CDec(Me._qtdeRetornada),
             .GuidVenda = Me._guidVenda
            }
        Return itemClone
    End Function
    ''' <summary>
    ''' Returns True only when the helper reports success. A False result from the helper, or any
    ''' exception, yields False. Exceptions are logged rather than rethrown.
    ''' </summary>
    Public Function BaixaEstoqueComodato() As Boolean
        Dim retorno As Boolean = True
        Try
            Dim ComandoSql As String = String.Empty
            ' Arguments are positional in the order CodigoPedido, CodigoLoja, SeqItemPedido. For
            ' example, pedido 120, loja 3, seq 2 gives "Execute [BAIXA_ESTOQUE_COMODATO] 120,3,2".
            ComandoSql = "Execute [BAIXA_ESTOQUE_COMODATO] "
            ComandoSql &= CodigoPedido.ToString
            ComandoSql &= "," & CodigoLoja.ToString
            ComandoSql &= "," & SeqItemPedido.ToString
            If (Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, ComandoSql, False)) Then
                retorno = False
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            retorno = False
        End Try
        Return retorno
    End Function
    ''' <summary>
    ''' Uses the same labels as MovimentoUtil.GetDescricaoTipoNota, but reads _tipoNota and returns
    ''' an empty string for any value not listed. It does not read DescricaoTipoNota.
    ''' </summary>
    Public Function TipoNotaDescricao() As String
        Dim retorno As String = String.Empty
        Select Case _tipoNota
            Case TipoNota.Venda
                retorno = "Venda"
            Case TipoNota.Comodato
                retorno = "Comodato"
            Case TipoNota.Consignacao
                retorno = "Consignação"
            Case TipoNota.Bonificacao
                retorno = "Bonificação"
            Case TipoNota.DevolucaoConsignacao
                retorno = "Devolução Consignação"
            Case TipoNota.RetornoComodato
                retorno = "Retorno Comodato"
            Case TipoNota.VendaConsignado
                retorno = "Venda Consignada"
        End Select
        Return retorno
    End Function
End Class
