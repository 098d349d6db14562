Partial Class FRM_Relatorio_Mapa_Resumo_ECF
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColunaTRIB08 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents ColunaData As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gbSemDebito As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbComDebito As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents ColunaNaoIncidente As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaIsento As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaSubstituicao As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS16 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ColunaICMS15 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS14 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS13 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS12 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColunaICMS11 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS10 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColunaICMS09 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColunaICMS08 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS07 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ColunaICMS06 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS05 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS04 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS03 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS02 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaTRIB04 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaICMS01 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaTRIB05 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaTRIB06 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaTRIB07 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaTRIB09 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaTRIB10 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaTRIB11 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaTRIB16 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaTRIB12 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaTRIB13 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaTRIB14 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColunaTRIB15 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
End Class
