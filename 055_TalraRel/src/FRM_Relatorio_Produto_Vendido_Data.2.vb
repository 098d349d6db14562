Partial Public Class FRM_Relatorio_Produto_Vendido_Data
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

End Class
