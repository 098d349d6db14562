Partial Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PbMenuProcuraCartaoPessoa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lstProduto As System.Windows.Forms.ListView
    Friend WithEvents PbMenuExibeProdutoAgrupado As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoGeral As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoBNF As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoBNFNumero As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoBNFDesbloqueio As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtMesa As System.Windows.Forms.Label
    Friend WithEvents PbMenuFiscalPAFECF As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalLeituraX As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GPanelTotais As System.Windows.Forms.Panel
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblMesa As System.Windows.Forms.Label
    Friend WithEvents txtTotalAberto As System.Windows.Forms.Label
    Friend WithEvents lblTotalAberto As System.Windows.Forms.Label
    Friend WithEvents GPanelInfosExtras As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pboxStatusMesa As System.Windows.Forms.PictureBox
    Friend WithEvents txtStatusMesa As System.Windows.Forms.Label
    Friend WithEvents PBExibicao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PBExibicao2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtSubtotalNada As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtServicoNada As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtDescontoNada As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtDiferencaConsumoNada As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtTotalNada As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaUnidade As System.Windows.Forms.ColumnHeader
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pboxMesaAberta As System.Windows.Forms.PictureBox
    Friend WithEvents pboxMesaFechada As System.Windows.Forms.PictureBox
    Friend WithEvents pboxSemMesa As System.Windows.Forms.PictureBox
    Friend WithEvents pboxMesaAgrupada As System.Windows.Forms.PictureBox
    Friend WithEvents ColunaObservacao As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbMenuRetiradaCaixa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Produtos_Vendidos_Hora As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioTabelaProduto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuLiquidaPontoCliente As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents IO1 As AxIOLib.AxIO
    Friend WithEvents PwbAlerta As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem10 As Pelvatra.PowerTouch.PowerButtonMenuItem
End Class
