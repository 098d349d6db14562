Partial Class FRM_Relatorio_Combos_Vendidos
Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDscCombo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorCombos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorDescUn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorDesconto As DevExpress.XtraGrid.Columns.GridColumn
End Class
