Partial Class FRM_RelatorioContasaPagar
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Col_Loja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkPagas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAbertas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkExcluidas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtNumeroInicio As Controles.TextoNumerico
    Friend WithEvents txtNumeroFim As Controles.TextoNumerico
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents chkControle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Col_Plano1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Col_Plano2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_OperadorDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Col_DataDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Col_MotivoDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Historico As DevExpress.XtraGrid.Columns.GridColumn
End Class
