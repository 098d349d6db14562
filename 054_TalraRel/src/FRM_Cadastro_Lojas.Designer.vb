Partial Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColunaTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaEstado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents txtNomeLoja As Controles.TextoNumerico
    Friend WithEvents lblNomeLoja As System.Windows.Forms.Label
    Friend WithEvents lblNoLoja As System.Windows.Forms.Label
    Friend WithEvents txtNoLoja As Controles.TextoNumerico
    Friend WithEvents txtTaxaPropaganda As Controles.TextoNumerico
    Friend WithEvents lblTaxaPropaganda As System.Windows.Forms.Label
    Friend WithEvents txtTaxaFranquia As Controles.TextoNumerico
    Friend WithEvents lblTaxaFranquia As System.Windows.Forms.Label
    Friend WithEvents ColunaCodigoLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNomeLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OutlookPanelAdicionais As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents txtWebservice As Controles.TextoNumerico
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNumero As Controles.TextoNumerico
    Friend WithEvents txtComplemento As Controles.TextoNumerico
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRazaoSocial As Controles.TextoNumerico
    Friend WithEvents txtVencimentoContrato As Controles.TextoNumerico
    Friend WithEvents txtAmbiente As Controles.TextoNumerico
    Friend WithEvents lblAmbiente As System.Windows.Forms.Label
    Friend WithEvents txtMetragem As Controles.TextoNumerico
    Friend WithEvents lblMetragem As System.Windows.Forms.Label
    Friend WithEvents txtDataAbertura As Controles.TextoNumerico
    Friend WithEvents lblDataAbertura As System.Windows.Forms.Label
    Friend WithEvents lblVencimentoContrato As System.Windows.Forms.Label
    Friend WithEvents lblCidadeAntiga As System.Windows.Forms.Label
    Friend WithEvents lblCidade As System.Windows.Forms.Label
    Friend WithEvents cbCidade As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbCRT As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblObservacão As System.Windows.Forms.Label
    Friend WithEvents chkUsaFLI As Stimulsoft.Controls.StiCheckBox

End Class
