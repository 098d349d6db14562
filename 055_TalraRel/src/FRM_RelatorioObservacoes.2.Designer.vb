Partial Class FRM_RelatorioObservacoes
    Inherits DevExpress.XtraEditors.XtraForm

End Class
