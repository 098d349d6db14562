Partial Class FRM_Relatorio_Diferencas_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkOperador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNFechamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTipoPagamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDiferenca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkDataCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFechamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTipoPgto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColVlrApurado As DevExpress.XtraGrid.Columns.GridColumn

End Class
