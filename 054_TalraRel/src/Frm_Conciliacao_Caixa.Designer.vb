Partial Class FRM_Conciliacao_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColPlano2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryCredor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryConta As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryPlano1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryPlano2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryData As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColInformativoCancelamento As DevExpress.XtraGrid.Columns.GridColumn
End Class
