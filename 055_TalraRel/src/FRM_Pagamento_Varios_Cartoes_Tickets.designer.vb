Partial Class FRM_Pagamento_Varios_Cartoes_Tickets
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtValor5 As Controles.TextoNumerico
    Friend WithEvents txtValor4 As Controles.TextoNumerico
    Friend WithEvents txtValor3 As Controles.TextoNumerico
    Friend WithEvents txtValor2 As Controles.TextoNumerico
    Friend WithEvents txtValor1 As Controles.TextoNumerico
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton12Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents cbCartaoTicket1 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbCartaoTicket2 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbCartaoTicket3 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbCartaoTicket4 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbCartaoTicket5 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbCartaoTicket6 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbCartaoTicket7 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbCartaoTicket8 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbCartaoTicket9 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbCartaoTicket10 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbCartaoTicket11 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbCartaoTicket12 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtTotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtSomaTotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblSomaTotal As System.Windows.Forms.Label
    Friend WithEvents lblTipoTela As System.Windows.Forms.Label
End Class
