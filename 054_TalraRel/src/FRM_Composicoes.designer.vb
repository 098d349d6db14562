Partial Class FRM_Composicoes
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents lblPrecoCompra As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtde As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtCodigoComposto As Controles.TextoNumerico
    Friend WithEvents txtUnidadeComposto As Controles.TextoNumerico
    Friend WithEvents txtGrupoComposto As Controles.TextoNumerico
    Friend WithEvents txtSubgrupoComposto As Controles.TextoNumerico
    Friend WithEvents txtNomeComposto As Controles.TextoNumerico
    Friend WithEvents txtCustoComposto As Controles.TextoNumerico
    Friend WithEvents txtSubgrupoItem As Controles.TextoNumerico
    Friend WithEvents txtQuantidadeProduto As Controles.TextoNumerico
    Friend WithEvents txtCustoProduto As Controles.TextoNumerico
    Friend WithEvents txtReceita As Controles.TextoNumerico
    Friend WithEvents ColunaExibirVenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkExibirVenda As DevExpress.XtraEditors.CheckEdit
End Class
