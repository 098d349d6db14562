Partial Class FRM_Calendario_Recebimento
    Inherits System.Windows.Forms.Form

    Friend WithEvents PbMenuMarcaDesmarca As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColValorTaxa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlano1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlano2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNomeConta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuCompensarMarcados As Pelvatra.PowerTouch.PowerButtonMenuItem
    Protected WithEvents ColDtVcto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTaxa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMarcar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataHoraAbertura As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTicket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColValLiquido As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColCartao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoConta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFechamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem

End Class
