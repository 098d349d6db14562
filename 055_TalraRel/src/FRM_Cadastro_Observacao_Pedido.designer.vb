Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid

Partial Public Class FRM_Cadastro_Observacao_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblNomePlano As System.Windows.Forms.Label
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaCodigoObservacao As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents ColunaNomeObservacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents PanelSubgrupos As System.Windows.Forms.Panel
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
End Class
