Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents chkImpostoPorItem As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ColunaFator As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDesconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAcrescimo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkAcrescimoDescontoPorItem As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents PbMenuOperacoesNFe_Importar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesNFe_Configurar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesNFe_Configurar_IPI As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesNFe_Configurar_IcmsST As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesNFe_Configurar_Frete As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesNFe_Configurar_Acrescimo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesNFe_Configurar_Desconto As Pelvatra.PowerTouch.PowerButtonMenuItem

End Class
