Partial Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PbMenuCadastros As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuAssinadas As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCaixa As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFiscal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pboxMesaCartaoAberto As System.Windows.Forms.PictureBox
    Friend WithEvents pboxMesaCartaoFechado As System.Windows.Forms.PictureBox
    Friend WithEvents pboxSemMesaCartao As System.Windows.Forms.PictureBox
    Friend WithEvents PbBarraNomeProprietario As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuGaveta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuRecebimento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela_Operacao_F8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela_Item As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela_Ultimo_Cupom As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Ultimo_Recebimento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFechamento_Caixa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Caixas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Cupons As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuSangria As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTroco_Extra As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuControle_Promoters As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Produtos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Tickets As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Cartoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Funcionarios As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Clientes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Observacoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Motivos_Cancelamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Grupo_Subgrupo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela_Ultimo_Item As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PbMenuTEFADMGP As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTEFCancelamentoGP As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTEFADMHipercard As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTEFCancelamentoHipercard As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuSelecionaPrograma As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTelaEntrega As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTelaMesa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Produtos_Vendidos As Pelvatra.PowerTouch.PowerButtonMenuItem
End Class
