Partial Class FRM_Consulta_Pedido_Venda
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnMenuExportaHTML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colBairroEntrega As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRETIRADA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuantidadeItens As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkDataCriacao As System.Windows.Forms.CheckBox
    Friend WithEvents chkDataEntrega As System.Windows.Forms.CheckBox
    Friend WithEvents clmEtiquetaNumeroSerie As DevExpress.XtraGrid.Columns.GridColumn
End Class
