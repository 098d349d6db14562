Partial Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PbHeaderPromotor As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraFundo2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuConferenciaMesa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTEFADMGP As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTEFCancelamentoGP As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTEFADMHipercard As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTEFCancelamentoHipercard As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwRespostaTEF As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuSelecionaPrograma As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTelaBalcao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTelaEntrega As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTelaMesa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuRepique As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Produtos_Vendidos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMapaMesaCartao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Barra_Menu As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuVisualizaRecebimentos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTelaCartao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCardapio As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents txtTaxaEntrega As System.Windows.Forms.Label
    Friend WithEvents PbRodapeVersaoAtual As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastro_Descontos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuLiberarMesaCartao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Ruas_CEP As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelaDivideCupom As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConsultaCredito As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuReimprimeFechamentos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualizaResumo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualizaMesaGeral As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalReducaoZ As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorio As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioTipo60Mestre As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioTipo60Analitico As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioMapaResumo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioSintegra As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalNumeroNota As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalTEF As Pelvatra.PowerTouch.PowerButtonMenuItem

End Class
