Partial Class FRM_Controle_Pendura
    Inherits DevExpress.XtraEditors.XtraForm

End Class
