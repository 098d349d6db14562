Partial Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    Friend WithEvents pbNumero7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbNumero6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbCodigoApaga As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbProduto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuTelaCartao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTelaMesa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTelaEntrega As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTelaBalcao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuSelecionaPrograma As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtMesa As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtTaxaEntrega As System.Windows.Forms.Label
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents lstProduto As System.Windows.Forms.ListView
    Friend WithEvents btMudaOpTela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbMapa As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtPedido As System.Windows.Forms.Label
    Friend WithEvents txtEntregador As System.Windows.Forms.Label
    Friend WithEvents PwBtObservacaoDigitada As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Col_Unidade As System.Windows.Forms.ColumnHeader
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbMaisVendidos As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbAdicional As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtTotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtDesconto As System.Windows.Forms.Label
    Friend WithEvents txtSubtotal As System.Windows.Forms.Label
    Friend WithEvents Col_Adicional As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblTempoParado As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton5 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton8 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton9 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton10 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtCodBarra As System.Windows.Forms.TextBox
    Friend WithEvents IO1 As AxIOLib.AxIO
    Friend WithEvents IO2 As AxIOLib.AxIO
    Friend WithEvents PwbAlerta As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem10 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PWBtNPessoas As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtTicketMedio As Pelvatra.PowerTouch.PowerButton

End Class
