' Declares the controls and per-instance state of a DevExpress form: three grid controls with
' their views, columns and repository editors, touch-style buttons and menu items, Stimulsoft
' outlook panels and buttons, and a few private flags and selection strings. Every control field
' is Friend WithEvents, so handlers written with Handles clauses bind to whatever instance is
' stored in the field. The constructor calls InitializeComponent, which must run before any
' control field is used because the fields start as Nothing. Disposal releases the components
' container first and then hands off to the base form.
Partial Public Class FRM_RelatorioComposicoes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared Friend WithEvents so any procedure with a Handles clause on these controls is
    ''' attached when the field is assigned, and detached from the old instance if the field is ever
    ''' reassigned; each field holds Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColNomeProduto As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items hold in-place editor settings that grid columns can share, so one lookup or
    ''' calc editor configuration can serve several columns or views.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ChkProcessados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColPrecoCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColComposto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents ColGrupo1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCusto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PowerButtonInfosExtras As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents PowerButtonBusca As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents PbMenuSelecionaProdutosTodosAtendentes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarTXTProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColUn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportarTXTComissoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColProcessado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportarHtmlProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarHtmlComissoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQuantidadeEstoque As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PbMenuImprimeProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents PbMenuExportaExcelProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportaExcelComissoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPrecoVenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuImprimeCompostos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents ColCod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel

    ''' <summary>
    ''' Private state kept per form instance, not shared between open forms; starts False, the same
    ''' as the Boolean default.
    ''' </summary>
    Private MarcarTodos As Boolean = False
    ''' <summary>
    ''' Initialized True, unlike the other flags, so it starts in the opposite state from
    ''' MarcarTodos.
    ''' </summary>
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Has no initializer, so it holds the Boolean default False until assigned.
    ''' </summary>
    Private PodeFechar As Boolean
    ''' <summary>
    ''' Both selection strings start as empty strings rather than Nothing, so string operations on
    ''' them need no Nothing test before first assignment.
    ''' </summary>
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""

    ''' <summary>
    ''' Container for non-visual components; it may be Nothing, which is why Dispose tests it before
    ''' use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Builds the control tree through InitializeComponent before anything else can touch the
    ''' WithEvents fields.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True; on the finalizer path
        ' (False) other managed objects may already be collected, so they are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs after the container is released and in every case, including disposing False, so
        ' the base form always frees its own handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
