Partial Class FRM_Compras_Seleciona_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btAdicionar As Stimulsoft.Controls.StiButton
    Friend WithEvents PbMenuAddProduto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuLimpa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents cb_CFOP As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cb_CST As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cb_Tributo As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUnVenda As Controles.TextoNumerico
    Friend WithEvents lblFator As System.Windows.Forms.Label
    Friend WithEvents txtFator As Controles.TextoNumerico
    Friend WithEvents lblUnVenda As System.Windows.Forms.Label
    Friend WithEvents PbMenuAlterarFator As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtAliquotaIPI As Controles.TextoNumerico

    Friend WithEvents lblBaseICMS As System.Windows.Forms.Label
    Friend WithEvents txtBaseICMS As Controles.TextoNumerico
    Friend WithEvents lblValorICMS As System.Windows.Forms.Label
    Friend WithEvents txtValorICMS As Controles.TextoNumerico
    Friend WithEvents txtBaseICMSST As Controles.TextoNumerico
    Friend WithEvents lblBaseICMSST As System.Windows.Forms.Label
    Friend WithEvents lblValorICMSST As System.Windows.Forms.Label
    Friend WithEvents txtValorICMSST As Controles.TextoNumerico
    Friend WithEvents TxtPlano1 As Controles.TextoNumerico
    Friend WithEvents TxtPlano2 As Controles.TextoNumerico
    Friend WithEvents lbldesconto As System.Windows.Forms.Label
    Friend WithEvents txtValorDesconto As Controles.TextoNumerico
    Friend WithEvents lblacrescimo As System.Windows.Forms.Label
    Friend WithEvents txtValorAcrescimo As Controles.TextoNumerico
End Class
