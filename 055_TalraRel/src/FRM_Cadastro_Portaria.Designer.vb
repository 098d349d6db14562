Partial Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PbMenuCancelaOperacao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFoto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblIngressoGerado As System.Windows.Forms.Label
    Friend WithEvents txtNomeIngressoGerado As Controles.TextoNumerico
    Friend WithEvents txtIngressoGerado As Controles.TextoNumerico
    Friend WithEvents chkMulher As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtFidelidadeCopia As System.Windows.Forms.Label
    Friend WithEvents PbMenuFocoFidelidade As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGerarCartoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents pbFotoOriginal As System.Windows.Forms.PictureBox
    Friend WithEvents PbMenuTestaCamera As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCapturaFoto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents pbBoxFotoOriginal As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PBarraOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton11 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem7 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chkCobrarConsumacao As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents VsTwain1 As VintaSoft.Twain.VSTwain
    Friend WithEvents chkHomem As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton5 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem

End Class
