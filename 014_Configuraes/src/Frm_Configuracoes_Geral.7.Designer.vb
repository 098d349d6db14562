Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkBoqueta_Imprimir_Mesa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Balcao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Entrega As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConta_Imprimir_Total_Pessoa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCompras_Servidor_SMTP As Controles.TextoNumerico
    Friend WithEvents txtCompras_Endereco_Email As Controles.TextoNumerico
    Friend WithEvents txtCompras_Nome_Exibicao_Email As Controles.TextoNumerico
    Friend WithEvents chkVendas_Controle_Tablita As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtRede_Servidor_Auxiliar As Controles.TextoNumerico
    Friend WithEvents txtRede_Servidor As Controles.TextoNumerico
    Friend WithEvents chkBoqueta_Imprimir_Entrega_Copa3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Entrega_Copa2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Entrega_Nenhum As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Entrega_Cozinha As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Entrega_Bar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Entrega_Copa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Balcao_Copa3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Balcao_Copa2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Balcao_Nenhum As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Balcao_Cozinha As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Balcao_Bar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Balcao_Copa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao_Copa3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao_Copa2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao_Nenhum As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao_Cozinha As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao_Bar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao_Copa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Mesa_Copa3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Mesa_Copa2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Mesa_Nenhum As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Mesa_Cozinha As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Mesa_Bar As DevExpress.XtraEditors.CheckEdit
End Class
