Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code "

#End Region

End Class
