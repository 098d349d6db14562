' Carries the data of one recorded change to an order: the order and store codes, the status
' before and after, when the change happened, who made it, and a sale Guid. It holds only values
' and does no work of its own. Each property passes straight through to its backing field with no
' validation. Nothing here checks that StatusInicial and StatusFinal differ.
Imports ClassesMisterChefNet

Public Class HistoricoPedido
    Public Property CodigoPedido() As Integer
        Get
            Return _codigoPedido
        End Get
        Set(ByVal value As Integer)
            _codigoPedido = value
        End Set
    End Property
    Private _codigoPedido As Integer
    Public Property CodigoLoja() As Integer
        Get
            Return _codigoLoja
        End Get
        Set(ByVal value As Integer)
            _codigoLoja = value
        End Set
    End Property
    Private _codigoLoja As Integer
    Public Property StatusInicial() As StatusPedido
        Get
            Return _statusInicial
        End Get
        Set(ByVal value As StatusPedido)
            _statusInicial = value
        End Set
    End Property
    Private _statusInicial As StatusPedido
    Public Property StatusFinal() As StatusPedido
        Get
            Return _statusFinal
        End Get
        Set(ByVal value As StatusPedido)
            _statusFinal = value
        End Set
    End Property
    Private _statusFinal As StatusPedido
    Public Property DataAlteracao() As DateTime
        Get
            Return _dataAlteracao
        End Get
        Set(ByVal value As DateTime)
            _dataAlteracao = value
        End Set
    End Property
    ''' <summary>
    ''' This field defaults to DateTime.MinValue until it is assigned.
    ''' </summary>
    Private _dataAlteracao As DateTime
    Public Property Operador() As String
        Get
            Return _operador
        End Get
        Set(ByVal value As String)
            _operador = value
        End Set
    End Property
    ''' <summary>
    ''' This field stays Nothing until it is set, so readers may get Nothing for Operador.
    ''' </summary>
    Private _operador As String

    Public Property GuidVenda() As Guid
        Get
            Return _guidVenda
        End Get
        Set(ByVal value As Guid)
            _guidVenda = value
        End Set
    End Property
    Private _guidVenda As Guid
End Class
