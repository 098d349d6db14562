' Declares the controls and state of a DevExpress XtraForm that combines DevExpress grids,
' Stimulsoft outlook panels and buttons, and touch-style button menus. The class constructs its
' designer-built layout on creation and releases its component container on disposal. Several
' private flags and two selection strings hold the form's state between user actions.
Imports ClassesMisterChefNet
Imports IOLib
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel
Imports Pelvatra.PowerTouch
Imports DevExpress.XtraGrid

Partial Public Class FRM_RelatorioComprasPrecoMedio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' As WithEvents fields, any Handles clause in this class follows the control assigned here:
    ''' reassigning a field moves the event binding to the new object. Each field is Nothing until
    ''' assigned.
    ''' </summary>
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents PbMenuImprimeProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonInfosExtras As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButtonBusca As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' MarcarTodos starts False and ExpandirLojas starts True, so these two flags begin in opposite
    ''' states.
    ''' </summary>
    Private MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' With no initializer, PodeFechar starts at the Boolean default of False.
    ''' </summary>
    Private PodeFechar As Boolean
    ''' <summary>
    ''' Both selection strings start as empty strings rather than Nothing, so reading them before
    ''' assignment raises no null reference.
    ''' </summary>
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""

    ''' <summary>
    ''' This container is disposed together with the form. It can still be Nothing at that point,
    ''' which is why Dispose checks it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run first here, because the form's controls cannot be used until it
    ''' has built them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The disposing argument is True only for an explicit Dispose call and False when a finalizer
    ''' runs. Managed components are released only in the True case.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed last, so its own cleanup runs after the component container
        ' has been released.
        MyBase.Dispose(disposing)
    End Sub
End Class
