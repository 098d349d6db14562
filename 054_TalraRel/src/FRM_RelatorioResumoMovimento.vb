' Declares the state and controls of a DevExpress XtraForm: text date bounds, period and store
' selection strings, two toggle flags, decimal totals, and slots for a DataSet, DataRow and
' DataTable. It also declares WithEvents references to a bar menu with print, export and exit
' buttons, a store grid with its views and columns, two date editors, filter and mark-all buttons,
' and status labels. The constructor's only step is InitializeComponent, and Dispose releases the
' components container before the base form.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Net.Mail
Imports Util.cUtilitarios
Imports MisterNetECF.cECF
Imports MisterNetECF.NotasFiscais
Imports DevExpress.XtraPrinting
Imports DevExpress.Printing
Imports Stimulsoft.Report
Imports GalreVia


Partial Public Class FRM_RelatorioResumoMovimento
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Period bounds are kept as text rather than Date, and they start as Nothing, unlike the two
    ''' period strings below, which are set to empty.
    ''' </summary>
    Dim DataInicial As String
    Dim DataFinal As String
    Dim PeriodoEscolhido As String = ""
    Dim PeriodoEscolhidoAgrupado As String = ""
    ''' <summary>
    ''' MarcarTodos starts False and ExpandirLojas True; these are the values any code sees before
    ''' something changes them.
    ''' </summary>
    Dim MarcarTodos As Boolean = False
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Both store selection strings start empty, so code that reads them before a selection is made
    ''' gets an empty string rather than Nothing.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    ''' <summary>
    ''' Decimal fields default to 0 until assigned, so totals that are never computed read as zero.
    ''' </summary>
    Dim Deducoes As Decimal

    Dim VendasBrutasProdutos As Decimal
    ''' <summary>
    ''' These object fields stay Nothing until assigned, and any member access before then raises
    ''' NullReferenceException.
    ''' </summary>
    Dim DS_Resumo As DataSet
    Dim LinhaDataRow As DataRow

    Dim DataTable_Resumo As DataTable

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container may be Nothing when no component was added to it, so it is
        ' checked before disposal. When disposing is False, the call comes from the finalizer, and
        ' managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses, and assigning a new
    ''' object to a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeResumo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExcelValores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcelProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuHtmlValores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuHtmlProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeComissao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTxtValores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTxtProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnExportarExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExportarHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExportarTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkAcrescimosNFe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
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
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

#Region "Inicialização"

    ''' <summary>
    ''' InitializeComponent must run before any other code in the form uses the control fields,
    ''' because until then they are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region
End Class
