Partial Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

End Class
