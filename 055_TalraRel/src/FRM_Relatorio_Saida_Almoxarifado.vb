Partial Public Class FRM_Relatorio_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

End Class
