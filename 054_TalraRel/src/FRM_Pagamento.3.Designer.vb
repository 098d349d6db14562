Partial Class FRM_Pagamento
Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtSinal As Controles.TextoNumerico
    Friend WithEvents lblSinal As System.Windows.Forms.Label
End Class
