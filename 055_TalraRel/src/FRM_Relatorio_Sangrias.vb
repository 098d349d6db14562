' Declares a DevExpress XtraForm whose WithEvents fields hold its visual parts: grids with their
' views and columns, two date editors, several check boxes, an outlook bar with two panels, a
' filter button, and power buttons with print and Excel, HTML and TXT export menu items. The
' constructor calls the base constructor and then InitializeComponent before any other setup, so
' anything added after that call can rely on those fields being set. Dispose releases the
' components container only when disposing is True and the container is not Nothing, and it always
' finishes by calling the base Dispose, which also runs during finalization. The form-level state
' starts with ExpandeLoja as True and both SelecaoLojasC and SelecaoLojas as empty strings rather
' than Nothing. ExportaData and ExportaLoja have no initializer, so they stay Nothing until
' something assigns them, and code that reads them first must allow for that.
Partial Public Class FRM_Relatorio_Sangrias
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ChkCortesias As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkPeriodo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkOperador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gcLoja As DevExpress.XtraGrid.GridControl
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gbox1 As System.Windows.Forms.GroupBox

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()

        '------------------------------------------------------------------------------------------
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        '------------------------------------------------------------------------------------------
        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    Private ExpandeLoja As Boolean = True
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""
    Private ExportaData As String
    Private ExportaLoja As String


End Class
