' Declares one part of a partial Windows form built on the DevExpress XtraForm: the control
' references the form works through and the private fields that carry its state between event
' handlers. The controls are WithEvents fields, so a Handles clause on one binds to whatever
' object that field holds at the time. Apart from FRM_Especial, which its initializer creates each
' time this form is constructed, nothing here assigns a value, so each field keeps its type's
' default until some method sets it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ' the product-options screen the sale opens for a special item
    Public FRM_Especial As New FRM_Vendas_Especiais

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field below is a reference that the designer fills. Replacing one at run
    ''' time detaches Handles-bound handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents lblAguarde2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVersaoAtual As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHora As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderPreco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderQtde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderProduto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnHeaderCodigo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderUnidade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderItens As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderValor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderObs As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPedido As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPedido As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFormaPgto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFormaPgto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTempo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTempo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtHoraPedido As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbHoraPedido As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEntregador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEntregador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLogo2NFD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuCaixaRelatorioComissoesECF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTaxaEntrega As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTaxaEntrega As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSubtotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubtotal As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The service proxy is a form field, so one instance serves every call made through it for as
    ''' long as the form lives.
    ''' </summary>
    Friend WithEvents Servico21 As ClassesMisterChefNet.ServicoWebRemoto1.Servico2
    ''' <summary>
    ''' These ColumnHeader fields define ListView columns. Which SubItem of a row a column shows is
    ''' set by the column's Index, not by its field name.
    ''' </summary>
    Friend WithEvents Col_DiferencaFracionado As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ItemExcluido As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_SubGrupo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Qtde_Combo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_QtdeRestante As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ControleCombo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ComboAdicionado As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_CodigoCombo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Fracionado As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ItemECF As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_QtdeDecimal As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Hora As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ComboCancelado As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can work with the
    ''' controls directly. It stays idle until Enabled is set or Start is called.
    ''' </summary>
    Friend WithEvents TimerBina As System.Windows.Forms.Timer
    Friend WithEvents BarMenuDispedicio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtDocumento As Controles.TextoNumerico
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbTipoPessoa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblDocumento As System.Windows.Forms.Label
    Friend WithEvents btnMenuBNF As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnBNF_Receber As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBNF_TEF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuInutilizarNotasNFCe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkFidelidadeWeb As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents btnMenuImprimirSaldoFidelidade As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualizaEnvioPontoPendente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFidelidadeWeb As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkCpfNoCupomFiscal As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuTelaCartaoTouch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaMesaTouch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaBalcaoTouch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Col_EmLancamento As System.Windows.Forms.ColumnHeader

#Region "Declarações"
    ''' <summary>
    ''' Holds Nothing until it is assigned, so any code that reads it must check for Nothing first.
    ''' </summary>
    Private _resultadoTransacao As ClassesMisterChefNet.ResultadoTransacaoTEF

    Private _processandoCupom As Boolean
#End Region

#Region "Declaração de variaveis"


#End Region

    Private EntregaCentralLoja As String

#Region "Declaração dos itens do cliente"

    Private itemBuscaLoja As String

    ''' <summary>
    ''' In Visual Basic, Dim at class level means Private, so the mixed Dim and Private declarations
    ''' in this region have the same access. All of these strings start as Nothing.
    ''' </summary>
    Dim itemNomeCliente As String
    Private itemTaxaCliente As String
    Dim itemTelefoneCliente As String
    Private itemCardCliente As String
    Dim itemEnderecoCliente As String
    Private itemBairroCliente As String
    Private itemObserverCliente As String
    Private itemOperadorCliente As String

    Private itemClienteCPF As String
    Private itemClienteCNPJ As String
    Private itemTipoPessoa As String
    Private itemDocumento As String

    ''' <summary>
    ''' Both flags start as False for each new form instance until a method sets them.
    ''' </summary>
    Private itemFidelidadeWeb As Boolean
    Private itemCpfNoCupomFiscalFidelidade As Boolean

    Private itemUpdateCliente As Boolean
    Dim itemNumeroCliente As String
    Private itemComplementoCliente As String

#End Region

#Region "Declaração Campos para Repetir Venda Espera"

    ''' <summary>
    ''' Starts as Nothing. Calling a String method on it before it is assigned throws a
    ''' NullReferenceException.
    ''' </summary>
    Private Telefone_Bina As String

    Dim PortaAberta As Boolean
    Dim itemAnteriorPedido As Boolean

    Dim AllowClose As Boolean

    ''' <summary>
    ''' These are kept as text rather than as a Date or a number, so any parsing or comparing
    ''' depends on the format used by the code that assigns them.
    ''' </summary>
    Dim itemRepetidoData As String
    Dim itemRepetidoNumero As String

    Private TipoTEF As String
    Private TipoOperacaoTEF As String
    Private TEFAtivado As Boolean



    Dim Recebimento As Boolean
    Private itemEntregadorSaiu As Boolean
    Dim itemRetiradaBalcao As Boolean

    ''' <summary>
    ''' Held as a String, so arithmetic on it needs a conversion, and that conversion fails on text
    ''' that is not numeric.
    ''' </summary>
    Dim itemValorRepique As String





    Private itemNumero As String

#End Region


#Region "Taxa Cliente"
#End Region

#Region "Campos Padrões BNT e Desconto "
#End Region


    'Inventario
    Dim dataInventario As Date
    ''' <summary>
    ''' Until assigned, the Date holds DateTime.MinValue and the Short holds 0.
    ''' </summary>
    Dim statusInventario As Short
    'Inventario

#Region "Finalização"

#End Region

    ''' <summary>
    ''' Typed as this same form class. It starts as Nothing and is separate from Me, so declaring it
    ''' does not create a second form.
    ''' </summary>
    Public FRM_Venda As FRM_Vendas_Entrega

    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Dim _ModoContingencia As Boolean

    ''' <summary>
    ''' Starts as False for each new instance, so its value never carries over from an earlier form.
    ''' </summary>
    Dim carregouForm As Boolean

    ''' <summary>
    ''' Public and Integer, so it starts at 0 and any other class can change it.
    ''' </summary>
    Public TipoNfeEntrega As Integer

    Private _GuidVenda As GUIDVenda

#Region "Módulo de menus"

    ''' <summary>
    ''' Declared outside the designer field block above, but as a WithEvents field its events bind
    ''' the same way.
    ''' </summary>
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem

#End Region

#Region "Lançamento de produtos"

    ''' <summary>
    ''' Stored as a String rather than a Guid, so assigning it checks no format.
    ''' </summary>
    Dim _GuidAdicional As String

    ''' <summary>
    ''' Starts as Nothing until assigned.
    ''' </summary>
    Dim itemCondimento As String
#End Region

End Class
