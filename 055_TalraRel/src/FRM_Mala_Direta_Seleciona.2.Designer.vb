Partial Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkSemAtividade As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtDataAtividade As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColVisita As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuLimpa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents chkComAtividade As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkDataCadastro As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtDataCadastroFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataCadastroInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkEspecial As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents PwBtCadastros As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastroClientes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTxt As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuSelecionarTodos As Pelvatra.PowerTouch.PowerButtonMenuItem
End Class
