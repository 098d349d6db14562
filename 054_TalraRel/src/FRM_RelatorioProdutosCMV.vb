' Declares the controls and state of a DevExpress form that shows a product grid with sales, cost
' and CMV columns. It also holds a second grid for stores inside a Stimulsoft outlook bar, start
' and end date editors, filter and mark-all buttons, and a menu bar with print, Excel, HTML and
' TXT export, and exit items. The constructor only calls InitializeComponent. The WithEvents
' fields stay Nothing until they are assigned, so handlers tied to them cannot fire before that
' point. Dispose releases the designer's component container before the base form tears down.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.LookAndFeel
Imports ClassesDraveDex
Imports MenuPAF
Imports DevExpress.XtraEditors.Repository
Imports RenroNex
Imports RalreTix.Models

Partial Public Class FRM_RelatorioProdutosCMV
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Form-level flag that starts False and keeps its value between events for the whole life of
    ''' the form.
    ''' </summary>
    Dim MarcarTodos As Boolean = False

    ''' <summary>
    ''' Starts True. Like the two selection strings below it, it lives as long as the form instance
    ''' does.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""

#Region "Menus"
    ''' <summary>
    ''' These are the menu-area controls. WithEvents lets Handles clauses bind to them, and
    ''' reassigning a field moves those bindings to the new object.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
#End Region

    ''' <summary>
    ''' Instance field initializers, including CarregandoTela further down, run before this body, so
    ''' every flag already has its starting value when InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        ' Carrega todos os componentes graficos
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Although it is declared after New, this initializer runs while the instance is being built,
    ''' so it is True throughout control setup.
    ''' </summary>
    Dim CarregandoTela As Boolean = True



    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only when disposing is True. On a finalizer pass,
        ' disposing is False and managed objects must not be touched.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases, after this class's own components have been released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl

    ''' <summary>
    ''' This is the main product grid. GridView2 provides its columns, and the repository items
    ''' below are in-place editors that its columns can use.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the store grid, which has its own view, five columns and an image combo box editor.
    ''' </summary>
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' These two DateEdit controls provide the start and end of the period.
    ''' </summary>
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Quantity, sales, cost and CMV value columns are grouped here, apart from the identifying
    ''' columns above.
    ''' </summary>
    Friend WithEvents ColQtdeVenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotalVendas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCMV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCMVPercentual As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotalCusto As DevExpress.XtraGrid.Columns.GridColumn
End Class
