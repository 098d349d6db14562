' Declares the state of a DevExpress XtraForm partial class: a fixed array of item records, text
' and flag fields, and bar-menu controls. The constructor builds the designer components, and
' Dispose releases them when the form is closed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D

Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The bound 1000 is an inclusive upper index in VB, so the array has 1001 slots, indexed 0
    ''' through 1000.
    ''' </summary>
    Public ListaItensNFe(1000) As ItensNFE
    Dim CaminhoNFe As String = ""

    Dim Entrada As Boolean
    Dim PedidoIniciado As Boolean = False
    Dim LinhaNova As Integer

    Dim IndiceBusca As Integer
    Dim TipoBusca As String
    Dim ProdutosInsumos As Boolean
    Dim PedidoSelecionado As Decimal
    Dim Row As Integer
    Dim TextoSelecionado As String
    Dim TipoTela As String
    Dim SelecaoBusca As String
    Dim NomeColuna As String
    Dim FiltraBusca As String
    Dim DataSET_Pedido As DataSet
    Dim DataTABLE_Pedido As DataTable
    Dim ItemDataRow As DataRow
    Dim Automatico As Boolean

    Dim arzPlano1 As String
    Dim arzPlano2 As String
    Public Config_Compra_Rateia_Custo_Produto As Boolean = True

    Dim FrmOpen As Boolean = True

    ''' <summary>
    ''' These item values are kept as text and each starts as "0".
    ''' </summary>
    Dim itemDesconto As String = "0"
    Dim itemAcrescimo As String = "0"
    Dim ItemIPI As String = "0"
    Dim ItemQuantidade As String = "0"
    Dim itemSeguro As String = "0"
    Dim itemFrete As String = "0"
    Dim ItemICMSST As String = "0"

    Dim dataInventario As DateTime
    Dim statusInventario As Int16

    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnMenuOperacoesNFe_Baixar As DevExpress.XtraBars.BarButtonItem

    Public blnLoading As Boolean

    ''' <summary>
    ''' InitializeComponent creates the designer-declared controls, so the WithEvents fields stay
    ''' Nothing until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose; when disposing is False they are
        ' skipped, and the base Dispose still runs in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem

End Class
