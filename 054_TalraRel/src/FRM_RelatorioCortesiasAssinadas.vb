' Holds the state flags and control fields of a DevExpress XtraForm with a bar manager of
' sub-items and buttons, several grids with their columns and repository editors, Stimulsoft
' outlook panels and buttons, two date editors and four check boxes. Every control field is
' declared WithEvents, so a handler that names one in a Handles clause is attached when the field
' is assigned and detached when it is replaced or set to Nothing. The constructor runs
' InitializeComponent. Dispose releases the components container only on an explicit dispose, and
' then always hands over to the base form.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Biblioteca
Imports ClassesMisterChefNet.PrintReports
Imports ClassesMisterChefNet
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports RenroNex
Imports Stimulsoft.Report

Partial Public Class FRM_RelatorioCortesiasAssinadas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"
    ''' <summary>
    ''' Form-level fields keep their values between event handlers for the lifetime of the instance.
    ''' MarcarTodos starts False and ExpandirLojas starts True.
    ''' </summary>
    Dim MarcarTodos As Boolean = False
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' PodeFechar has no initializer, so it holds the Boolean default False until something assigns
    ''' it.
    ''' </summary>
    Dim PodeFechar As Boolean
    ''' <summary>
    ''' TipoRelatorio is the only Public state field, so code holding a reference to the form can
    ''' set it before or after showing it. As a String with no initializer it stays Nothing until
    ''' set. The VB = operator treats Nothing as equal to an empty string, but members such as
    ''' Length would throw on Nothing.
    ''' </summary>
    Public TipoRelatorio As String
    ''' <summary>
    ''' Both selection strings start as empty strings rather than Nothing. Code can therefore append
    ''' to them, or call string members on them, before any assignment without a Nothing check.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
#End Region

    ''' <summary>
    ''' Container for components that need disposing along with the form. Dispose checks it for
    ''' Nothing, so disposal still succeeds when no such component was ever added.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets code anywhere in the same assembly reach these controls directly.
    ''' WithEvents turns each field into a property that rewires Handles-clause handlers on every
    ''' assignment.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeCortesiaAssinada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExcelValores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcelProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuHtmlValores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuHtmlProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTxtValores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTxtProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeComissao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSelecionaTodosProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTxt As DevExpress.XtraBars.BarSubItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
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
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCupom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkEmAberto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkTotalizado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkCreditos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColCodExterno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTipoCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColClienteProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCupomProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLojaCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblFim As System.Windows.Forms.Label
    Friend WithEvents lblInicio As System.Windows.Forms.Label
    Friend WithEvents ColMovimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkDetalhado As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Every WithEvents control field above is Nothing until assigned. Code added here that touches
    ''' a control must therefore come after the InitializeComponent call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True when the call comes through Dispose() and False when it comes from the
    ''' finalizer. Other managed objects, such as the components container, are released only in the
    ''' first case, since during finalization they may already have been collected.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form can release its own resources, including its window
        ' handle and child controls. Leaving it out would stop that cleanup.
        MyBase.Dispose(disposing)
    End Sub

End Class
