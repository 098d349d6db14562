Partial Class FRM_RelatorioContasaPagarMensal
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColunaPlano2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents CbDataEscolhida As Stimulsoft.Controls.StiComboBox
    Friend WithEvents chkPagas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAbertas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkExcluidas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents chkAnalitico As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtDataInicio As System.Windows.Forms.NumericUpDown
End Class
