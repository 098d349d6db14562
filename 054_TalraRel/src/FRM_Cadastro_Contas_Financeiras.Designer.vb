Partial Class FRM_Cadastro_Contas_Financeiras
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNomeAgencia As Controles.TextoNumerico
    Friend WithEvents txtCodAgencia As Controles.TextoNumerico
    Friend WithEvents txtNomeConta As Controles.TextoNumerico
    Friend WithEvents txtCodigoConta As Controles.TextoNumerico
    Friend WithEvents chkContaCaixa As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtContaCorrente As Controles.TextoNumerico
    Friend WithEvents txtLimite As Controles.TextoNumerico
    Friend WithEvents lblCodAgencia As System.Windows.Forms.Label
    Friend WithEvents lblNomeConta As System.Windows.Forms.Label
    Friend WithEvents lblCodigoConta As System.Windows.Forms.Label
    Friend WithEvents lblNomeAgencia As System.Windows.Forms.Label
    Friend WithEvents lblContaCorrente As System.Windows.Forms.Label
    Friend WithEvents lblLimite As System.Windows.Forms.Label
    Friend WithEvents Col_Codigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Conta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_ContaCorrente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Agencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLimite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_NomeAgencia As DevExpress.XtraGrid.Columns.GridColumn

End Class
