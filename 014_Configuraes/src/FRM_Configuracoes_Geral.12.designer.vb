Partial Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkMonitor_Imprimir_Mesa_Copa9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Mesa_Copa8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Mesa_Copa6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Mesa_Copa5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Mesa_Copa4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Mesa_Copa7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Mesa_Copa3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Mesa_Copa2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Mesa_Nenhum As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Mesa_Cozinha As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Mesa_Bar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Mesa_Copa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Mesa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao_Copa10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao_Copa9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao_Copa8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao_Copa6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao_Copa5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao_Copa4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao_Copa7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao_Copa3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao_Copa2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao_Nenhum As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao_Cozinha As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao_Bar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao_Copa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Cartao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Balcao_Copa10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Balcao_Copa9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Balcao_Copa8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonitor_Imprimir_Balcao_Copa6 As DevExpress.XtraEditors.CheckEdit
End Class
