Partial Class FRM_RelatorioBalancete
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColunaJan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaFev As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAbr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJun As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAgo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaSet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaOut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDez As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDataInicio As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkSangria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkDtVencimento As System.Windows.Forms.GroupBox
    Friend WithEvents GbReceitas As System.Windows.Forms.GroupBox
    Friend WithEvents ChkDtVencimentoReceita As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkDtCaixaReceita As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GbDespesas As System.Windows.Forms.GroupBox
    Friend WithEvents ChkSemCVale As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkSemCortesia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkdtEmissaoDespesas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkdtRegistroDespesas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkdtVencimentoDespesas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkdtPagamentoDespesas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkValorLiquido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCalculaAssinadas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColunaPlanodeContas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkPlanodeContas2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPlanodeContas1 As DevExpress.XtraEditors.CheckEdit
End Class
