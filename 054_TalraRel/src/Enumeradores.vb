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

''' <summary>
''' Function codes typed on the sales screens' input (the numbers FRM_Escolhe_Funcao lists and the
''' other sales screens' AnalisaFuncao compare).
''' </summary>
Public Enum Teclas_Balcao_Btns
    btnGaveta = 0
    btnMenu = 1
    btnProduto = 3
    CtrlF = 4
    btnCardapio = 5
    btnCodigoBarras = 6
    btnPesquisa = 7
    btnTesteMesa = 8
    btnEnturmar = 9
    btnRemove = 10
    btnComanda = 11
    btnControleComanda = 12
    btnMesa = 14
    btnContaAssinada = 15
    btnCaixaRemove = 22
    btnResumoProdutos = 23
    btnAlterarLinha = 25
    btnFechamentoConta = 26
    btnTEFADMS_Discado = 29
    btnTEFCANCELA_Discado = 30
    btnCuponsLocais = 31
    btnUltimoCupom = 33
    btnTEFADMS_Hipercard = 34
    btnTEFCANCELA_Hipercard = 35
    btnMapaDeMesas = 36
    btnMais = 37
    btnValetsEstacionamento = 38
    btnLeituraX = 39
    btnReducao = 40
    btnLOGS = 41
    btnLiberarNumero = 42
    btnCupom_Nao_Fiscal = 43
    btnResumoFinanceiro = 44
    btnTelaMesa = 51
    btnTelaCartao = 52
    btnTelaEntrega = 53
    btnTelaBalcao = 54
    btnAcrescimoValor = 55
    btnTestarTEF_PPCOMP = 60
    btnPingIP = 61
    btnPingGOOGLEIP = 62
    btnPingMisterIP = 63
    btnControleRemoto = 96
    btnLicença = 97
    btnReimpressao = 98
    btnRelatoriosDescritivos = 99
    btnSobre = 100
End Enum

''' <summary>
''' State of the order on the order screen (FRM_Pedido.Status): open while being entered, then the
''' stored status of a saved order read back (StatusPedido.Liberado = 1).
''' </summary>
Public Enum PedidoStatus
    Aberto = 0
    Gravado = 1
End Enum

Namespace Enumeradores
    ''' <summary>
    ''' NFC-e status as stored in [ECF LOG LOCAL].StatusNFCe (2 contingency pending, 4 contingency
    ''' rejected).
    ''' </summary>
    Public Enum StatusNFCe
        Contigencia = 2
        Acope = 4
    End Enum
End Namespace

''' <summary>
''' MontaMsgBox box kinds the main window's backup step passes (1 information, 3 critical).
''' </summary>
Public Enum Acao
    Ok = 1
    Erro = 3
End Enum

''' <summary>
''' Delivery fee type sent to [PEDIDO_TOTAIS] (0 when neither setting is on).
''' </summary>
Public Enum TipoDespesa
    Porcentagem = 1
    Quantidade = 2
End Enum

''' <summary>
''' Search index the register screens open the product list with (FRM_Lista_Produtos.IndiceBusca).
''' </summary>
Public Enum VendeCardapio
    TelaCadastro = 1
End Enum

''' <summary>
''' MontaMsgBox box kinds (2 exclamation).
''' </summary>
Public Enum ENumMsg
    Msg_Warning = 2
End Enum
