Partial Class FRM_Relatorio_Vendas_Produtos_e_Adicionais
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColDataCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gbFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents chkMarcado As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkGrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSubgrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gcRelatorio As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents opnLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents opnPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents opnGrupo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents opnSungrupo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents chkGrupoTodo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGrupoSelect As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridViewGrupos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupoMarcado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkSubgrupoSelect As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSubgrupoTodo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridViewSubgrupos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColSubgruposMarcados As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupoNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcSubgrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcGrupo As DevExpress.XtraGrid.GridControl
End Class
