' Report form built on a DevExpress XtraForm that declares its private state fields and its
' designer-managed controls: a bar menu with print and Excel, HTML and text export items, a grid
' with its views and repository editors, and a Stimulsoft outlook bar whose panels hold stores and
' period. The constructor builds the controls through InitializeComponent, and Dispose releases
' the component container before handing off to the base form.
Imports RenroNex
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls


Partial Public Class FRM_Relatorio_Fluxo_Pessoa
    Inherits DevExpress.XtraEditors.XtraForm

#Region " procedimentos "

    ''' <summary>
    ''' Boolean flags start as False, True and True, and the selection strings start empty rather
    ''' than Nothing.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    Private ArmazenaExpandeLoja As Boolean = True
    Private SelecaoLojaC As String = ""
    Private SelecaoLoja As String = ""
    Private CarregandoTela As Boolean = True
    ''' <summary>
    ''' These two have no initializer, so they hold Nothing, not an empty string, until assigned.
    ''' </summary>
    Private ArmazenaDataExporta As String
    Private ArmazenaLojaExporta As String

#End Region

    ''' <summary>
    ''' Declaring controls WithEvents lets Handles clauses bind to them, and the binding follows the
    ''' field if it is reassigned.
    ''' </summary>
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTxt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' InitializeComponent must run first, otherwise every WithEvents control field stays Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose (disposing True) and only when it
        ' exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, including finalization, so the form's own resources
        ' are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
