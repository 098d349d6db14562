' Declares the state fields and control references for a DevExpress XtraForm, along with its
' constructor and disposal. The class is Partial, so InitializeComponent and the event handlers
' live in other declarations of the same class. The constructor builds the controls before any of
' them can be used. Dispose releases the shared components container before handing off to the
' base form.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports Util
Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports DevExpress.XtraEditors

Partial Public Class FRM_RelatorioContasaPagar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Boolean flags start with fixed defaults: ArmazenaMarcado starts False and
    ''' ArmazenaExpandeLoja starts True.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    Private ArmazenaExpandeLoja As Boolean = True
    ''' <summary>
    ''' Both store-selection strings start as an empty string rather than Nothing, so string
    ''' operations on them cannot fail before they are first assigned.
    ''' </summary>
    Private SelecaoLojaC As String = ""
    Private SelecaoLoja As String = ""
    ''' <summary>
    ''' Starts as True. Handlers can test it to tell that the form is still being set up.
    ''' </summary>
    Private CarregandoTela As Boolean = True
    ''' <summary>
    ''' These three strings have no initializer, so they hold Nothing until assigned. Code reading
    ''' them must allow for Nothing, unlike SelecaoLoja.
    ''' </summary>
    Private ArmazenaDataExporta As String
    Private ArmazenaLojaExporta As String
    Private ArmazenaDtEscolhida As String

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause on them follows the field. Assigning
    ''' a new control unhooks the old one and hooks the new one.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTxt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Like the export fields, this starts as Nothing.
    ''' </summary>
    Private ArmazenaTextoAtrasado As String

    ''' <summary>
    ''' Container for designer-created components. Dispose releases it only when it was actually
    ''' created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Col_NControle As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Declared Protected instead of Friend, so derived forms can reach this column but other types
    ''' in the assembly cannot.
    ''' </summary>
    Protected WithEvents Col_Compensado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Vencimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Credor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_ValorTotal As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' MyBase.New runs first so the XtraForm base is ready before InitializeComponent creates and
    ''' attaches the controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chamada necessária por designer.
        InitializeComponent()

    End Sub

    'Descarte de todos os componentes utilizados.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose call, where disposing is True, and
        ' only if the container exists. On the finalizer path, managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form always gets its Dispose call, whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

End Class
