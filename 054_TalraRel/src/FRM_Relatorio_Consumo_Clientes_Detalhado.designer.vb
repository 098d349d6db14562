Partial Class FRM_Relatorio_Consumo_Clientes_Detalhado
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColVisitas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPontos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLojaCupons As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBairro As DevExpress.XtraGrid.Columns.GridColumn

End Class
