Partial Class FRM_Vendas_Entrega
#Region "Windows "
    Inherits DevExpress.XtraEditors.XtraForm
    Friend WithEvents PbMenuFiscalLeituraX As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalReducaoZ As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorio As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioTipo60Mestre As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioTipo60Analitico As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioMapaResumo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioSintegra As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalTEF As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalNumeroNota As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lstProduto As System.Windows.Forms.ListView
    Friend WithEvents txtCPF As Controles.TextoNumerico
    Friend WithEvents txtCNPJ As Controles.TextoNumerico
    Friend WithEvents PbMenuConfiguracaoGeral As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoBNF As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoBNFNumero As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoBNFDesbloqueio As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuNPedidoCentral As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoLicenca As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoSobre As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalPAFECF As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaUnidade As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbMenuRetiradaCaixa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Produtos_Vendidos_Hora As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioTabelaProduto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem6 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem7 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents pwbMenuStatusCaptura As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwbAlerta As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem10 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents lblComplemento As System.Windows.Forms.Label
    Friend WithEvents txtNumero As Controles.TextoNumerico
    Friend WithEvents txtComplemento As Controles.TextoNumerico
    Friend WithEvents IO1 As AxIOLib.AxIO
    Friend WithEvents IO3 As AxIOLib.AxIO
#End Region
End Class
