' Declares the fields and control references of a DevExpress XtraForm that is split across partial
' class files, plus its construction and disposal. The constructor calls InitializeComponent
' first, so whatever setup it performs is complete before the new form reaches the caller. Four
' private fields hold a Boolean pair and two selection strings with fixed starting values. Dispose
' releases the owned component container before handing off to the base form.
Option Explicit On
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class FRM_Relatorio_Transferencia_Produtos
    Inherits DevExpress.XtraEditors.XtraForm

    Private ArmazenaMarcado As Boolean = False

    ''' <summary>
    ''' ExpandirLojas starts True, and SelecaoLojasC and SelecaoLojas start as empty strings, so any
    ''' code that reads them before assigning them gets these defaults.
    ''' </summary>
    Private ExpandirLojas As Boolean = True
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""

    ''' <summary>
    ''' Holds non-control components. It stays Nothing unless something assigns it, which is why
    ''' Dispose checks for Nothing before using it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned managed objects are released only on an explicit Dispose call (disposing True). On
        ' the finalizer path they may already have been collected, so they are left alone.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs last and on both paths, so the base XtraForm still releases its own resources after
        ' the component container is gone.
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' WithEvents lets methods with Handles clauses on these fields receive their events, and
    ''' reassigning a field moves those handlers to the new object.
    ''' </summary>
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
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColHoraExclusao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' Each menu-item field needs its own WithEvents declaration so that a Handles clause can bind
    ''' to its events, as with the buttons above.
    ''' </summary>
    Friend WithEvents PbMenuRecarrega As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem

End Class
