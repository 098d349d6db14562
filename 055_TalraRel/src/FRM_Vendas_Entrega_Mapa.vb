' Declares a DevExpress XtraForm whose constructor sets up the base form and then runs
' InitializeComponent, and whose Dispose releases the components container before handing off to
' the base class. Most members are controls declared WithEvents, so procedures in this class can
' attach to their events with Handles clauses. These are two ListViews with their column headers,
' an ImageList, labels, group boxes, PowerTouch buttons and two timers of different kinds. The
' remaining fields are plain per-instance values that other members of the partial class share as
' state.
Imports System.Math
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class FRM_Vendas_Entrega_Mapa
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' MyBase.New runs first so the XtraForm base exists before InitializeComponent works on the
    ''' form; field initializers such as the one for FRM also run at that point.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the explicit disposal path touches components, because on the finalizer path other
        ' managed objects may already have been collected.
        If disposing Then
            ' components can be Nothing, so this guard keeps Dispose from raising a
            ' NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own handle and child controls are
        ' released whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PbRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoesSeleciona As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Menu_Barra_Espaco As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can touch controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Col_Pedido As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Protected rather than Friend, so derived forms can reach this column header but other types
    ''' in the assembly cannot.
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
    Friend WithEvents Col_Codigo As System.Windows.Forms.ColumnHeader
    Protected WithEvents Col_Produto As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Qtde As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Valor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Obs As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaPedidos As System.Windows.Forms.ListView
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ListaProdutos As System.Windows.Forms.ListView
    Friend WithEvents PbHObs As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHQuantidade As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHValor As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHProduto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHCodigo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHItem As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHEntregador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHHoraComb As Pelvatra.PowerTouch.PowerButton
#End Region
    ''' <summary>
    ''' Public and uninitialised, so it starts False and any caller holding the form can set it.
    ''' </summary>
    Public PodeFechar As Boolean
    Friend WithEvents PbMapa As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem6 As Pelvatra.PowerTouch.PowerButtonMenuItem
    ''' <summary>
    ''' The initializer creates one FRM_Mapa_Retorno_Entregadores per instance of this form, after
    ''' MyBase.New and before InitializeComponent, whether or not it is ever shown.
    ''' </summary>
    Private FRM As New FRM_Mapa_Retorno_Entregadores
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents lblTotalEntregas As System.Windows.Forms.Label
    Friend WithEvents GBoxPedidos As System.Windows.Forms.GroupBox
    Friend WithEvents GboxLegendas As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Unlike Timer1, a System.Timers.Timer raises Elapsed on a thread-pool thread unless its
    ''' SynchronizingObject is set, so touching controls from there needs Invoke.
    ''' </summary>
    Friend WithEvents Timer2 As System.Timers.Timer
    Friend WithEvents txtHora As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' Dim at class level makes the field Private, and as a String it holds Nothing until something
    ''' assigns it.
    ''' </summary>
    Dim ArmazenaEnderecoClienteMapa As String
    Friend WithEvents PbHHora As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton5 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuMapaEntregadores As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Dim ArmazenaPedidoSelecionado As String
    ''' <summary>
    ''' Starts at 0, and ArmazenaRetiradaBalcao and ArmazenaSaidaMotoqueiro below start False, until
    ''' code in the class assigns them.
    ''' </summary>
    Dim ArmazenaImagem As Integer
    Dim ArmazenaPedido As String
    Dim ArmazenaRetiradaBalcao As Boolean
    Dim ArmazenaSaidaMotoqueiro As Boolean
    Friend WithEvents PbHNome As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHEndereco As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHTelefone As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHSaida As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHTempo As Pelvatra.PowerTouch.PowerButton
    Dim ArmazenaTelefone As String
    Dim ArmazenaNome As String
    Dim ArmazenaEndereco As String
    Dim ArmazenaHora As String
    Dim ArmazenaTempo As String
    Dim ArmazenaSaida As String
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Dim ArmazenaHoraCombinada As String
    Dim ArmazenaEntregador As String
    Dim ArmazenaCliente As String
    Dim ArmazenaMinutos As String
    Friend WithEvents PbHPedido As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' Like the other Armazena strings, this holds Nothing rather than an empty string until
    ''' assigned, so string methods called on it before then would throw.
    ''' </summary>
    Dim ArmazenaCodigo As String
    Dim ArmazenaProduto As String
    Friend WithEvents GBoxProdutos As System.Windows.Forms.GroupBox
    Dim ArmazenaQtde As String
    Dim ArmazenaValor As String
    Dim ArmazenaObservacao As String
    Dim ArmazenaItem As String
End Class
