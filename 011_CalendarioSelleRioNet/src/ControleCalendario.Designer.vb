Partial Class ControleCalendario
    Inherits System.Windows.Forms.UserControl

    Public WithEvents _PainelDia_4 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_3 As System.Windows.Forms.Label
    Public WithEvents _lblDia_3 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_3 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_2 As System.Windows.Forms.Label
    Public WithEvents _lblDia_2 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_2 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_1 As System.Windows.Forms.Label
    Public WithEvents _lblValor_1 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_1 As System.Windows.Forms.Panel
    Friend WithEvents txtMes As System.Windows.Forms.TextBox
    Friend WithEvents txtAno As System.Windows.Forms.TextBox
    Friend WithEvents txtCorFundoOriginal As System.Windows.Forms.TextBox
    Public WithEvents lblDomingo As System.Windows.Forms.Label
    Public WithEvents lblSegunda As System.Windows.Forms.Label
    Public WithEvents lblTerca As System.Windows.Forms.Label
    Public WithEvents lblQuarta As System.Windows.Forms.Label
    Public WithEvents lblQuinta As System.Windows.Forms.Label
    Public WithEvents lblSexta As System.Windows.Forms.Label
    Public WithEvents lblSabado As System.Windows.Forms.Label
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlRodaPe As System.Windows.Forms.Panel
    Friend WithEvents btnProximo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlTopo As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblAno As System.Windows.Forms.Label
    Friend WithEvents lblMes As System.Windows.Forms.Label
    Friend WithEvents btnTotal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn

End Class
