Partial Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    Protected WithEvents ColunaDataLancamento As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents Col2_DtLcto As DevExpress.XtraGrid.Columns.GridColumn

End Class
