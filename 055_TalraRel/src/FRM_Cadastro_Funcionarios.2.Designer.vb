Imports System.Data.SqlClient

Partial Class FRM_Cadastro_Funcionarios
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRepique As Controles.TextoNumerico
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents lblComplemento As System.Windows.Forms.Label
    Friend WithEvents txtComplemento As Controles.TextoNumerico
    Friend WithEvents cbCidade As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtNumero As Controles.TextoNumerico
    Friend WithEvents lblCidadeAntiga As System.Windows.Forms.Label
End Class
