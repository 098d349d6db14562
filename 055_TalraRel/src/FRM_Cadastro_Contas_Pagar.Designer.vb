Partial Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents OutlookPanelSintegra As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBaseCalculo As Controles.TextoNumerico
    Friend WithEvents txtCFOP As Controles.TextoNumerico
    Friend WithEvents txtSubserieNF As Controles.TextoNumerico
    Friend WithEvents txtSerieNF As Controles.TextoNumerico
    Friend WithEvents txtModeloNF As Controles.TextoNumerico
    Friend WithEvents txtUF As Controles.TextoNumerico
    Friend WithEvents txtIE As Controles.TextoNumerico
    Friend WithEvents txtCNPJ As Controles.TextoNumerico
    Friend WithEvents chkFrete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbModalidade As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtOutras As Controles.TextoNumerico
    Friend WithEvents txtIsenta As Controles.TextoNumerico
    Friend WithEvents chkInvestimento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtValorICMS As Controles.TextoNumerico
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
