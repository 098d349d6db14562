Partial Class FRM_Cheques_Recebidos
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkDataCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColDataCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCupom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataVencimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBanco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCheque As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNomeCheque As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColRG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkLoja As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDataVencimento As DevExpress.XtraEditors.CheckEdit

End Class
