Partial Class FRM_Cadastro_Desconto
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblValorDesconto As System.Windows.Forms.Label
    Friend WithEvents chkReais As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ChkTodosSubgrupos As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkCodigoValidador As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ColunaTodosSubgrupos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaValidador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents sbtTudo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbtFiltrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OutlookBar1 As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbSubgrupos As Stimulsoft.Controls.StiComboBox
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Protected WithEvents ColunaSubgrupoDesconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OutlookPanelSubgrupos As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents OutlookPanelProdutos As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents sbtTodos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbtIncluir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbtTodosProduto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbtIncluirProdutos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents lblProduto As System.Windows.Forms.Label
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Protected WithEvents colNomeProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCodigoProduto As DevExpress.XtraGrid.Columns.GridColumn
End Class
