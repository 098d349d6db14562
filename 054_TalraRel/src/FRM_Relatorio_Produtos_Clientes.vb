' Declares the fields of a DevExpress XtraForm that holds a store grid, a start and an end date
' editor, a filter button and a menu bar with print and export items, along with a few flags and
' selection strings. The constructor builds every control through InitializeComponent, so the
' controls exist only after it has run. Dispose frees the designer's component container before
' the base form cleans up.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports RalreTix.Services.ExternalServices

Imports MisterChefNet.Helpers
Imports Stimulsoft.Base.Serializing.Functions
Imports Stimulsoft.Base.Drawing
Imports Stimulsoft.Report.Export
Imports Stimulsoft.Report.CrossTab
Imports Stimulsoft.Report.Painters
Imports Stimulsoft.Report
Imports Stimulsoft.Base

Imports Stimulsoft.Base.Context
Imports DevExpress.XtraGrid.Views.Grid
Imports Stimulsoft.Report.Components

Partial Public Class FRM_Relatorio_Produtos_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private ExpandirLojas As Boolean = True
    Private ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Both selection strings start as empty strings rather than Nothing, so string operations on
    ''' them are safe before their first assignment.
    ''' </summary>
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""

    ''' <summary>
    ''' These two have no initializer, so they stay Nothing until some code assigns them.
    ''' </summary>
    Dim expData As String
    Dim expLoja As String

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach automatically when a control is
    ''' assigned to the field, and reassigning the field moves those handlers from the old control
    ''' to the new one.
    ''' </summary>
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExporta As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHTML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    ''' <summary>
    ''' FrmOpen is already True once construction finishes.
    ''' </summary>
    Dim FrmOpen As Boolean = True

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent creates and assigns the WithEvents controls, so any code that uses them
    ''' must run after this call or they will still be Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is freed only on an explicit dispose. The Nothing check covers a form
        ' whose designer created no container-tracked components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both branches, so the form and its child controls are released
        ' whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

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
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
End Class
