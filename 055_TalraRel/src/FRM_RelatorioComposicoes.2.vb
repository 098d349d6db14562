Partial Public Class FRM_RelatorioComposicoes
    Inherits DevExpress.XtraEditors.XtraForm

End Class
