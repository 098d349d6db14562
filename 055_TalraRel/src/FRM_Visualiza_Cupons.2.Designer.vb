Partial Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtValidadorDesconto As Controles.TextoNumerico
    Friend WithEvents PbMenuImprimir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColCancelado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubSerieBNF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSerieBNF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNumeroBNF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkSeleciona As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ColNFD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lstComissao As System.Windows.Forms.ListView
    Friend WithEvents lstAgrupamento As System.Windows.Forms.ListView
    Friend WithEvents lstPagamento As System.Windows.Forms.ListView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColTributo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColImposto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem

End Class
