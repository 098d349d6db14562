Partial Class FRM_RelatorioResumoMovimento
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColunaDescricao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaHomem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMulher As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblLocalImpressao As System.Windows.Forms.Label
    Friend WithEvents cbPeriodo As Stimulsoft.Controls.StiComboBox
End Class
