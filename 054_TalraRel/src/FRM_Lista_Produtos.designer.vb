Partial Class FRM_Lista_Produtos
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColunaCodigoReferencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCodigoFornecedor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkSeleciona As Stimulsoft.Controls.StiCheckBox

End Class
