Partial Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtQuantidadeMaximaAdicionais As Controles.TextoNumerico
    Friend WithEvents lblQuantidadeMaximaAdicionais As System.Windows.Forms.Label
    Friend WithEvents txtCfopCompra As Controles.TextoNumerico
    Friend WithEvents lblCfopCompra As System.Windows.Forms.Label
    Friend WithEvents chkContabilizarTicketMedio As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtLinhaWisr As Controles.TextoNumerico
    Friend WithEvents lblLinhaWisr As System.Windows.Forms.Label
    Friend WithEvents txtQuantidadeMinimaAdicionais As Controles.TextoNumerico
    Friend WithEvents lblQuantidadeMinimaAdicionais As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPrecoSaida As Controles.TextoNumerico
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtCSTCOFINSEntrada As Controles.TextoNumerico
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtCSTPISEntrada As Controles.TextoNumerico
    Friend WithEvents chkPermitirIdentificacao As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cbTipoCalculoCofinsEntrada As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtAliquotaCOFINSPerEntrada As Controles.TextoNumerico
    Friend WithEvents cbTipoCalculoPisEntrada As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtAliquotaPISPerEntrada As Controles.TextoNumerico
    Friend WithEvents txtAliquotaCOFINSValorEntrada As Controles.TextoNumerico
    Friend WithEvents txtAliquotaPISValorEntrada As Controles.TextoNumerico
End Class
