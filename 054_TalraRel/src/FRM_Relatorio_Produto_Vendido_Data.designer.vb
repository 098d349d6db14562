Partial Class FRM_Relatorio_Produto_Vendido_Data
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkLoja As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChkData As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtHoraFim As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents txtHoraInicio As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ColEmpresa As DevExpress.XtraGrid.Columns.GridColumn
End Class
