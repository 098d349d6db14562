' Declares a DevExpress XtraForm whose fields hold its grids, grid columns, date editors, combo
' box, timer, toolbar and menu items, plus a few private state values, and whose only shown
' behaviour is construction and disposal. The constructor runs InitializeComponent, and Dispose
' releases the components container before handing off to the base form. Because the control
' fields are declared WithEvents, any Handles clause in the class can bind to their events.
Partial Public Class FRM_Consulta_Pedido_Venda

    Inherits DevExpress.XtraEditors.XtraForm


#Region "   Declaracoes   "

    ''' <summary>
    ''' Container for components that need disposal; Dispose releases it only on an explicit dispose
    ''' and only when it has been assigned, so it may stay Nothing without error.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents on these fields lets methods of this class handle their events through Handles
    ''' clauses, and assigning a new object to a field moves those handlers from the old object to
    ''' the new one.
    ''' </summary>
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cbTipoBusca As Stimulsoft.Controls.StiComboBox
    Friend WithEvents GBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents GridConsulta As DevExpress.XtraGrid.GridControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents colNumeroPedido As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNomeCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataCriacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataEntrega As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridPedidos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents colCodigoLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridItens As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridImpressao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents clmCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmQtd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmPreco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmDesconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmTipoNota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuVisualizar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuExporta As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem

    Private _pedidoSelecionado As Pedido
    ''' <summary>
    ''' Starts at the enum member written as [Nothing]; the brackets escape the Visual Basic keyword
    ''' so it can be used as a member name.
    ''' </summary>
    Private _onlyStatus As StatusPedido = StatusPedido.[Nothing]
    Private _pedidoRelatorio As Pedido


    Private _dataVencimentoContratoComodato As Date

    Private expData As String
    Private expLoja As String

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Disposing is True for an explicit Dispose call and False when run from finalization; managed
    ''' components are released only in the first case, because during finalization other managed
    ''' objects may already have been collected.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components is never dereferenced when disposing is False or
        ' the field is Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case and runs last, so the base form frees its own resources only after
        ' this class's components have been released.
        MyBase.Dispose(disposing)
    End Sub

End Class
