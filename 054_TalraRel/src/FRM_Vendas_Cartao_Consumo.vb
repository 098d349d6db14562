' Declares the controls and shared state of a DevExpress XtraForm. Because the class is Partial,
' these fields are visible to every other declaration of the same class and carry state between
' its methods. Controls are declared WithEvents, while the plain fields keep the current sale's
' values, flags and child forms alive for the form's lifetime. Only the two forms and the Random
' are created here. Every other numeric field starts at zero, every Boolean at False, every Date
' at its minimum and every object reference at Nothing until code assigns it.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseSeguranca
Imports Controles
Imports RenbeTia
Imports Fidelidade
Imports SegurancaMisterChef
Imports Util
Imports ProcPAF
Imports ClassesMisterChefNet.Helpers.FidelidadeWebMetodos

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    ' the product-options screen the sale opens for a special item
    Public FRM_Especial As New FRM_Vendas_Especiais

    ''' <summary>
    ''' Container the designer uses to track non-visual components so they can be disposed together
    ''' with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in this class bind to these controls through Handles clauses.
    ''' Assigning a new object to one of these fields moves the bindings to the new object.
    ''' </summary>
    Friend WithEvents lblHeader2DifConsumacao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeader2Consumido As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeader2VIP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeader2Sexo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAlerta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodapelblOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuRecebimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFiscalRelatorioComissoesECF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblExibicao2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExibicao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderBackground1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderBackground2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblRodapetxtOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodapeHora As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodapeVersaoAtual As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Col_Data As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_DiferencaFracionado As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ItemExcluido As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_SubGrupo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_QtdeCombo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_QtdeRestante As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColControleCombo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ComboAdicionado As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_CodigoCombo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Fracionado As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ItemEcf As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_QtdeDcimal As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnMenuTrocarSetor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Col_ComboCancelado As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents btnMenuMsgPontoProducao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDesperdicio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuInutilizarNotasNFCe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimirSaldoFidelidade As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualizaEnvioPontoPendente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFidelidadeWeb As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents btnMenuLiberarCartaoCatraca As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuTelaCartaoTouch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaMesaTouch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaBalcaoTouch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Class-level Dim fields are Private. _maquina is Nothing and vendaAberta is False until they
    ''' are assigned.
    ''' </summary>
    Dim _maquina As String
    Dim vendaAberta As Boolean
    ''' <summary>
    ''' FRM1 is the payment screen the receipt fills; FRM2 is Nothing until an instance is assigned, so
    ''' check it before use.
    ''' </summary>
    Dim FRM1 As New FRM_Pagamento
    Dim FRM2 As FRM_Vendas_Mapa_Mesas

    ''' <summary>
    ''' These two are Public, so other forms can read or set them directly. Both start at zero.
    ''' </summary>
    Public contadorDescontoTelaDeDesconto As Integer
    Public valorDescontoTelaDeDesconto As Decimal

    ''' <summary>
    ''' The field has the same name as its type, so inside this class the bare name
    ''' FidelidadeWebMetodos means this field. That is why the type has to be written with its
    ''' qualifier.
    ''' </summary>
    Public FidelidadeWebMetodos As FidelidadeWebClasses.FidelidadeWebMetodos

    ''' <summary>
    ''' The random quantities of the performance test's products (function 008).
    ''' </summary>
    Private rnd As New Random

    ''' <summary>
    ''' Auto-implemented property that reads False until a caller sets it.
    ''' </summary>
    Public Property ModoContingencia As Boolean
#Region "VariaveisTEF"
    Dim carregouForm As Boolean
    Dim AllowClose As Boolean
    Dim TipoTef As String
    Dim TefAtivado As Boolean
    Dim InicioPedido As Boolean
    ''' <summary>
    ''' The value is held as a String, so it must be converted before any arithmetic.
    ''' </summary>
    Dim ArmazenaValorRepique As String

