Partial Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtUnidadeVenda As Controles.TextoNumerico
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodigoInventario As System.Windows.Forms.Label
    Friend WithEvents chkEncerrada As System.Windows.Forms.CheckBox
    Friend WithEvents gbData As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCodigoTransferencia As Controles.TextoNumerico
    Friend WithEvents gbProduto As System.Windows.Forms.GroupBox
    Friend WithEvents txtResponsavel As Controles.TextoNumerico
    Friend WithEvents txtDataCotacao As Controles.TextoNumerico
    Friend WithEvents chkDataOntem As System.Windows.Forms.CheckBox
    Friend WithEvents ColPrecoCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFator As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPrecoUnitario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPorUnidadeCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUnidade_2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPeriodicidade As Controles.TextoNumerico
    Friend WithEvents ColInventarioQuantidade As DevExpress.XtraGrid.Columns.GridColumn
End Class
