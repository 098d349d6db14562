Partial Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkCartaoTouch As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkTicketTouch As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtTroco As Controles.TextoNumerico
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCaixa As Controles.TextoNumerico
    Friend WithEvents txtPeriodo As Controles.TextoNumerico
    Friend WithEvents txtFechamento As Controles.TextoNumerico
    Friend WithEvents pbar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ColRetirada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaValorRetirada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PwbOperaçoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents AxActiveZip1 As AxACTIVEZIPLib.AxActiveZip
    Friend WithEvents cbFormaPagamento As Stimulsoft.Controls.StiComboBox
    Friend WithEvents btAdicionar As Stimulsoft.Controls.StiButton
End Class
