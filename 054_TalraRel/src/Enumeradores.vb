''' <summary>
''' Note type of an order item, as stored in ID_TIPO_NOTA (the order and quote screens list 1 to 4;
''' the return and consigned-sale notes are 5, 6 and 7). Nothing means no filter.
''' </summary>
Public Enum TipoNota
    [Nothing] = 0
    Venda = 1
    Comodato = 2
    Consignacao = 3
    Bonificacao = 4
    DevolucaoConsignacao = 5
    RetornoComodato = 6
    VendaConsignado = 7
End Enum

''' <summary>
''' Order status, as stored in PEDIDO.STATUS and sent to PEDIDO_Listar and PEDIDO_TROCAR_STATUS.
''' "À faturar" is searched by its own flag (@FATURAR) and has no stored number. Nothing means no
''' filter.
''' </summary>
Public Enum StatusPedido
    [Nothing] = -1
    Aberto = 0
    Liberado = 1
    Faturado = 2
    Faturar = -2
    Cancelado = 9
    Encerrado = 11
End Enum

''' <summary>
''' Quote state, as sent to ORCAMENTO_TrocarEstado and read back from ESTADO_ORCAMENTO.
''' </summary>
Public Enum EstadoOrcamento
    Aberto = 0
    Cancelado = 1
    Aprovado = 2
End Enum

''' <summary>
''' Waste record status in Desperdicio.STATUS: 1 is listed for the register closing, 0 once its
''' stock is posted.
''' </summary>
Public Enum StatusDesperdicio
    Confirmado = 0
    Pendente = 1
End Enum

Public Enum TipoBuscaCliente
    Codigo
    Telefone
    CPF
    CNPJ
End Enum

Public Enum TipoTriburacao
    PIS
    Cofins
    IPI
End Enum

Public Enum UsuarioImputPedido
    SemAcao = 0
    Cliente = 1
    InclusaoPedido = 2
End Enum

Public Enum OrigemEncerramento
    Devolucao
    Faturamento
End Enum
