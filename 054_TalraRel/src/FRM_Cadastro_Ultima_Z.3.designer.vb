Partial Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColunaNumeroECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNumeroSerieECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTipoECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents chkManual As Stimulsoft.Controls.StiCheckBox

End Class
