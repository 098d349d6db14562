Partial Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnObservacoes14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRecebimento As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTrocaProduto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelaUltimo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelaItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelaTudo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPedido_IdentificaCliente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDesconto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFuncao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCardapio As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMudaOperador_FechaConta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGrupoDesce As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGrupoSobe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacaoDigitada As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoesDesce As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoesSobe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdicional As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMaisVendidos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnProdutoDesce As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnProdutoSobe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTicketMedio As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNPessoas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pctLogotipo As System.Windows.Forms.PictureBox
    Friend WithEvents btnMapa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMenuFiscal As MenuPAF.SimpleButtonMenuPAF
    Friend WithEvents txtSubtotal2 As System.Windows.Forms.Label

    Friend WithEvents lstProduto As Controles.MCListView
    Friend WithEvents Col_Produto As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Qtde As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Valor As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Item As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ItemECF As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Fracionado As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_QtdeDecimal As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Preco As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Unidade As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Adicional As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_AdicionalMin As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_DiferencaFracionado As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtCodBarra As System.Windows.Forms.TextBox
    Friend WithEvents Col_ItemExcluido As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Subgrupo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_QtdeCombo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ControleCombo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ComboAdicionado As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_CodigoCombo As System.Windows.Forms.ColumnHeader
End Class
