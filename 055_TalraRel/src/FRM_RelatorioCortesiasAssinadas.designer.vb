Partial Class FRM_RelatorioCortesiasAssinadas
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCupom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColValorTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkEmAberto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkTotalizado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkCreditos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbMenuImprimeCortesiaAssinada As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColCodExterno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTipoCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColClienteProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuImprimeProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExcelValores As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExcelProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuHtmlValores As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuHtmlProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PBMenuTxtValores As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTxtProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuSelecionaTodosProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColCupomProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLojaCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblFim As System.Windows.Forms.Label
    Friend WithEvents lblInicio As System.Windows.Forms.Label
    Friend WithEvents ColMovimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkDetalhado As DevExpress.XtraEditors.CheckEdit

End Class
