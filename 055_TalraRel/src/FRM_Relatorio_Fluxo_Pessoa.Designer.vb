Partial Class FRM_Relatorio_Fluxo_Pessoa
    Inherits DevExpress.XtraEditors.XtraForm

    Private ArmazenaMarcado As Boolean = False
    Private ArmazenaExpandeLoja As Boolean = True
    Private SelecaoLojaC As String = ""
    Private SelecaoLoja As String = ""
    Private CarregandoTela As Boolean = True
    Private ArmazenaDataExporta As String
    Private ArmazenaLojaExporta As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Col2100_2130 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col2030_2100 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col2000_2030 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotalDia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col2330_0000 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col2300_2330 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col2230_2300 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col2200_2230 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSetor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col2130_2200 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1930_2000 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1900_1930 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSetor As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents Col1830_1900 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkLoja As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents Col1800_1830 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Col1730_1800 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Col1700_1730 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1630_1700 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1600_1630 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1530_1600 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1500_1530 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1430_1500 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1400_1430 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1330_1400 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1300_1330 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1230_1300 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Col1200_1230 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1130_1200 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col1100_1130 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Col1030_1100 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Col1000_1030 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Col0930_1000 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Col0900_0930 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0830_0900 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0800_0830 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0730_0800 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0700_0730 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0630_0700 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0600_0630 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0530_0600 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0500_0530 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0430_0500 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0400_0430 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkTipoFuncionario As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ColFilial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0000_0030 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0030_0100 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0100_0130 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0130_0200 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0330_0400 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0300_0330 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0230_0300 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col0200_0230 As DevExpress.XtraGrid.Columns.GridColumn
End Class
