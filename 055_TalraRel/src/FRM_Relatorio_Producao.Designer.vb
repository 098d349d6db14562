Partial Class FRM_Relatorio_Producao
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ChkPerda As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColValorPerda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorDiferenca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkProducao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColProducao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkTotalizadorQtde As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrecoUn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ColOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents chkOperador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents chkTotalizadorValor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColPerda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents chkData As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDiferenca As DevExpress.XtraGrid.Columns.GridColumn
End Class
