Partial Class FRM_RelatorioComprasProdutosPedidoEntregue
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColFornecedor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkBonificados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColPedido As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataEntrega As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPreco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCFOP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorIPI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTributoICMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBaseICMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorICMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBaseICMSST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorICMSST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChkDetalhado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColValorDesconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorAcrescimo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorFrete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorSeguro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlano1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlano2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAliquotaCMS As DevExpress.XtraGrid.Columns.GridColumn
End Class
