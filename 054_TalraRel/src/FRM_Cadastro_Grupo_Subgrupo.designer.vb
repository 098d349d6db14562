Partial Class FRM_Cadastro_Grupo_Subgrupo
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkExibir As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ColExibir As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOrdem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtOrdem As Controles.TextoNumerico
    Friend WithEvents lblCodigo As Controles.TextoNumerico
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkPedidoCompleto As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ColPedidoCompleto As DevExpress.XtraGrid.Columns.GridColumn
End Class
