Partial Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColDataNascimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarraPrograssao As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkSemAtividade As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtDataAtividade As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColVisita As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkComAtividade As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkDataCadastro As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtDataCadastroFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataCadastroInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkEspecial As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
