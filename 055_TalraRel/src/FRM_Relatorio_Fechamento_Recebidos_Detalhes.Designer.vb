Partial Class FRM_Relatorio_Fechamento_Recebidos_Detalhes
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColDataHoraAbertura As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOperadorAbertura As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTroco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataHoraFechamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOperadorFechamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataImportacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColImportado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkDetalhe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColValorTotal As DevExpress.XtraGrid.Columns.GridColumn
End Class
