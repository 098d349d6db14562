Partial Class FRM_Relatorio_royalties_TalneLix
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChkMarcarTodos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColAno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDiaSemana As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColGrossSales_USS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColRoyalties As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTaxbase As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCIDE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIOF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIncomeTaxes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNetRoyaltie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbMesB As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbMesA As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbAno As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ColgrosSales_RS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblNoLoja As System.Windows.Forms.Label
    Friend WithEvents txtDolar As Controles.TextoNumerico
    Friend WithEvents TxtRoyalties As Controles.TextoNumerico
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtTxBase As Controles.TextoNumerico
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtCIDE As Controles.TextoNumerico
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtIOF As Controles.TextoNumerico
    Friend WithEvents TxtIR As Controles.TextoNumerico
    Friend WithEvents ChkPortugues As DevExpress.XtraEditors.CheckEdit
End Class
