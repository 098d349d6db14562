Partial Class FRM_RelatorioVendaAliquotaEfetiva
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEfetiva As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPrevista As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColReducao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBCICMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColImposto As DevExpress.XtraGrid.Columns.GridColumn
End Class
