Partial Class FRM_Calendario_Recebimento
    Inherits System.Windows.Forms.Form

    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NumeroDocumentoDebitoAutomatico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DebitoAutomaticoCancelado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
End Class
