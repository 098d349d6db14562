' Partial declaration of a DevExpress XtraForm that holds its constructor, disposal, private state
' fields and WithEvents references to its controls. The controls include date editors, store and
' terminal grids, check boxes, Stimulsoft outlook panels and a BarManager menu with print, export
' and exit items. The constructor builds the controls, and Dispose releases the designer's
' component container before the base form.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports RenroNex
Imports MenuPAF
Imports EmissorEletronico

Partial Public Class FRM_RelatorioVendaAliquotaEfetiva
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent runs before anything else because every WithEvents field below holds
    ''' Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only when disposing is True, meaning an explicit Dispose call
        ' rather than finalization. The Nothing check covers a form whose container was never
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own resources are always released after
        ' its components.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ExpandirLojas starts True and MarcarTodos starts False. PodeFechar has no initializer, so it
    ''' begins at the Boolean default of False.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    Dim MarcarTodos As Boolean = False
    Dim PodeFechar As Boolean
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    ''' <summary>
    ''' These data objects start as Nothing, so any code that reads them must run after they are
    ''' assigned.
    ''' </summary>
    Dim DataSET_Terminais As System.Data.DataSet
    Dim DataTABLE_Terminais As System.Data.DataTable
    Dim ItemDataRow As System.Data.DataRow
    ''' <summary>
    ''' Both numeric fields start at zero until some code sets them.
    ''' </summary>
    Dim TotalColunas As Integer
    Dim Comprimento As Decimal

    ''' <summary>
    ''' Declaring the controls WithEvents lets Handles clauses attach to them. Assigning a new
    ''' instance to one of these fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' This pair of DateEdit controls holds the start and end of the period.
    ''' </summary>
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents OutlookTerminais As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTerminal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControlTerminal As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColNomeTerminal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' These two CheckEdit controls sit beside the store and terminal grids.
    ''' </summary>
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkXTerminais As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' The BarManager owns barMenu, and the four BarDockControl fields are the docking areas where
    ''' it places its bars.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' Printing, the Excel, HTML and TXT exports, and btnFim are items on the operations menu.
    ''' </summary>
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
End Class
