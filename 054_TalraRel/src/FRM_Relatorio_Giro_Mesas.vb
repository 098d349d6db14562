' Declares the fields of a DevExpress XtraForm: a few state flags and selection strings, plus
' WithEvents references to its menu bar, grids, panels, buttons and labels from DevExpress,
' Stimulsoft and Windows Forms. The constructor runs InitializeComponent, which assigns these
' control fields. Disposal releases the components container before handing off to the base form.
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesMisterChefNet.Negocios
Imports ClassesMisterChefNet.Entidades
Imports RenroNex.Extensoes


Partial Public Class FRM_Relatorio_Giro_Mesas
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Both flags start with fixed values, False and True, so whatever reads them first sees these
    ''' defaults until some event handler changes them.
    ''' </summary>
    Private MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Dim at class level gives Private access, so these two strings are fields of each form
    ''' instance, just like the flags around them.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    ''' <summary>
    ''' Starts True when the form is constructed and stays True until code on the form sets it
    ''' otherwise.
    ''' </summary>
    Private CarregandoTela As Boolean = True

    ''' <summary>
    ''' Each WithEvents field moves its Handles-bound handlers with it: assigning a new control
    ''' detaches them from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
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
    Friend WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarExcelComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarExcelProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarHtmlComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtmlProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarTXTComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXTProdutos As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents fields hold live controls before any
    ''' handler can fire.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The components container is released only when disposing is True, meaning it was called
    ''' through Dispose rather than from finalization, and only if it was created. MyBase.Dispose
    ''' runs in every case.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Variaveis Windows Form"

    ''' <summary>
    ''' Holds the non-control components owned by the form; Dispose releases them through this
    ''' container.
    ''' </summary>
    Private components As IContainer

    Friend WithEvents PanelControl1 As PanelControl
    Friend WithEvents GridControl2 As GridControl
    Friend WithEvents GridView1 As GridView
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
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl

#End Region

End Class
