Partial Class FRM_RelatorioProdutosCMV
    Inherits DevExpress.XtraEditors.XtraForm

End Class
