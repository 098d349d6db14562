Partial Public Class FRM_Vendas_Entrega_Mapa
    Inherits DevExpress.XtraEditors.XtraForm

End Class
