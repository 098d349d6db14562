Partial Class FRM_Orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnMenuFiscalReducaoZ As DevExpress.XtraBars.BarButtonItem
End Class
