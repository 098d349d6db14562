' Holds the designer half of a DevExpress XtraForm: a few private state fields, the WithEvents
' control fields, a constructor and the Dispose override. Construction runs InitializeComponent,
' which assigns the control fields, so they stay Nothing until it returns. Dispose releases the
' components container only on an explicit dispose, and then always defers to the base form.
Imports System.Data.SqlClient
Imports Stimulsoft.Controls.Win
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesSelleRioNet
Partial Public Class FRM_Relatorio_Giro_Mesas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Form-level state set only by these initialisers here: MarcarTodos starts False,
    ''' ExpandirLojas and CarregandoTela start True, and both selection strings start empty.
    ''' </summary>
    Private MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""
    Private CarregandoTela As Boolean = True

#Region " Código gerado pelo Windows Form Designer "

    ''' <summary>
    ''' Nothing may read or handle the control fields before InitializeComponent returns, because
    ''' until then every one of them is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Because these fields are declared WithEvents, any Handles clause bound to them follows the
    ''' field, so assigning a new control to one moves those handlers onto the new instance.
    ''' </summary>
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents PbMenuExportarTXTComissoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportarHtmlProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents PbMenuExportarTXTProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarHtmlComissoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PbMenuExportaExcelProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportaExcelComissoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The disposing flag separates an explicit Dispose call, which may touch managed objects, from
    ''' the finalizer path, which skips straight to the base call.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The container stays Nothing when the form holds no designer components, so this
            ' guard avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths, so the base form always releases its own handle and child controls.
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
