Partial Class FRM_RelatorioDescontos
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkValidador As DevExpress.XtraEditors.CheckEdit
End Class
