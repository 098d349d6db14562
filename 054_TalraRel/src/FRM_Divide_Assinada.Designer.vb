Partial Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblParcela6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotalDigitado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtValorAssinada As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboPesquisa As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboLoja As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents txtValor12 As Controles.TextoNumerico
    Friend WithEvents txtValor11 As Controles.TextoNumerico
    Friend WithEvents txtValor10 As Controles.TextoNumerico
    Friend WithEvents txtValor9 As Controles.TextoNumerico
    Friend WithEvents txtValor8 As Controles.TextoNumerico
    Friend WithEvents txtValor7 As Controles.TextoNumerico
    Friend WithEvents txtValor6 As Controles.TextoNumerico
    Friend WithEvents txtValor5 As Controles.TextoNumerico
    Friend WithEvents txtValor4 As Controles.TextoNumerico
    Friend WithEvents txtValor3 As Controles.TextoNumerico
    Friend WithEvents txtValor2 As Controles.TextoNumerico
    Friend WithEvents txtValor1 As Controles.TextoNumerico
    Friend WithEvents txtNome12 As Controles.TextoNumerico
    Friend WithEvents txtNome11 As Controles.TextoNumerico
    Friend WithEvents txtNome10 As Controles.TextoNumerico
    Friend WithEvents txtNome9 As Controles.TextoNumerico
    Friend WithEvents txtNome8 As Controles.TextoNumerico
    Friend WithEvents txtNome7 As Controles.TextoNumerico
    Friend WithEvents txtNome6 As Controles.TextoNumerico
    Friend WithEvents txtNome5 As Controles.TextoNumerico
    Friend WithEvents txtNome4 As Controles.TextoNumerico
    Friend WithEvents txtNome3 As Controles.TextoNumerico
    Friend WithEvents txtNome2 As Controles.TextoNumerico
    Friend WithEvents txtNome1 As Controles.TextoNumerico
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblBusca As System.Windows.Forms.Label
    Friend WithEvents lblBuscarPor As System.Windows.Forms.Label
    Friend WithEvents lblValor As System.Windows.Forms.Label
    Friend WithEvents lblPermitido As System.Windows.Forms.Label
    Friend WithEvents lblLimite As System.Windows.Forms.Label
    Friend WithEvents lblSaldo As System.Windows.Forms.Label
    Friend WithEvents txtPermitido12 As Controles.TextoNumerico
    Friend WithEvents txtPermitido11 As Controles.TextoNumerico
    Friend WithEvents txtPermitido10 As Controles.TextoNumerico
    Friend WithEvents txtPermitido9 As Controles.TextoNumerico
    Friend WithEvents txtPermitido8 As Controles.TextoNumerico
    Friend WithEvents txtPermitido7 As Controles.TextoNumerico
    Friend WithEvents txtPermitido6 As Controles.TextoNumerico
    Friend WithEvents txtPermitido5 As Controles.TextoNumerico
    Friend WithEvents txtPermitido4 As Controles.TextoNumerico
    Friend WithEvents txtPermitido3 As Controles.TextoNumerico
    Friend WithEvents txtPermitido2 As Controles.TextoNumerico
    Friend WithEvents txtPermitido1 As Controles.TextoNumerico
    Friend WithEvents txtLimite12 As Controles.TextoNumerico
    Friend WithEvents txtLimite11 As Controles.TextoNumerico
    Friend WithEvents txtLimite10 As Controles.TextoNumerico
    Friend WithEvents txtLimite9 As Controles.TextoNumerico
    Friend WithEvents txtLimite8 As Controles.TextoNumerico
    Friend WithEvents txtLimite7 As Controles.TextoNumerico
    Friend WithEvents txtLimite6 As Controles.TextoNumerico
    Friend WithEvents txtLimite5 As Controles.TextoNumerico
    Friend WithEvents txtLimite4 As Controles.TextoNumerico
    Friend WithEvents txtLimite3 As Controles.TextoNumerico
    Friend WithEvents txtLimite2 As Controles.TextoNumerico
    Friend WithEvents txtLimite1 As Controles.TextoNumerico
    Friend WithEvents txtSaldo12 As Controles.TextoNumerico
    Friend WithEvents txtSaldo11 As Controles.TextoNumerico
    Friend WithEvents txtSaldo10 As Controles.TextoNumerico
    Friend WithEvents txtSaldo9 As Controles.TextoNumerico
    Friend WithEvents txtSaldo8 As Controles.TextoNumerico
    Friend WithEvents txtSaldo7 As Controles.TextoNumerico
    Friend WithEvents txtSaldo6 As Controles.TextoNumerico
    Friend WithEvents txtSaldo5 As Controles.TextoNumerico
    Friend WithEvents txtSaldo4 As Controles.TextoNumerico
    Friend WithEvents txtSaldo3 As Controles.TextoNumerico
    Friend WithEvents txtSaldo2 As Controles.TextoNumerico
    Friend WithEvents txtSaldo1 As Controles.TextoNumerico
    Friend WithEvents txtBusca1 As Controles.TextoNumerico

End Class
