' Declares a DevExpress XtraForm with a constructor that builds its controls through
' InitializeComponent and a Dispose override that releases the components container. It also holds
' the form's WithEvents fields: grids with their views and columns, date and check editors,
' Stimulsoft outlook panels and buttons, and PowerButton menu items. Four instance fields start
' with fixed defaults: two Booleans and two empty strings.
Imports DevExpress.Utils.Menu

Imports Controles.Utilitarios

Imports ClassesSelleRioNet.Negocios
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering


Partial Public Class FRM_Relatorio_Reducao_Z
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Dim at class level makes a field Private, so these four fields behave like ExpandirLojas and
    ''' each open instance of the form keeps its own copy.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    Private ExpandirLojas As Boolean = True

    Dim SelecaoLojas As String = ""

    Dim SelecaoLojasC As String = ""

    ''' <summary>
    ''' InitializeComponent must run before any code uses the WithEvents controls, because they stay
    ''' Nothing until it creates them and attaches their handlers.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, meaning Dispose was called
        ' explicitly and not from finalization.
        If disposing Then
            ' components stays Nothing when no container-tracked component was created, and this
            ' check keeps Dispose from failing in that case.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is True, so the XtraForm always releases its
        ' own window resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new instance to one
    ''' of these fields moves its handlers to that instance.
    ''' </summary>
    Friend WithEvents chkApenasManual As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColManual As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNumeroECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkLoja As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColDataMovimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNumeroSerieECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkApenasNaoManual As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkNSerieECF As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' GridControl2 displays GridView1, whose columns are the Col fields declared in this list.
    ''' </summary>
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' GridControlLojas is a second grid, separate from GridControl2, and it uses GridView5 with
    ''' the GridColumn2 to GridColumn6 columns.
    ''' </summary>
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
    ''' <summary>
    ''' txtDataInicio and txtDataFim are DevExpress DateEdit controls that take a start date and an
    ''' end date.
    ''' </summary>
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' These PowerButtonMenuItem fields are menu entries, and the three Exporta entries that follow
    ''' add Excel, HTML and TXT choices.
    ''' </summary>
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColDataImportacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataOperacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCRZ As DevExpress.XtraGrid.Columns.GridColumn
End Class
