' Declares the controls and per-instance state of a DevExpress form for a monthly product purchase
' report. It holds a grid with one column for each month from Jan to Dez plus a total column, a
' grid of stores, check boxes for bonified and non-bonified items, start and end period inputs,
' and menu buttons named for printing and for exporting to Excel, HTML and text. The constructor
' builds the controls through InitializeComponent. Dispose releases the components container
' before handing off to the base form.
Imports TorneVan
Imports Pelvatra.PowerTouch
Imports DevExpress.XtraGrid.Views.Database
Imports Stimulsoft.Controls
Imports Stimulsoft.Base.Dialogs
Imports Stimulsoft.Base.Enums
Imports System.Data.SqlClient
Imports Util.UtilData


Partial Public Class FRM_RelatorioComprasProdutosMensal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The month columns are declared out of calendar order. Declaration order does not set grid
    ''' display order, so each column's placement must come from its own setup. WithEvents lets
    ''' Handles clauses bind to any of these fields.
    ''' </summary>
    Friend WithEvents ColunaJul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAgo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaSet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJun As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaOut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDez As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuImprimeCompras As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ChkNaoBonificados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents ColunaAbr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColunaMar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ColunaFev As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChkBonificados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonInfosExtras As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonBusca As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' txtDataInicio is a NumericUpDown while txtDataFim is a DateEdit. The start value is
    ''' therefore a Decimal, not a date, and code that compares or combines the two must convert it
    ''' first.
    ''' </summary>
    Friend WithEvents txtDataInicio As System.Windows.Forms.NumericUpDown
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' MarcarTodos starts False and ExpandirLojas starts True. PodeFechar has no initializer, so
    ''' Visual Basic gives it False.
    ''' </summary>
    Private MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True
    Private PodeFechar As Boolean
    ''' <summary>
    ''' Both store selection strings start empty rather than Nothing, so length checks and
    ''' comparisons with empty text hold before any store has been chosen.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""

    ''' <summary>
    ''' These three data fields start as Nothing and must be assigned before any member of them is
    ''' read, or a NullReferenceException follows.
    ''' </summary>
    Private DS_Balancete As DataSet
    Private LinhaDataRow As DataRow
    Private DataTable_Balancete As DataTable

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each form instance builds its own appearance: red foreground, an empty background and an
    ''' Arial 8 bold font.
    ''' </summary>
    Dim footerApp As New DevExpress.Utils.AppearanceDefault(Color.Red, Color.Empty, New Font("Arial", 8, FontStyle.Bold))

    ''' <summary>
    ''' Every WithEvents control field stays Nothing until InitializeComponent runs, so this call
    ''' must come before any other use of the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, not on a finalizer pass where
        ' disposing is False. The Nothing check covers a form whose designer never created the
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both branches, so XtraForm always releases its own window and
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
