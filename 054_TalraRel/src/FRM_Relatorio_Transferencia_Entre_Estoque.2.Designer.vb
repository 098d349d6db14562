Partial Class FRM_Relatorio_Transferencia_Entre_Estoque
    Inherits DevExpress.XtraEditors.XtraForm

End Class
