Partial Class FRM_RelatorioFaturamento
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkAssinada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkLoja As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTotalizador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSangria As DevExpress.XtraEditors.CheckEdit
End Class
