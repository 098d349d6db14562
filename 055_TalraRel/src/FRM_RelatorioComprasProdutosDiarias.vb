' Declares one part of a partial DevExpress XtraForm: its constructor, its disposal, WithEvents
' fields for its grids, grid columns, outlook panels, buttons and menu items, and a few form-level
' flags and selection strings. The constructor only calls InitializeComponent. Disposal first
' releases the components container and then always hands off to the base form. The two Boolean
' flags and two selection strings are instance state that every method of the class can share.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Partial Public Class FRM_RelatorioComprasProdutosDiarias
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' VB runs the field initializers below after the base constructor and before this body, so the
    ''' flags and selection strings already hold their starting values when InitializeComponent is
    ''' called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is touched only on an explicit Dispose (disposing True), not on the
        ' finalizer path, where other managed objects may already have been finalized.
        If disposing Then
            ' components has no initializer, so it stays Nothing unless assigned, and this check
            ' avoids a NullReferenceException in that case.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, after the container, so the XtraForm can release its
        ' own resources.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Holds the components disposed along with the form; it starts as Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses; each field
    ''' is Nothing until assigned.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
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
    Friend WithEvents PowerButtonBusca As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonInfosExtras As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton

    Dim MarcarTodos As Boolean = False
    Dim ExpandirLojas As Boolean = True

    ''' <summary>
    ''' With no initializer this Boolean starts as False, the same as MarcarTodos' explicit default.
    ''' </summary>
    Private PodeFechar As Boolean

    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""

End Class
