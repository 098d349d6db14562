Partial Class FRM_RelatorioEstoqueGeral
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ChkPreco As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkProcessados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ChkInsumos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ChkFornecedor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem

End Class
