Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtCartao_Consumacao_Mulher As Controles.TextoNumerico
    Friend WithEvents lblConsumacaoMulher As System.Windows.Forms.Label
    Friend WithEvents PnBoquetaConsumacao As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkCartao_Consumacao_Individual As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Foto_Portaria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_RG_Obrigatorio As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCartao_Happy_Hour_Fim As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents txtCartao_Happy_Hour_Inicio As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents lblCartaoNumeracaoRestrita As System.Windows.Forms.Label
    Friend WithEvents chkCartao_Enter_Para_Agrupamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Imprimir_FreePass As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblPalavraChaveFreePass As System.Windows.Forms.Label
    Friend WithEvents txtCartao_Palavra_Chave_FrePass As Controles.TextoNumerico
    Friend WithEvents txtCartao_Valor_Limite As Controles.TextoNumerico
    Friend WithEvents lblValorLimite As System.Windows.Forms.Label
    Friend WithEvents PnBoquetaLimite As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents lblComprasNomeEmail As System.Windows.Forms.Label
    Friend WithEvents lblComprasEmail As System.Windows.Forms.Label
    Friend WithEvents lblComprasServidorSMTP As System.Windows.Forms.Label

    Friend WithEvents StiGroupBox3 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkConta_Imprimir_Primeiro_Pedido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Imprimir_Cozinha As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Imprimir_Copa3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Imprimir_Copa2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Imprimir_Copa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Imprimir_Bar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Gravar_Historico_Cancelamentos_Menos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Pedir_Senha_Cancelamentos_Menos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Pedir_Senha_Cancelamentos_F8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Imprimir_Tickets1a1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Senha_Para_Receber_Valor_Abaixo_Total As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Pedir_Senha_Reabertura As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Imprimir_Via_Cliente_Conta_Assinada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PnMsgPromocional As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents lblMsg1 As System.Windows.Forms.Label
    Friend WithEvents lblMsg2 As System.Windows.Forms.Label
    Friend WithEvents txtConta_Msg_Promocional3 As Controles.TextoNumerico
    Friend WithEvents lblMsg3 As System.Windows.Forms.Label
    Friend WithEvents lblContaMaximoRepique As System.Windows.Forms.Label
    Friend WithEvents chkConta_Imprimir_Comprovante_Pagamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblContaValorMinimoContaVale As System.Windows.Forms.Label
    Friend WithEvents lblContaNumeroPessoasPadrao As System.Windows.Forms.Label
    Friend WithEvents chkControle_Exibir_Mensagem_Assinada_Bloqueada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PnNaoUsarTelas As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents StiGroupBox7 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkCaixa_Imprimir_Fechamento_Reduzido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa_Nao_Visualizar_Fechamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PnFitaCaixa As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkCaixa_Imprimir_Zera_Caixa As DevExpress.XtraEditors.CheckEdit

End Class
