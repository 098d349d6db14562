' Declares the fields and controls of a DevExpress XtraForm for the report titled "Demonstrativo
' de Resultado (DRE)". The report data lives in a DataSet, a DataTable and a DataRow, alongside
' expansion flags, store-selection strings, export strings and a loading flag. The controls
' include PowerTouch buttons and menu items, Stimulsoft outlook and button controls, DevExpress
' grids and month columns, and a year selector. The constructor builds the controls, and Dispose
' releases the component container before handing off to the base form.
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views
Imports Pelvatra.PowerTouch
Imports DevExpress
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Drawing

Partial Public Class FRM_Relatorio_DRE
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' dsR, drR and dtR have no initializer, so they are Nothing until assigned, and any read
    ''' before then must allow for that.
    ''' </summary>
    Private dsR As DataSet
    Private drR As DataRow
    Private dtR As DataTable

    ''' <summary>
    ''' Both expansion flags start as True.
    ''' </summary>
    Dim ExpandeLoja As Boolean = True
    Dim ExpandeRelatorio As Boolean = True

    ''' <summary>
    ''' The selection strings start as empty strings rather than Nothing, so they can be
    ''' concatenated or compared straight away.
    ''' </summary>
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""

    ''' <summary>
    ''' ExportaData and ExportaLoja have no initializer and stay Nothing until assigned.
    ''' </summary>
    Dim ExportaData As String
    Dim ExportaLoja As String
    ''' <summary>
    ''' FrmLoading starts as True when the form is created.
    ''' </summary>
    Dim FrmLoading As Boolean = True
    Dim NomeRelatorio As String = "Demonstrativo de Resultado (DRE)"

    ''' <summary>
    ''' Holds the components that Dispose releases; it may be Nothing, which is why Dispose checks
    ''' it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach handlers to these fields, and assigning a new control
    ''' to a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents gcLoja As DevExpress.XtraGrid.GridControl
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents cbAno As System.Windows.Forms.NumericUpDown
    Friend WithEvents ColunaDescricao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ColunaJaneiro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaFevereiro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMarco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAbril As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMaio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJunho As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJulho As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAgosto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaSetembro As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' InitializeComponent must run before anything else here so the control fields are no longer
    ''' Nothing when other code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, and only then may other managed
        ' objects such as components be released.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs on both paths so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub
End Class
