Partial Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

End Class
