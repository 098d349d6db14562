' Declares the state and control fields for one part of a partial WinForms form built on the
' DevExpress XtraForm base. Two DataSet and DataTable pairs, a shared DataRow and a Boolean flag
' hold data between method calls. The WithEvents fields hold the form's menus, check boxes, date
' pickers, buttons and grids. All parts of a partial class compile into one type, so setup code
' and handlers in any part read and replace these same fields.
Imports CLASSES_MISTERCHEFNET
Imports System.Data.SqlClient
Imports System.ComponentModel

Partial Public Class FRM_RelatorioDebitoAutomatico
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A Boolean field starts as False, so this flag reads False until some code assigns it.
    ''' </summary>
    Private PodeFechar As Boolean
    ''' <summary>
    ''' The DataSet and DataTable fields also start as Nothing. Anything that reads a row or column
    ''' from them has to run only after they have been filled.
    ''' </summary>
    Private DataSet_Cotacao As DataSet
    ''' <summary>
    ''' The table field is a separate reference: filling DataSet_Cotacao does not set it, so it has
    ''' to be assigned on its own before any row is read through it.
    ''' </summary>
    Private DataTable_Cotacao As DataTable
    ''' <summary>
    ''' This pair is independent of the Cotacao pair, so loading one leaves the other as it was.
    ''' </summary>
    Private DataSet_Fornecedores As DataSet
    Private DataTable_Fornecedores As DataTable
    ''' <summary>
    ''' At class level, Dim declares a Private field just like the declarations above. This row is
    ''' form-wide state, so it lives across calls and is not a fresh local in each method.
    ''' </summary>
    Dim ItemDataRow As DataRow

    ''' <summary>
    ''' Friend WithEvents lets event handlers in any part of this partial class attach through
    ''' Handles clauses. Assigning a new instance to one of these fields moves those handlers to the
    ''' new instance.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StiOutlookPanel1 As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btnMarcarTodasContas As Stimulsoft.Controls.StiButton
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' A Bar shows on the form only when a BarManager such as bmrMenu owns it.
    ''' </summary>
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A DefaultLookAndFeel component sets the default skin for DevExpress controls across the
    ''' whole application, not only for this form.
    ''' </summary>
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' Clicking a BarButtonItem raises ItemClick, and a Handles clause can catch that event because
    ''' the field is declared WithEvents.
    ''' </summary>
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTxt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' These four dock controls are the form-edge areas where the bar manager docks its bars.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' Repository items hold shared editor settings, and a grid column uses one only when its
    ''' ColumnEdit refers to it.
    ''' </summary>
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvLojas As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Declaring a GridColumn field does not attach it to any view; the column takes effect only
    ''' after it is added to a view's Columns collection.
    ''' </summary>
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Each CheckEdit keeps its own Checked value, and these declarations link none of them to
    ''' another.
    ''' </summary>
    Friend WithEvents chkConciliado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDataVencimento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDataRemessa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNaoConciliado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAgrupamentoNSARetorno As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAgrupamentoNSARemessa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAgrupamentoLoja As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridDados As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvDados As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColUF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColConta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDocumento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataRemessa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataVencimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataConciliacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNSARemessa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNSARetorno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPeriodo As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Container for components that need disposing along with the form. It stays Nothing until
    ''' something creates it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This is another WithEvents control field, so the same Handles wiring rule applies here.
    ''' </summary>
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents btMarcarTodasLoja As Stimulsoft.Controls.StiButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    ''' <summary>
    ''' A DateEdit can be left empty, so code that reads these two dates has to allow for a missing
    ''' value.
    ''' </summary>
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Two GridView fields sit beside GridControlContas, and the grid displays whichever view its
    ''' MainView setting names, regardless of the order in which the fields are declared.
    ''' </summary>
    Friend WithEvents gvContas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColMarcar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNomeConta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAgencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControlContas As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The order of these fields does not set the order of columns on screen; each GridColumn's
    ''' VisibleIndex does.
    ''' </summary>
    Friend WithEvents ColCorrente As DevExpress.XtraGrid.Columns.GridColumn

End Class
