' Declares the private String and Boolean fields that hold the form's state, plus Friend
' WithEvents fields for its labels, buttons, picture boxes, PowerTouch menu buttons and a timer,
' on a DevExpress XtraForm. Because the class is Partial, these members merge with every other
' Partial declaration of FRM_Vendas_Entrega into one class, and all of its code shares them. No
' field here has an initializer, so each String field starts as Nothing and each Boolean field
' starts as False.
Imports SegurancaSelleRio.Seguranca
Imports ClassesSelleRioNet.Vendas
Imports ClassesSelleRioNet.Clientes
Imports ClassesSelleRioNet.Loja
Imports ClassesSelleRioNet.NF_Cupom
Imports ClassesSelleRioNet.Entregador
Imports ClassesSelleRioNet.Funcionarios
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.Produtos
Imports ClassesSelleRioNet.Cartao
Imports ClassesSelleRioNet.NPedido_Central

Imports System.Data.SqlClient
Imports System.Management

Imports System.Security.Cryptography

Imports System.Web.Mail

Imports SAT
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Imports System.Web.Services


Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Reads of these String fields must allow for Nothing, because they are not initialized here
    ''' and are not guaranteed to hold an empty string.
    ''' </summary>
    Private EntregaCentralLoja As String

    Private itemBuscaLoja As String

    Private itemNomeCliente As String
    Private itemTaxaCliente As String
    Private itemTelefoneCliente As String
    Private itemCardCliente As String
    Private itemEnderecoCliente As String
    Private itemBairroCliente As String
    Private itemObserverCliente As String
    Private itemOperadorCliente As String
    Private itemClienteCPF As String
    Private itemClienteCNPJ As String
    Private itemUpdateCliente As Boolean


    Private itemNumeroCliente As String
    Private itemComplementoCliente As String

    Private Telefone_Bina As String

    Private PortaAberta As Boolean
    Private DescontoCancelou As Boolean

    Private itemAnteriorPedido As Boolean

    Private AllowClose As Boolean

    Private itemRepetidoData As String
    Private itemRepetidoNumero As String

    Private TipoTEF As String
    Private TipoOperacaoTEF As String
    Private TEFAtivado As Boolean

    Private PedidoComecou As Boolean
    Private itemNovo As Boolean

    Private Recebimento As Boolean

    Private itemEntregadorSaiu As Boolean

    Private itemRetiradaBalcao As Boolean

    Private itemValorRepique As String

    Private itemCodigoCliente As String
    Private itemLojaCliente As String

    Private itemChequeFundo As Boolean
    Private itemObserverBloqueio As String
    Private itemNaoAceitarPendura As Boolean

    Private itemNumero As String

    ''' <summary>
    ''' This group mixes String and Boolean fields. Any value kept as a String has to be converted
    ''' before it is used in arithmetic or comparisons, and Nothing has to be handled before that
    ''' conversion.
    ''' </summary>
    Private ArmazenaCodigo As String
    Private ArmazenaProduto As String
    Private ArmazenaQuantidade As String
    Private ArmazenaPreco As String
    Private ArmazenaObservacao As String
    Private ArmazenaTablita As String
    Private ArmazenaPromotor As String

    Private ArmazenaPesavel As Boolean
    Private ArmazenaQtdeMaxima As String
    Private ArmazenaPrecoMaior As String
    Private ArmazenaUmTerco As Boolean
    Private ArmazenaVendaFracionada As Boolean

    Private ArmazenaEntregarNaMesa As String
    Private ArmazenaSubgrupo As String

    Private ArmazenaExigeObservacao As Boolean

    Private ArmazenaCodigoOperador As String
    Private ArmazenaOperador As String

    ''' <summary>
    ''' Conventionally the designer's container for components that need disposal. It is Nothing
    ''' until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, methods can attach to these controls' events through Handles clauses.
    ''' Assigning a new instance to one of these fields detaches those handlers from the old control
    ''' and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PbMenuFiscal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuTEFADMHipercard As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTEFCancelamentoGP As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTEFADMGP As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela_Ultimo_Item As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Grupo_Subgrupo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Motivos_Cancelamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Observacoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Clientes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Funcionarios As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Cartoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Tickets As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Produtos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTroco_Extra As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuSangria As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Cupons As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Caixas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuResumo_Movimento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFechamento_Caixa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Ultimo_Recebimento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela_Ultimo_Cupom As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela_Item As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela_Operacao_F8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuRecebimento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents pboxSemMesaCartao As System.Windows.Forms.PictureBox
    Friend WithEvents pboxMesaCartaoFechado As System.Windows.Forms.PictureBox
    Friend WithEvents pboxMesaCartaoAberto As System.Windows.Forms.PictureBox
    Friend WithEvents PbMenuCaixa As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuAssinadas As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents StiGroupLine4 As Stimulsoft.Controls.StiGroupLine
    Friend WithEvents lblAtendenteProduto As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuGaveta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbBarraNomeProprietario As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCancela_Todo_Pedido As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastros As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuImprimir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' A System.Timers.Timer raises Elapsed on a thread-pool thread unless SynchronizingObject is
    ''' set. Without it, an Elapsed handler must marshal to the UI thread before it touches any
    ''' control on this form.
    ''' </summary>
    Friend WithEvents Timer1 As System.Timers.Timer
    

#End Region

End Class
