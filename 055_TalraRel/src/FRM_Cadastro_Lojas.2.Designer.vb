Partial Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

End Class
