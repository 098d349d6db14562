Partial Class FRM_RelatorioContasaPagar
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Col_Documento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_DtEmissao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_ValorPgto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_DtPgto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CbDataEscolhida As Stimulsoft.Controls.StiComboBox
    Friend WithEvents ChkAtrasadas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label3 As Label
    Friend WithEvents chkPagas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAbertas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkExcluidas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtNumeroInicio As Controles.TextoNumerico
    Friend WithEvents txtNumeroFim As Controles.TextoNumerico
    Friend WithEvents chkControle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Col_Plano1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Plano2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Loja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Historico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_MotivoDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_DataDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_OperadorDelete As DevExpress.XtraGrid.Columns.GridColumn
End Class
