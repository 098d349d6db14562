Partial Class FRM_Controle_Pendura
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtCodigo As Controles.TextoNumerico
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents PbBarraInferior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GroupBoxCliente As System.Windows.Forms.GroupBox
    Friend WithEvents chkBloqueado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCodigoExterno As Controles.TextoNumerico
    Friend WithEvents lblCodigoExterno As System.Windows.Forms.Label
    Friend WithEvents txtTelefone As Controles.TextoNumerico
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents lblTotalPagamento As System.Windows.Forms.Label
    Friend WithEvents HbCodigo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ListaProdutos As System.Windows.Forms.ListView
    Friend WithEvents HbCupom As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ListaPenduras As System.Windows.Forms.ListView
    Friend WithEvents ColunaValorPendura As System.Windows.Forms.ColumnHeader
    Friend WithEvents HbData As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents HbValorPendura As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents HbCaixa As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaValorProduto As System.Windows.Forms.ColumnHeader
    Friend WithEvents HbValorProduto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents HbQtde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents HbProduto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ListaPendurasCopia As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaCredito As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbMenuBloquearContaAssinada As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuDesbloquearContaAssinada As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelaComCreditosCliente As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelaComCreditosTodos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTotalPagamento As Controles.TextoNumerico
    Friend WithEvents cbLoja As Stimulsoft.Controls.StiComboBox
End Class
