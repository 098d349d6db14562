' Declares the fields and disposal logic of a DevExpress form for the "Demonstrativo de Resultado
' (DRE)" report. It holds data set, table and row slots, flags and selection strings with fixed
' starting values, and the WithEvents controls the form works through. Those controls include a
' store grid, a year spinner, a filter button, print and export menu items, and a report grid with
' description, type and per-month columns. The constructor runs InitializeComponent, and Dispose
' frees the component container before the base form is torn down.
Imports MisterChef.Util
Imports MisterChef.SegurancaMisterChef

Imports MisterChefHelpers
Imports MisterChef

Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public Class FRM_Relatorio_DRE
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent has to run first, because any setup added after it relies on the
    ''' controls already existing.
    ''' </summary>
    Public Sub New()

        ' Essa chamada é requerida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().

    End Sub

    ''' <summary>
    ''' These three stay Nothing until code assigns them, so any read before loading data would
    ''' raise a null reference.
    ''' </summary>
    Dim dsR As DataSet
    Dim drR As DataRow
    Dim dtR As DataTable

    ''' <summary>
    ''' Both expand flags start as True, so the first toggle through them goes from expanded to
    ''' collapsed.
    ''' </summary>
    Dim ExpandeLoja As Boolean = True
    Dim ExpandeRelatorio As Boolean = True
    ''' <summary>
    ''' The selection strings start empty rather than Nothing, so they can be concatenated or
    ''' compared before any store is chosen.
    ''' </summary>
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    ''' <summary>
    ''' Unlike the selection strings, the export strings have no initializer and start as Nothing.
    ''' </summary>
    Dim ExportaData As String
    Dim ExportaLoja As String
    ''' <summary>
    ''' Starts True so code can tell the form is still loading; it must be set to False once loading
    ''' finishes.
    ''' </summary>
    Dim FrmLoading As Boolean = True

    ''' <summary>
    ''' Declaring these WithEvents lets methods attach to their events through Handles clauses.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents chkIncluirProdutosCompostoCMV As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' The report title is kept in one field so every use of it shows the same text.
    ''' </summary>
    Dim NomeRelatorio As String = "Demonstrativo de Resultado (DRE)"

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, so it is checked before being disposed; it is
        ' only released on an explicit dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's Dispose is always called, whichever branch ran above.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The panel, outlook bar and period panel come from the Stimulsoft control library, while the
    ''' grids and editors come from DevExpress.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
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
    Friend WithEvents gcLoja As DevExpress.XtraGrid.GridControl
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    ''' <summary>
    ''' A NumericUpDown holds the year, so only a number can be entered there.
    ''' </summary>
    Friend WithEvents cbAno As System.Windows.Forms.NumericUpDown
    Friend WithEvents ColunaDescricao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    ''' <summary>
    ''' Each month in the report grid has its own column, declared in calendar order.
    ''' </summary>
    Friend WithEvents ColunaJaneiro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaFevereiro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMarco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAbril As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMaio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJunho As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaJulho As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAgosto As DevExpress.XtraGrid.Columns.GridColumn
End Class
