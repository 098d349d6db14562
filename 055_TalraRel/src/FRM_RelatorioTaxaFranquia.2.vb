Partial Public Class FRM_RelatorioTaxaFranquia
    Inherits DevExpress.XtraEditors.XtraForm

End Class
