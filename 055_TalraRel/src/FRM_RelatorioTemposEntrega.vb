' Declares part of a DevExpress XtraForm that holds a few form-level flags, two selection strings
' and the grid, panel, button and label controls declared for the designer. The constructor runs
' InitializeComponent first, so the WithEvents control fields are assigned there. Dispose frees
' the components container only when disposing is True and the container exists, then always
' defers to the base form.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports System.Drawing.Printing

Partial Public Class FRM_RelatorioTemposEntrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "


    Private MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' PodeFechar has no initializer, so it starts as False by the language default, the same value
    ''' MarcarTodos is given explicitly.
    ''' </summary>
    Private PodeFechar As Boolean
    ''' <summary>
    ''' Both selection strings start as empty strings rather than Nothing, so string operations on
    ''' them need no null check before their first assignment.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""


    ''' <summary>
    ''' WithEvents lets methods declared with Handles attach to these controls, and assigning a new
    ''' object to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonInfosExtras As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonBusca As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Collects the components created in InitializeComponent so that Dispose can release them
    ''' together; it may still be Nothing, which Dispose checks for.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        ' InitializeComponent must run here so the control fields are set before any handler or
        ' caller uses them.
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed resources are freed only on an explicit Dispose, not during finalization, where
        ' disposing is False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both branches, so the form's own resources are released even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

#End Region


End Class
