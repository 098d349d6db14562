Partial Class FRM_Relatorio_Cupom_ECF_NFD
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkPeriodo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkDataCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColDataCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCupom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCOO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNFD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCPFCNPJ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOrdemNotaFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSerieNotaFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubserieNotaFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkCNFM As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPED As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkECF As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNFe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNFeSemProt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColChave As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProtocolo As DevExpress.XtraGrid.Columns.GridColumn
End Class
