Partial Class FRM_Abertura_Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents PbMenuVisualizaResumo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuEnviarCadastroFuncionario As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuReceberFuncionario As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuEnviarDigitot As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuManutencaoReenvioXML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuSobre As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents IO1 As AxIOLib.AxIO
    Friend WithEvents PbMenuOrdenacaoProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwbMenuCadastroAdicional As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroMapaResumo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents btnTeste As System.Windows.Forms.Button
    Friend WithEvents PbMenuTrocaOperador As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuEnviarMicrosiga As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracoes_Geral As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracoes_Impressoras As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracoes_Lojas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwBtFiscal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbxLogoMisterChef As System.Windows.Forms.PictureBox
    Friend WithEvents pbxLogoPririro As System.Windows.Forms.PictureBox
    Friend WithEvents PbMenuCadastroUnidades As Pelvatra.PowerTouch.PowerButtonMenuItem
End Class
