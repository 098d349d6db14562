Partial Class FRM_Pagamento_Parcelas
    Inherits DevExpress.XtraEditors.XtraForm

End Class
