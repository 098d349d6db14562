Imports Pelvatra.PowerTouch.PowerButtonEnum
Imports Pelvatra.PowerTouch


Partial Public Class FRM_Cadastro_Ruas
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtCidade As Controles.TextoNumerico
    Friend WithEvents lblCidade As System.Windows.Forms.Label
    Friend WithEvents txtBairro As Controles.TextoNumerico
    Friend WithEvents lblBairro As System.Windows.Forms.Label
    Friend WithEvents txtNomeRua As Controles.TextoNumerico
    Friend WithEvents lblNomeRua As System.Windows.Forms.Label
    Friend WithEvents txtCEP As Controles.TextoNumerico
    Friend WithEvents lblCEP As System.Windows.Forms.Label
    Friend WithEvents txtTaxaEntrega As Controles.TextoNumerico
    Friend WithEvents lblTaxaEntrega As System.Windows.Forms.Label
    Friend WithEvents txtObservacao As Controles.TextoNumerico
    Friend WithEvents lblObservacao As System.Windows.Forms.Label
    Friend WithEvents Col_Contador As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents Col_Rua As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Bairro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Cidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_UF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Tipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_TxEntrega As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_CEP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuMapa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuMapaRua As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuMapaCEP As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbEstado As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents cbCidade As Stimulsoft.Controls.StiComboBox

End Class
