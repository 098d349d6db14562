Partial Public Class FRM_RelatorioProdutosCMV
    Inherits DevExpress.XtraEditors.XtraForm

    Private MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""
    Private CarregandoTela As Boolean = True

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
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
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents chkGrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSubgrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkCortesias As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColQtdeVenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotalVendas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCMV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCMVPercentual As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotalCusto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMargemContribuicao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotalMargem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColVendasQtdePercentual As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkLoja As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColPrecoVenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn

End Class
