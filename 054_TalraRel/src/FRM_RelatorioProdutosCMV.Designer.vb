Partial Class FRM_RelatorioProdutosCMV
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColPrecoVenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMargemContribuicao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotalMargem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColVendasQtdePercentual As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkCortesias As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkLoja As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSubgrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCustoAtual As DevExpress.XtraEditors.CheckEdit
End Class
