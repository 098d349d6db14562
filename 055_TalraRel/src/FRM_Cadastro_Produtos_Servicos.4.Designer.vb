Partial Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblCfopCompra As System.Windows.Forms.Label
    Friend WithEvents txtNCM As Controles.TextoNumerico
    Friend WithEvents lblNCM As System.Windows.Forms.Label
    Friend WithEvents chkContabilizarTicketMedio As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtLinhaWisr As Controles.TextoNumerico
    Friend WithEvents lblLinhaWisr As System.Windows.Forms.Label
End Class
