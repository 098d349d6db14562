' Declares the state and controls of a discount report form that hosts DevExpress, Stimulsoft and
' WinForms controls: date editors, option check boxes, two grids, a filter button and export and
' print menu items. The constructor calls InitializeComponent before anything else, so the control
' fields stay Nothing until that call returns. Dispose releases the form's component container
' before handing off to the base form.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars.Ribbon
Imports System.Runtime.Serialization.Formatters.Binary
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraExport
Imports DevExpress.XtraPrinting
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Outros
Imports Xceed.Chart.Core
Imports System.Net.Mail

Partial Public Class FRM_RelatorioDescontos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Dim at class level makes this Private to the form, and each new form instance starts with it
    ''' set to True.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Two separate store-selection strings exist (this one and SelecaoLojas further down), and
    ''' both start as an empty string rather than Nothing.
    ''' </summary>
    Dim SelecaoLojasC As String = ""

    ''' <summary>
    ''' WithEvents means any Handles clause bound to one of these fields attaches when the field is
    ''' assigned and detaches when the field is replaced.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTxt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem

    Dim SelecaoLojas As String = ""

    ''' <summary>
    ''' InitializeComponent must run first, because any code placed before it would find the
    ''' WithEvents control fields still set to Nothing.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; when disposing is False
        ' (finalizer path), they are left alone. The null check covers a form whose container was
        ' never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed last, so its own window handle and child controls are released
        ' after the components container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The outlook bar groups the period and store panels declared below, each as a separate
    ''' collapsible section.
    ''' </summary>
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkOperador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkPeriodo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkCortesias As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkCupom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents chkMarcado As Stimulsoft.Controls.StiCheckBox
    ''' <summary>
    ''' gcLojas is a separate GridControl from GridControl1, so it keeps its own data source and
    ''' views.
    ''' </summary>
    Friend WithEvents gcLojas As DevExpress.XtraGrid.GridControl
End Class
