Partial Class FRM_Vendas_Especiais
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents RepositoryItemMemoEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
End Class
