Partial Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblUltimaVisita As System.Windows.Forms.Label
    Friend WithEvents txtUltimaVisita As Controles.TextoNumerico
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents txtNome As Controles.TextoNumerico
    Friend WithEvents lblRG As System.Windows.Forms.Label
    Friend WithEvents lblFidelidade As System.Windows.Forms.Label
    Friend WithEvents txtFidelidade As Controles.TextoNumerico
    Friend WithEvents lblCodigoIngresso As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents pboxFoto As System.Windows.Forms.PictureBox
    Friend WithEvents lblConsumMulher As System.Windows.Forms.Label
    Friend WithEvents txtConsumMulher As Controles.TextoNumerico
    Friend WithEvents lblConsumHomem As System.Windows.Forms.Label
    Friend WithEvents txtConsumHomem As Controles.TextoNumerico
    Friend WithEvents pbFotoOriginal As System.Windows.Forms.PictureBox
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFoto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents txtFidelidadeCopia As System.Windows.Forms.Label
    Friend WithEvents chkCobrarConsumacao As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkHomem As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkMulher As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtIngressoGerado As Controles.TextoNumerico
    Friend WithEvents txtNomeIngressoGerado As Controles.TextoNumerico
    Friend WithEvents lblIngressoGerado As System.Windows.Forms.Label
End Class
