Partial Class FRM_RelatorioProdutosVendidosTerminais
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GridControlTerminal As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColNomeTerminal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ChkQtde As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkValor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkXTerminais As DevExpress.XtraEditors.CheckEdit
End Class
