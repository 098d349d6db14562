Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "
    Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcAColumNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAColumUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAColumCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuAdicional As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwbOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbAnterior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbVoltaPanels As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbComposicao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtPlano1 As Controles.TextoNumerico
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtPlano2 As Controles.TextoNumerico
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents chkImprimirMonitor As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents PbMenuOrdenarTouch As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents chkNaoVendavel As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents PbMenuCaculaMargemLucro As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCaculaMargemLucro_Produto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCaculaMargemLucro_Fixo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents otlpnlPromocao As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents chkPromoHabilitado As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtPromoDataInicio As Controles.TextoNumerico
    Friend WithEvents txtPromoDataFim As Controles.TextoNumerico
    Friend WithEvents chkPromoSegunda As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkPromoTerca As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkPromoQuarta As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkPromoQuinta As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkPromoSexta As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkPromoSabado As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkPromoDomingo As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtPromoHoraInicio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPromoHoraFim As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPromoPreco As Controles.TextoNumerico
    Friend WithEvents chkPromoPercentual As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkVenderEmPromocao As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkApenasUmAdicional As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkAdicionalApenasCascata As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkExibeAdicional As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkNaoVenderAdicional As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtQuantidadeMaximaAdicionais As Controles.TextoNumerico
    Friend WithEvents lblQuantidadeMaximaAdicionais As System.Windows.Forms.Label
    Friend WithEvents txtCfopCompra As Controles.TextoNumerico
#End Region

End Class
