' Declares the state and controls of a DevExpress XtraForm whose menu bar offers printing, export
' to Excel, HTML or TXT, and closing, alongside grids for stores and for rows with description and
' type columns, a period panel and a filter button. Flag, selection-string and DataSet/DataTable
' fields hold per-form state for the code that fills these grids. The constructor must build the
' controls before any of them is touched, and Dispose releases the component container.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Components
Imports MisterChefNet.Helpers

Partial Public Class FRM_RelatorioBalancete
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Both flags start as True, so any code that flips them must treat True as the initial state.
    ''' </summary>
    Dim MarcarTodos As Boolean = True
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Both selection strings start empty rather than Nothing, so concatenating or comparing them
    ''' before any store is chosen needs no null check.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    ''' <summary>
    ''' These are declared without instances and stay Nothing until assigned, so reading their
    ''' members earlier throws a NullReferenceException.
    ''' </summary>
    Dim DS_Balancete As DataSet
    Dim LinhaDataRow As DataRow
    Dim DataTable_Balancete As DataTable

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to whatever control is assigned to these fields, and
    ''' assigning a new object moves those handlers to it.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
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
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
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

    ''' <summary>
    ''' InitializeComponent has to run first because it creates and assigns the WithEvents controls,
    ''' which are Nothing until then.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Dim AgrupaPlanos As Boolean = False
    ''' <summary>
    ''' The appearance is built once per form with a red foreground, Color.Empty leaving the
    ''' background at its default, and an 8-point bold Arial font.
    ''' </summary>
    Dim footerApp As DevExpress.Utils.AppearanceDefault =
        New DevExpress.Utils.AppearanceDefault(Color.Red,
                                               Color.Empty,
                                               New System.Drawing.Font("Arial", 8, FontStyle.Bold))

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing is True), and the
        ' Nothing check covers a form that never created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released as well.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColunaDescricao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaTipo As DevExpress.XtraGrid.Columns.GridColumn
End Class
