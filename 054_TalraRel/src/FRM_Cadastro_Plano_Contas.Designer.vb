Partial Class FRM_Cadastro_Plano_Contas
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btIncluir As Stimulsoft.Controls.StiButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Protected WithEvents ColNomeConta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbPlanos2 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbGrupoDRE As Stimulsoft.Controls.StiComboBox
End Class
