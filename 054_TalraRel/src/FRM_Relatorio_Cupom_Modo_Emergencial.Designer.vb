Partial Class FRM_Relatorio_Cupom_Modo_Emergencial
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkDataCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColDataCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCupom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCOO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOrdemNotaFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSerieNotaFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubserieNotaFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkECF As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkModoEmergencial As DevExpress.XtraEditors.CheckEdit
End Class
