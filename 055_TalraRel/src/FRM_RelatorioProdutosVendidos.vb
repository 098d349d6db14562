' Declares the controls of a DevExpress form: a results grid with columns for group, subgroup,
' code, product, unit, period, store, sector, supplier, quantity and value, a second grid for
' picking stores, start and end date editors, option check boxes, and touch buttons with print and
' export menu items. Because the controls are declared WithEvents, handlers elsewhere in this
' partial class can attach to them with Handles clauses. A few private fields hold screen state
' that those handlers share. The constructor builds every control, so no handler can use one until
' it has run.
Partial Public Class FRM_RelatorioProdutosVendidos
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSetor As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are in-place editors that grid columns point to. Declaring them once here
    ''' lets several columns share one editor instance.
    ''' </summary>
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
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
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColFornecedor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkFornecedor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkCortesias As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkPeriodo As DevExpress.XtraEditors.CheckEdit

    Friend WithEvents ChkSetor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkLoja As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSubgrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMarcarTodos As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Dim at class scope makes a field Private, so this one is as private as the fields declared
    ''' Private next to it.
    ''' </summary>
    Dim MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Both selection strings start empty rather than Nothing, so members such as Length can be
    ''' called on them before any handler assigns them.
    ''' </summary>
    Private SelecaoLojasC As String = ""
    Friend WithEvents chkCNFM As DevExpress.XtraEditors.CheckEdit
    Private SelecaoLojas As String = ""
    ''' <summary>
    ''' Field initializers run before the constructor body, so this flag is already True while
    ''' InitializeComponent sets control values. It stays True until other code clears it.
    ''' </summary>
    Dim CarregandoTela As Boolean = True
    Friend WithEvents chkPED As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkECF As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbMenuImprimeProdutos40Col As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem

    ''' <summary>
    ''' Holds non-visual components that the initializer registers. It stays Nothing if none are
    ''' added, which is why Dispose checks it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent creates the controls and assigns them to the WithEvents fields, and each
    ''' assignment hooks up that field's Handles clauses. Any code that touches a control must come
    ''' after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True for an explicit Dispose call and False from the finalizer. Managed
    ''' components are released only in the first case, when their references are still valid.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's window and child controls are released
        ' even when there is no component container.
        MyBase.Dispose(disposing)
    End Sub

End Class
