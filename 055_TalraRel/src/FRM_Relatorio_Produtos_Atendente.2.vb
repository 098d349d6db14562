Partial Public Class FRM_Relatorio_Produtos_Atendente
    Inherits DevExpress.XtraEditors.XtraForm
    
End Class
