Partial Class FRM_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents clmDesconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clmTipoNota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnMenuAssinadas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PbAssinada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents imlMenu As Global.System.Windows.Forms.ImageList
    Friend WithEvents btnMenuCadastros As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCadastroClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblBarraNomeProprietario As DevExpress.XtraEditors.LabelControl
End Class
