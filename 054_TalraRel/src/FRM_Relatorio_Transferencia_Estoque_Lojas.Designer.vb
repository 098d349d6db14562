Partial Class FRM_Relatorio_Transferencia_Estoque_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents ColPreço As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkOperador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkData As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrecoUn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColOrigem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTransferencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDestino As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkOrigem As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDestino As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTransferencia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColQtdeTransferida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkTotalizadorQtde As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTotalizadorValor As DevExpress.XtraEditors.CheckEdit
End Class
