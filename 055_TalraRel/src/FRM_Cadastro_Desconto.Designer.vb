Partial Class FRM_Cadastro_Desconto
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Protected WithEvents ColunaSubgrupoDesconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuFocoPesquisa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents cbSubgrupos As Stimulsoft.Controls.StiComboBox
    Friend WithEvents PbMenuApagarTodosSubgrupos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ChkTodosSubgrupos As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents sbtTodos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbtIncluir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkCodigoValidador As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ColunaTodosSubgrupos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaValidador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents sbtTudo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbtFiltrar As DevExpress.XtraEditors.SimpleButton
End Class
