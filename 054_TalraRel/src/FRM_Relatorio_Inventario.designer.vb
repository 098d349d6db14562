Partial Class FRM_Relatorio_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMotivo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkMotivo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOperador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColInventario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeAtual As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkInventario As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColQtdeContada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDiferenca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkTotalizadorValor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEstoque As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColEstoque As DevExpress.XtraGrid.Columns.GridColumn
End Class