#End Region
#Region "VariaveisUsados na Chamada do Frm_Adiciona_Produto_Vendas_Varias"
    Dim ArmazenaCodigoCliente As String
    Dim ArmazenaNomeCliente As String
    Dim ArmazenaLojaCliente As String
    Dim ArmazenaConsumacao As String
    Dim ArmazenaCartaoLiberado As Boolean
    Dim ArmazenaAtendente As String
    Dim ArmazenaNomeAtendente As String
    ''' <summary>
    ''' ArmazenaCodigo, ArmazenaQuantidade, ArmazenaPreco and ArmazenaUmTerco are Public while their
    ''' neighbours are Private, so code outside the form can read or fill them. Quantity and price
    ''' are kept as text and need parsing before they can be used in sums.
    ''' </summary>
    Public ArmazenaCodigo As String
    Dim ArmazenaProduto As String
    Public ArmazenaQuantidade As String
    Public ArmazenaPreco As String
    ''' <summary>
    ''' Decimal holds base-ten fractions such as 0.10 exactly, which Double cannot do.
    ''' </summary>
    Dim acrescimoFracionadoItem As Decimal
    Dim ArmazenaTablita As String
    Dim ArmazenaPromotor As String
    Dim ArmazenaPesavel As Boolean
    Dim ArmazenaQtdeMaxima As String
    Dim ArmazenaPrecoMaior As String
    Public ArmazenaUmTerco As Boolean
    Dim ArmazenaPermitirVendaFracionada As Boolean
    Dim ArmazenaSubgrupo As String
    Dim ArmazenaExigeObservacao As Boolean
    Dim ArmazenaNPessoas As String
    Dim ArmazenaNoTaxa10 As Boolean
    Dim ArmazenaOperadorConta As String
    Dim ArmazenaEntregarNaMesa As String
    Dim ArmazenaImpressoFiscal As Boolean

    Dim ArmazenaSerieFiscal As String
#End Region
#Region "Variaveis Usadas na Chamada do Frm_Opcoes_Gaveta"

    ''' <summary>
    ''' Both are Strings that stay Nothing until assigned.
    ''' </summary>
    Dim arzCartaoTransfere As String
    Dim arzOperadorTransfere As String

#End Region
    Dim MesaFechada As Boolean
    Dim ArmazenaDeleteProduto As Boolean
    ''' <summary>
    ''' Nothing until an instance is assigned, so any call through it before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Private UsaCriptografia As ClasseSegurancaInterna

    Dim StopOperating As Boolean 'Bloqueia o Controle se existir mais de um item realcado.
    ''' <summary>
    ''' Date is a value type, so until it is assigned dataInventario holds Date.MinValue (1 January
    ''' 0001) rather than Nothing. statusInventario starts at 0.
    ''' </summary>
    Dim dataInventario As Date
    Dim statusInventario As Int16

#Region "Variaveis fracionada"
    ''' <summary>
    ''' ArmazenaID_Fracao starts at 0, and the two Booleans start False.
    ''' </summary>
    Private ArmazenaID_Fracao As Int32
    Private CarregandoLista As Boolean
    Private EstouNoAnalisaEnter As Boolean
#End Region

#Region "Campos Carregados Atraves das Propriedades"

    ''' <summary>
    ''' Both menu objects are WithEvents, so their events can be handled with Handles clauses.
    ''' </summary>
    Friend WithEvents menu1 As MenuPAF.TaldaviaMenuFiscal
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem

    ''' <summary>
    ''' Holds a SetorTO reference, which is Nothing until one is assigned.
    ''' </summary>
    Private _SetorSelecionado As SetorTO

#End Region

#Region "Infra Estrutura Teclado Touch"
    ''' <summary>
    ''' String field that stays Nothing until assigned.
    ''' </summary>
    Private _GuidAdicional As String

#End Region

#Region "Variaveis para controle menu fiscal"
    ''' <summary>
    ''' String field that starts as Nothing.
    ''' </summary>
    Dim itemCondimento As String
#End Region

End Class
