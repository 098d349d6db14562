Partial Class FRM_Relatorio_Mapa_Resumo_ECF
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColunaICMS05 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS06 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS07 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS08 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS09 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS10 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS11 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS12 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS13 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS14 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS15 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS16 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaSubstituicao As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaIsento As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaNaoIncidente As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbComDebito As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbSemDebito As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents ColunaData As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
