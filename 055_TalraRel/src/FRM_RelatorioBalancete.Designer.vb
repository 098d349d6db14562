Partial Class FRM_RelatorioBalancete
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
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
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCalculaAssinadas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaPlanodeContas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkPlanodeContas2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPlanodeContas1 As DevExpress.XtraEditors.CheckEdit
End Class
