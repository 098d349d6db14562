Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkCartao_Controle_Menor_Idade As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Perguntar_Nomes_Recebimento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbPontoImpressao As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkControle_Usar_Copa_4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkControle_Usar_Copa_10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkControle_Usar_Copa_9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkControle_Usar_Copa_8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkControle_Usar_Copa_7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkControle_Usar_Copa_6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkControle_Usar_Copa_5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StiGroupBox29 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkBalcao_Imprimir_Copa5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Imprimir_Copa6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Imprimir_Copa7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Imprimir_Copa8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Imprimir_Copa9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Imprimir_Copa10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Imprimir_Copa4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Mesa_Copa9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Mesa_Copa8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Mesa_Copa6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Mesa_Copa5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Mesa_Copa4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Mesa_Copa7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Mesa_Copa10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao_Copa10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao_Copa9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao_Copa8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao_Copa6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao_Copa5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao_Copa4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Cartao_Copa7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Balcao_Copa10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Balcao_Copa9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBoqueta_Imprimir_Balcao_Copa8 As DevExpress.XtraEditors.CheckEdit
End Class
