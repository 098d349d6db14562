Partial Class FRM_RelatorioCardapio
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColOrdemTouch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMaisVendidos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOrdemMaisVendidos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlanodeContas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlanodeContas2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColImprimirMonitor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNaoExibirnoCardapio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChkExibirnoCardapio As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StiOutlookPanel1 As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btFiltrarSelecionaLeiaute As Stimulsoft.Controls.StiButton
    Friend WithEvents btFiltrarPadrao As Stimulsoft.Controls.StiButton
    Friend WithEvents btSalvaPadrao As Stimulsoft.Controls.StiButton
    Friend WithEvents btSalvaLeiaute As Stimulsoft.Controls.StiButton
    Friend WithEvents ColNovoPreco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents ColNaoVendavel As DevExpress.XtraGrid.Columns.GridColumn
End Class
