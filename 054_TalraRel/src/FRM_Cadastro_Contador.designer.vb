Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports Controles
Imports DevExpress.XtraEditors.Repository
Imports Stimulsoft.Controls

Partial Class FRM_Cadastro_Contador
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblEndereco As System.Windows.Forms.Label
    Friend WithEvents txtEndereco As Controles.TextoNumerico
    Friend WithEvents txtBairro As Controles.TextoNumerico
    Friend WithEvents lblBairro As System.Windows.Forms.Label
    Friend WithEvents cbEstado As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents txtFax As Controles.TextoNumerico
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtTelefone As Controles.TextoNumerico
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents txtNomeContador As Controles.TextoNumerico
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents txtDDD As Controles.TextoNumerico
    Friend WithEvents lblDDD As System.Windows.Forms.Label
    Friend WithEvents ColunaCRCContador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNomeContador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDDD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaEstado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCRCOriginal As System.Windows.Forms.Label
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents lblComplemento As System.Windows.Forms.Label
    Friend WithEvents lblCidade As System.Windows.Forms.Label
    Friend WithEvents cbCidade As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtComplemento As Controles.TextoNumerico
    Friend WithEvents txtNumero As Controles.TextoNumerico
    Friend WithEvents TTFornecedor As System.Windows.Forms.ToolTip
End Class
