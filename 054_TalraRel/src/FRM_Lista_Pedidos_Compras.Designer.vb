Partial Class FRM_Lista_Pedidos_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnMenuEliminar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuEditar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarButtonItem
End Class
