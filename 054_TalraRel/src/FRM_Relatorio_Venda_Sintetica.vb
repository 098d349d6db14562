' Declares the state and the WithEvents control fields of a DevExpress XtraForm: a close flag, two
' public selection indexes, and controls including Stimulsoft combo boxes and buttons, DevExpress
' grids with their views, columns and repository editors, two date editors for a period, and a bar
' manager with print and export menu items. Being Partial, these declarations merge with any other
' Partial declaration of the same class into one type. No field here is initialised, so each
' control field stays Nothing until an instance is assigned to it.
Imports Stimulsoft.Report
Imports DevExpress.XtraEditors.Repository
Imports RenbeTia
Imports DevExpress.XtraCharts
Imports MenuPAF.ModTEF
Imports DevExpress.XtraGrid.Columns


Partial Public Class FRM_Relatorio_Venda_Sintetica
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIAVEIS"
    ''' <summary>
    ''' A Boolean field starts as False until something sets it.
    ''' </summary>
    Private PodeFechar As Boolean
    ''' <summary>
    ''' These two are Public, so code outside the form can set or read them. Integer fields start at
    ''' 0, so 0 is what is read if nothing assigns them first.
    ''' </summary>
    Public IndexLojaSelect As Integer
    Public IndexContaSelect As Integer
#End Region


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Typed as IContainer and, like the other fields, left Nothing here; it only holds components
    ''' if an instance is created and assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets methods with Handles clauses in this class bind to them.
    ''' Assigning a new instance to one of these fields detaches those handlers from the old control
    ''' and attaches them to the new one, so replacing a control this way keeps its handlers.
    ''' </summary>
    Friend WithEvents cbArea As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' cbArea and cbModelo are Stimulsoft combo boxes, not DevExpress editors, so their items and
    ''' selection follow the Stimulsoft control's own API rather than EditValue.
    ''' </summary>
    Friend WithEvents cbModelo As Stimulsoft.Controls.StiComboBox
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    ''' <summary>
    ''' GridView5 and GridView6 are declared beside gcSubgrupo, but nothing in these declarations
    ''' makes either one the grid's main view or a detail level; that link exists only once the view
    ''' is registered with the grid.
    ''' </summary>
    Friend WithEvents gcSubgrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' DevExpress repository items hold editor settings only; one takes effect when a column's
    ''' ColumnEdit, or the grid's RepositoryItems collection, references it, and one item may be
    ''' shared by several columns.
    ''' </summary>
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemImageEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' A BarSubItem is a drop-down that shows the links added to it; it does not itself carry a
    ''' command.
    ''' </summary>
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem4 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' GridControl1 has two declared views, GridView2 and GridView3, and the Coluna* columns below;
    ''' a GridColumn belongs to exactly one view's Columns collection, so each column is shown only
    ''' in the view that holds it.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Each column shows data only when its FieldName matches a field or property of the grid's
    ''' data source; an unmatched name gives an empty column.
    ''' </summary>
    Friend WithEvents ColunaJan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaVlrUnitario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDesconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaVenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' DefaultLookAndFeel sets the skin for DevExpress controls that do not set their own, so
    ''' changing dlfMenu restyles the whole form.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' bmrMenu owns barMenu, Bar1 and Bar2 and every bar item below; an item is shown only through
    ''' a link in a bar or sub-item.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarSubItem

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents OPanel_Periodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents StiOutlookPanel1 As Stimulsoft.Controls.StiOutlookPanel
    ''' <summary>
    ''' btnMenuImprime is a button that raises ItemClick, whereas btnMenuImprimir and
    ''' btnMenuExportar are sub-items that only open their menus.
    ''' </summary>
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The bar manager docks its bars into these four BarDockControls, one for each edge of the
    ''' form.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' LabelControl is the DevExpress label, which follows the look and feel set by dlfMenu, unlike
    ''' the WinForms Label1 to Label4.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
#End Region

End Class
