Partial Class FRM_Relatorio_Produtos_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem

    Friend WithEvents chkSetor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSubgrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDataCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSetor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNomeCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gbFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents chkMarcado As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ColLojaCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColVisitas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUltimaVisita As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkTelefone As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkVisitas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkUltimaVisita As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPontos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColPontos As DevExpress.XtraGrid.Columns.GridColumn
End Class
