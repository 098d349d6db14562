Partial Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkInvestimento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtValorICMS As Controles.TextoNumerico
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
