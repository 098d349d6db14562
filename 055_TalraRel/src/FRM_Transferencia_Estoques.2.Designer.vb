Partial Class FRM_Transferencia_Estoques
    Inherits DevExpress.XtraEditors.XtraForm

End Class
