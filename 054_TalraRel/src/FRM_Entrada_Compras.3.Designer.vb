Partial Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColValorIcmsST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlano1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlano2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkImpostoPorItem As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ColunaFator As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDesconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAcrescimo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkAcrescimoDescontoPorItem As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbSituacao As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtChaveNFe As Controles.TextoNumerico
    Friend WithEvents lblChaveNFe As System.Windows.Forms.Label
    Friend WithEvents ColCstPis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTipoCalcPis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAliqPerPis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAliqValorPis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBaseCalcPis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCstCofins As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTipoCalcCofins As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAliqPerCofins As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAliqValorCofins As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBaseCalcCofins As DevExpress.XtraGrid.Columns.GridColumn

End Class
