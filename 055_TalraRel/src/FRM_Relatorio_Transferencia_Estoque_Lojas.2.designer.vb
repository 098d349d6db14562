Partial Class FRM_Relatorio_Transferencia_Estoque_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

End Class
