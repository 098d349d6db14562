' Declares a DevExpress form's controls (three grids with their views, columns and cell editors, a
' bar menu with its dock controls, panels, group boxes and a search box) and a few integer and
' string fields for per-form state. Construction runs InitializeComponent to create and wire the
' controls. Dispose releases the shared components container first and then hands off to the base
' form's cleanup.
Partial Public Class FRM_ItemPedido_Ident
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend keeps these controls visible across the assembly. WithEvents lets Handles clauses
    ''' bind to them, and it rebinds those handlers whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GBoxContaSelecionada As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnTodos As Stimulsoft.Controls.StiButton
    ''' <summary>
    ''' The Global prefix resolves Controles from the root namespace, so a Controles namespace
    ''' nested under TalraRel cannot capture the name.
    ''' </summary>
    Friend WithEvents txtBusca As Global.Controles.TextoNumerico
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Repository items are cell editors that grid columns share by reference, so one editor can
    ''' serve several columns or views.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCheckEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit7 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCheckEdit8 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit9 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Each GridControl displays the data of the GridView assigned as its main view. A view is only
    ''' drawn once a control hosts it.
    ''' </summary>
    Friend WithEvents controlIdents As DevExpress.XtraGrid.GridControl
    Friend WithEvents controlItens As DevExpress.XtraGrid.GridControl
    Friend WithEvents controlBusca As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvIdents As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvItens As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvBusca As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVinculos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents hide_SEQ_ITEM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAtualizacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents hideID_IDENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents COD_IDENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    ''' <summary>
    ''' The BarManager draws its bars inside the four BarDockControl fields below, which occupy the
    ''' form's edges.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnBuscar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnDesmarcarTudo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ID_IDENT As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Public exposes this field outside the class. The Dim fields below are Private, which is the
    ''' default for Dim at class level.
    ''' </summary>
    Public idPedido As Integer
    Dim query As String
    ''' <summary>
    ''' Int64 allows values beyond the Integer range that the neighbouring fields use.
    ''' </summary>
    Dim codProduto As Int64
    Dim seqItem As Integer
    Dim rowIDItens As Integer

    ''' <summary>
    ''' Every WithEvents field stays Nothing until InitializeComponent assigns it, so no control can
    ''' be touched before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components.Dispose is never called on a Nothing container.
        ' The check also skips this step when disposing is False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs in both cases of disposing, so the base XtraForm always gets to release its
        ' own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
