Partial Class FRM_Relatorio_DRE
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ColunaOutubro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNovembro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDezembro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRelatorio As DevExpress.XtraGrid.GridControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents olkLoja As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents cbMesA As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbMesB As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
