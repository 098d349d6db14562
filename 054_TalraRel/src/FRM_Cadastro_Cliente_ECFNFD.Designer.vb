Partial Class FRM_Cadastro_Cliente_ECFNFD
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblCidade As System.Windows.Forms.Label
    Friend WithEvents txtCPF As Controles.TextoNumerico
    Friend WithEvents lblCPF As System.Windows.Forms.Label
    Friend WithEvents txtCNPJ As Controles.TextoNumerico
    Friend WithEvents lblCNPJ As System.Windows.Forms.Label
    Friend WithEvents txtIE As Controles.TextoNumerico
    Friend WithEvents lblIE As System.Windows.Forms.Label
    Friend WithEvents cbFisicaJuridica As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblBairro As System.Windows.Forms.Label
    Friend WithEvents txtBairro As Controles.TextoNumerico
    Friend WithEvents txtDDD As Controles.TextoNumerico
    Friend WithEvents lblDDD As System.Windows.Forms.Label
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents txtNumero As Controles.TextoNumerico
    Friend WithEvents lblComplemento As System.Windows.Forms.Label
    Friend WithEvents txtComplemento As Controles.TextoNumerico
    Friend WithEvents cbCidade As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As Controles.TextoNumerico

End Class
