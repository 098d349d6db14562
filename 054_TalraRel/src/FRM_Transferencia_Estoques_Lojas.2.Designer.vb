Partial Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtPlano2 As Controles.TextoNumerico
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtPlano1 As Controles.TextoNumerico
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtDataVencimento As Controles.TextoNumerico
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents gbContasPagar As System.Windows.Forms.GroupBox
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents txtQtdeOrigem As Controles.TextoNumerico
    Friend WithEvents txtQtdeDestino As Controles.TextoNumerico
    Friend WithEvents txtQtdeTransferencia As Controles.TextoNumerico
    Friend WithEvents lblQtdeOrigem As System.Windows.Forms.Label
    Friend WithEvents lblQtdeDestino As System.Windows.Forms.Label
    Friend WithEvents lblQtdeTrasnferencia As System.Windows.Forms.Label
    Friend WithEvents txtPrecoCompra As Controles.TextoNumerico
    Friend WithEvents txtUnidadeVenda As Controles.TextoNumerico
    Friend WithEvents txtFator As Controles.TextoNumerico
    Friend WithEvents lblUnVenda As System.Windows.Forms.Label
    Friend WithEvents lblFator As System.Windows.Forms.Label
    Friend WithEvents lblPrecoCompra As System.Windows.Forms.Label
    Friend WithEvents txtUnidadeCompra As Controles.TextoNumerico
    Friend WithEvents lblUnCompra As System.Windows.Forms.Label
End Class
