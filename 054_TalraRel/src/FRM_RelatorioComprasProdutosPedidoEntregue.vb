' Declares the controls and state of a DevExpress report form. It has a bar menu with OK, finish,
' print and export entries (Excel, HTML, text), a main grid with code and product columns, and a
' Stimulsoft outlook bar with a store panel and a period panel. The store panel holds a store grid
' and a mark-all button, and the period panel has a filter button. The constructor builds these
' controls through InitializeComponent, and Dispose releases the component container before the
' base form. Form-level flags and strings hold selection and export state between events.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports System.Web.HttpUtility
Imports RenroNex
Imports DevExpress.XtraTreeList
Imports System.Object
Imports CalendarioMisterChefNet
Imports DevExpress.XtraEditors.Repository

Imports System.ServiceModel

Partial Public Class FRM_RelatorioComprasProdutosPedidoEntregue
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Both flags live for the whole form, so a value set in one event handler is still there for
    ''' later ones. ArmazenaMarcado starts False and ExpandirLojas starts True.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    Dim ExpandirLojas As Boolean = True

    ''' <summary>
    ''' The two store-selection strings start empty rather than Nothing, so concatenating or
    ''' comparing them before any assignment does not raise a null reference.
    ''' </summary>
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""

    ''' <summary>
    ''' No initializer is given, so this stays Nothing until assigned; any reader must allow for
    ''' that.
    ''' </summary>
    Dim ArmazenaDataExporta As String

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new instance to the
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTxt As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Like ArmazenaDataExporta, this stays Nothing until some code assigns it.
    ''' </summary>
    Dim ArmazenaLojaExporta As String

    ''' <summary>
    ''' InitializeComponent must run here, before the form is shown, because every WithEvents
    ''' control field is Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose and only if it was created. On the
        ' finalizer path (disposing False), managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last, so child components are released before the form's own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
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
    ''' GridView5 and its five columns display the store list inside the store panel.
    ''' </summary>
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
End Class
