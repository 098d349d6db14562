Partial Class FRM_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ColComposto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProcessado As DevExpress.XtraGrid.Columns.GridColumn
End Class
