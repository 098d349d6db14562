Partial Class FRM_Conciliacao_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

End Class
