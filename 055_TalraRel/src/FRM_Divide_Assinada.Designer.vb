Partial Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem6 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem7 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton12Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton11Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton10Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton9Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton8Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton6Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton5Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton4Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton3Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton2Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents StiGroupLineFormaPgto As Stimulsoft.Controls.StiGroupLine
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
    Friend WithEvents cbPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblValor As System.Windows.Forms.Label
    Friend WithEvents lblPermitido As System.Windows.Forms.Label
    Friend WithEvents lblLimite As System.Windows.Forms.Label
    Friend WithEvents lblSaldo As System.Windows.Forms.Label
    Friend WithEvents txtPermitido12 As Controles.TextoNumerico
    Friend WithEvents txtPermitido11 As Controles.TextoNumerico
    Friend WithEvents txtPermitido10 As Controles.TextoNumerico
    Friend WithEvents txtPermitido9 As Controles.TextoNumerico

End Class
