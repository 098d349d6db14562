Partial Class FRM_RelatorioComprasProdutosMensal
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ChkBonificados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaJan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaFev As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAbr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJun As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAgo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaSet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaOut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDez As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDataInicio As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChkNaoBonificados As DevExpress.XtraEditors.CheckEdit
End Class
