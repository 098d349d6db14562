' Declares the private state and the Friend WithEvents control fields of a DevExpress XtraForm
' partial class, along with its constructor and its disposal override. The flags, selection
' strings, DataSet and DataTable pair, counters and length value are per-instance fields that
' start at the defaults set here. Any member of the class that reads or assigns them shares them.
' Disposal first releases the components container and then always passes control to the base
' form.
Imports System.Web.Mail
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports ClassesMisterChefNet
Imports RenroNex
Imports Controles
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Info
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports System.Xml.Serialization
Imports System.ServiceModel
Imports DevExpress.XtraPrinting

Partial Public Class FRM_RelatorioProdutosVendidosTerminais
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A class-level Dim makes these fields Private. This flag starts as True and the next one as
    ''' False, so code that reads them before any assignment sees those values.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    Dim MarcarTodos As Boolean = False

    Dim PodeFechar As Boolean
    ''' <summary>
    ''' Both selection strings start as empty strings rather than Nothing, so string operations on
    ''' them before they are assigned do not fail on a null reference.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""

    ''' <summary>
    ''' The DataSet and DataTable are declared without instances and stay Nothing until something
    ''' assigns them, so any use of them must come after that assignment.
    ''' </summary>
    Dim DataSET_Terminais As DataSet
    Dim DataTABLE_Terminais As DataTable

    ''' <summary>
    ''' The row starts as Nothing and the column count starts at 0 until assigned.
    ''' </summary>
    Dim ItemDataRow As DataRow
    Dim TotalColunas As Integer

    ''' <summary>
    ''' WithEvents lets members of this class handle these controls' events through Handles clauses,
    ''' and assigning a new instance to one of these fields moves those handlers to the new object.
    ''' Friend makes the fields reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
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
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    ''' <summary>
    ''' As a Decimal field this starts at 0 until assigned.
    ''' </summary>
    Dim Comprimento As Decimal

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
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
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkCaixas As DevExpress.XtraEditors.CheckEdit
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

    ''' <summary>
    ''' MyBase.New must run first, and InitializeComponent runs next. Every control field above
    ''' stays Nothing until InitializeComponent returns, so no control may be touched before that
    ''' call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing argument is False when the call comes from the finalizer, where other
        ' managed objects may already be gone, so the container is disposed only on the explicit
        ' path. The IsNot Nothing check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both the explicit and the finalizer paths, so the base form always releases
        ' its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
