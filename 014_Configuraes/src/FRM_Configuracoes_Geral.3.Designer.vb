Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkCartao_NaoExibir_Total As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Entrar_NoMapa_Sem_Perguntar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Entregar_NaMesa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Bloquear_Apos_Venda As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCartao_Numeracao_Final As Controles.TextoNumerico
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCartao_Numeracao_Inicial As Controles.TextoNumerico
    Friend WithEvents chkCartao_Limite As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Gerar_Cartoes_Automatico As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Ingresso_Obrigatorio_Portaria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Nomes_Recebimento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Validar_Cartao_Micro_Terminal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Necessario_Gerar_Cartoes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Cadastrar_Clientes_Mala_Direta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Cadastro_Portaria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Cobrar_Consumacao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Contra_Vale_Obrigatorio As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtConta_Valor_Minimo_Contra_Vale As Controles.TextoNumerico
    Friend WithEvents txtConta_Numero_Pessoas_Padrao As Controles.TextoNumerico
    Friend WithEvents txtConta_Maximo_Repique As Controles.TextoNumerico
    Friend WithEvents txtConta_Msg_Promocional2 As Controles.TextoNumerico
    Friend WithEvents txtConta_Msg_Promocional1 As Controles.TextoNumerico
    Friend WithEvents chkConta_Senha_Para_Fechar_F6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Frase_Servico_NaoObrigatoria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Exibir_Todos_Atendentes_NaConta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Fechar_Para_Operador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Receber_Sem_Imprimir_Produtos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Receber_Sem_Impressao_DeConferencia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Imprimir_Produtos_Preco_Zero As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Exibir_Msg_Troco As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Imprimir_Tempo_Permanencia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Pedir_Dados_Cheque As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkControle_Nao_Usar_Delivery As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkControle_Nao_Usar_Balcao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkControle_Nao_Usar_Cartao As DevExpress.XtraEditors.CheckEdit
End Class
