' Declares part of a DevExpress XtraForm: its constructor, its disposal, the controls held in
' designer fields and a few private state fields. The constructor runs the base XtraForm setup and
' then InitializeComponent. The controls are DevExpress grids with their views, columns and
' repository editors, plus Stimulsoft outlook panels and buttons. Because they are declared
' WithEvents, other parts of this partial class can handle their events with Handles clauses. The
' fields at the end keep form-level state that starts at its declared defaults.
Imports System.Data.SqlClient
Imports ClassesSelleRioNet
Imports SegurancaSelleRio
Imports TorneVan
Imports Pelvatra.PowerTouch.Util
Imports CalendarioSelleRioNet
Imports NITGEN.SDK.NBioBSP.NBioAPI

Partial Public Class FRM_RelatorioCortesiasAssinadas
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Field initializers run right after MyBase.New and before InitializeComponent, so code that
    ''' touches the controls belongs after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True; on the finalizer path
        ' (False) the container is skipped, but the base Dispose still runs.
        If disposing Then
            ' components can be Nothing when no container-owned component was created, so the
            ' check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call comes last so the form's own components are released before the base class
        ' tears down.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, a Handles clause in any part of this partial class attaches to whatever
    ''' control the field holds.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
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
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView

#End Region

#Region " Declaracoes "

    ''' <summary>
    ''' MarcarTodos starts False and ExpandirLojas starts True on every new instance.
    ''' </summary>
    Private MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' PodeFechar has no initializer, so it starts as False.
    ''' </summary>
    Private PodeFechar As Boolean
    ''' <summary>
    ''' TipoRelatorio is Public and uninitialized, so it stays Nothing until code outside the form
    ''' sets it.
    ''' </summary>
    Public TipoRelatorio As String
    ''' <summary>
    ''' Both selection strings start as empty strings rather than Nothing.
    ''' </summary>
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""


#End Region

End Class
