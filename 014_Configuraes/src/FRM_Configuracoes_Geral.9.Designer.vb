Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtCompras_SMTPUsuario As Controles.TextoNumerico
    Friend WithEvents txtCompras_SMTPSenha As Controles.TextoNumerico
    Friend WithEvents TabPage_Config_Cartao_Consumo_2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents StiGroupBox21 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkCartao_Pre_Pago As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StiGroupBox22 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkCaixa_Imprimir_Detalhes_Ticket_Medio As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Imprimir_Conferencia_ao_Suspender As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StiGroupBox23 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents txtBalcao_Palavra_Chave_Ticket_1_a_1 As Controles.TextoNumerico
    Friend WithEvents lbl_Config_Balcao_PC_Ticket_1_a_1 As System.Windows.Forms.Label
    Friend WithEvents chkVendas_Procura_Observacao_Codigo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa_Imprimir_Detalhes_Venda_Hora As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa_Copia_2_FTP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa_Copia_3_FTP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkVendas_Checar_Importacao_Funcionario As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPerifericos_Senha_Abertura_Gaveta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao_Busca_Telefone_Portaria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCaixa_Subdiretorio_FTP As Controles.TextoNumerico
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents chkCaixa_Copia_Subdiretorio_2_FTP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa_Copia_Subdiretorio_3_FTP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Imprime_Produto_2_Linha As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StiGroupBox24 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkCaixa_Zera_Cupom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa_Imprimir_Detalhes_Venda_Setor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa_Imprimir_Detalhes_Venda_Fornecedor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkVendas_Tecla_Atalho_Sem_Quantidade As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Imprime_Cupom_Senha_Expandido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtRede_Servidor_Local As Controles.TextoNumerico
    Friend WithEvents chkCartao_Ticket_1_a_1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Bloquear_Pedido_Pendente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StiGroupBox27 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents StiGroupBox28 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkCartao_Happy_Hour_Habilitado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Digitacao_Codigo_Touch_Screen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Imprime_Observacao_Produto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkVendas_Nao_Carrega_Ultimo_Atendente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkVendas_Pede_Senha_Atendente As DevExpress.XtraEditors.CheckEdit
End Class
