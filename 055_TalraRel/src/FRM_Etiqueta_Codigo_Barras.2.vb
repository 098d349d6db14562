Partial Public Class FRM_Etiqueta_Codigo_Barras
    Inherits DevExpress.XtraEditors.XtraForm

End Class
