' Declares one part of a partial form class derived from DevExpress XtraForm, holding a companion
' FRM_Mapa_Retorno_Entregadores object, a group of per-item fields and the WithEvents controls
' used by the form. Constructing the form runs the field initializers first, so FRM is created,
' and then calls InitializeComponent. Dispose releases the components container, but only on an
' explicit dispose, and then always hands off to the base form. Option Explicit On makes every
' variable in this part require a declaration.
Option Explicit On
Imports System.Math
Imports ClassesSelleRio
Imports VB = Microsoft.VisualBasic
Imports vbNet = System.Math
Imports System.Windows.Forms
Partial Public Class FRM_Vendas_Entrega_Mapa_1024x768
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Public and without an initializer, so it is False on each new form; no code in this file
    ''' reads or assigns it.
    ''' </summary>
    Public AllowClose As Boolean

#Region "Headers"
    ''' <summary>
    ''' A class-level Dim is Private. Its New runs as a field initializer, so a second form object
    ''' is built every time this form is constructed, before the constructor body executes.
    ''' </summary>
    Dim FRM As New FRM_Mapa_Retorno_Entregadores
    ''' <summary>
    ''' None of these item fields has an initializer, so until something assigns them the strings
    ''' are Nothing, itemImagem is 0 and itemRetirada and itemEntregadorSaida are False.
    ''' </summary>
    Private itemEnderecoCliente As String
    Private itemPedidoCapturado As String
    Private itemImagem As Integer
    Private itemPedido As String
    Private itemRetirada As Boolean
    Private itemEntregadorSaida As Boolean
    Private itemTelefone As String
    Private itemNomeCliente As String
    Private itemEndereco As String
    Private itemHora As String
    Private itemTempo As String
    Private itemSaida As String
    Private itemHoraCombinada As String
    Private itemEntregador As String
    Private itemCliente As String
    Private itemMinutos As String
    Private itemCodigo As String
    Private itemProduto As String
    Private itemQuantidade As String
    Private itemCusto As String
    Private itemObserver As String
    Private itemContador As String
    Private itemLoja As String
#End Region

    ''' <summary>
    ''' Container for components whose lifetime is tied to the form; Dispose checks it for Nothing
    ''' before releasing it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Field initializers such as FRM's run before this body, so FRM already exists when
    ''' InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True for an explicit Dispose call and False when reached from finalization;
    ''' managed components are released only in the True case, while the base form's Dispose runs in
    ''' both.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets methods attach through Handles clauses, and assigning a different object to
    ''' any of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Col_Loja As System.Windows.Forms.ColumnHeader
    Friend WithEvents GboxLegendas As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalEntregas As System.Windows.Forms.Label
    Friend WithEvents PbMenuMapaEntregadores As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMapa As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton5 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem6 As Pelvatra.PowerTouch.PowerButtonMenuItem
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread unless a SynchronizingObject is
    ''' set, so its handlers cannot assume they run on the UI thread.
    ''' </summary>
    Friend WithEvents Timer2 As System.Timers.Timer
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton12 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton14 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents gbxProduto As System.Windows.Forms.GroupBox
    Friend WithEvents gbxPedido As System.Windows.Forms.GroupBox
    Friend WithEvents PowerButton15 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoesSeleciona As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lswPedido As System.Windows.Forms.ListView
    Friend WithEvents lswProduto As System.Windows.Forms.ListView
    Friend WithEvents PowerButton13 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton16 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' A Windows Forms timer, unlike Timer2, raises Tick on the UI thread through the message loop.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PbHeaderObs As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderPreco As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderQtde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderValor As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderProduto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderCodigo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderItens As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Col_Pedido As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Declared Protected rather than Friend, so derived classes can reach this column header but
    ''' other types in the assembly cannot, unlike the Friend controls around it.
    ''' </summary>
    Protected WithEvents Col_Telefone As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Nome As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Endereco As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Hora As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Tempo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Saida As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Hora_Comb As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Entregador As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Cliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Minutos As System.Windows.Forms.ColumnHeader
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton8 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton9 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton10 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Col_Codigo As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Protected like Col_Telefone, in contrast with the Friend declarations on either side of it.
    ''' </summary>
    Protected WithEvents Col_Produto As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Qtde As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Valor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Obs As System.Windows.Forms.ColumnHeader
    Friend WithEvents PowerButton11 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbEspaco As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    ''' <summary>
    ''' Typed as a PowerButton like the surrounding buttons, so code using it works with that
    ''' control's members rather than with a text box's.
    ''' </summary>
    Friend WithEvents txtHora As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem

End Class
