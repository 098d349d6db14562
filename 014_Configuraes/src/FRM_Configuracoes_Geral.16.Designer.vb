Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkBloqueio_Pedido_Vendas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBloqueio_Balcao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtControle_Antec_dias_PV As Controles.TextoNumerico
    Friend WithEvents chkControle_Antec_dias_PV As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkControle_NFe_Reclassificacao_Caixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSolicitacao As System.Windows.Forms.RadioButton
    Friend WithEvents rbECF As System.Windows.Forms.RadioButton
    Friend WithEvents rbImpressora As System.Windows.Forms.RadioButton
    Friend WithEvents chkVendas_Pedir_Dados_Consumidor_ECF As DevExpress.XtraEditors.CheckEdit
End Class
