Partial Class FRM_Relatorio_Cupom_ECF_NFD
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColValorTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColNFD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCPFCNPJ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOrdemNotaFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSerieNotaFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubserieNotaFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkCNFM As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPED As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkECF As DevExpress.XtraEditors.CheckEdit
End Class
