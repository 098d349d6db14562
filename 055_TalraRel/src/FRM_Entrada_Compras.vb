' Declares the controls, working fields and lifetime code of a DevExpress XtraForm partial class.
' The constructor builds the designer controls through InitializeComponent, and Dispose releases
' the designer component container before handing off to the base form.
Imports System.ComponentModel
Imports Xceed.Chart.Core
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRM_Entrada_Compras

    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PbRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GBoxContaSelecionada As System.Windows.Forms.GroupBox
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem

    ''' <summary>
    ''' With an upper bound of 1000, VB allocates 1001 slots, indices 0 through 1000.
    ''' </summary>
    Public ListaItensNFe(1000) As ItensNFE
    Private CaminhoNFe As String = ""

    Private Entrada As Boolean
    Private PedidoIniciado As Boolean = False
    Private LinhaNova As Integer
    Private IndiceBusca As Integer
    Private TipoBusca As String
    Private ProdutosInsumos As Boolean
    Private PedidoSelecionado As Decimal
    Private Row As Integer
    Private TextoSelecionado As String
    Private TipoTela As String
    Private SelecaoBusca As String
    Private NomeColuna As String
    Private FiltraBusca As String
    Private DataSET_Pedido As DataSet
    Private DataTABLE_Pedido As DataTable
    Private ItemDataRow As DataRow
    Dim Automatico As Boolean
    Private arzPlano1 As String
    Private arzPlano2 As String

    ''' <summary>
    ''' Public and True by default, so callers may change it before the form is used.
    ''' </summary>
    Public Config_Compra_Rateia_Custo_Produto As Boolean = True

    Private FrmOpen As Boolean = True
    ''' <summary>
    ''' These item values are kept as text, each starting as "0".
    ''' </summary>
    Private itemDesconto As String = "0"
    Private itemAcrescimo As String = "0"
    Private ItemIPI As String = "0"
    Private ItemQuantidade As String = "0"
    Private itemSeguro As String = "0"
    Private itemFrete As String = "0"
    Private ItemICMSST As String = "0"

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The designer controls are ready only after InitializeComponent runs, so it must come before
    ''' any use of them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only when disposing is True, while the base Dispose
        ' runs either way.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
