' Declares one part of a DevExpress form whose fields hold its controls: a bar menu with print,
' Excel, HTML and TXT export and exit items, Stimulsoft outlook panels for a period and a combo
' filter, a filter button, and grid views with columns for a check mark, store and combo codes,
' description, total value and sale date. The constructor builds these controls through
' InitializeComponent, which must run before any field is used. Dispose releases the component
' container they register with. The whole class compiles only when the symbol _MisterPAF is not
' defined.
#If Not _MisterPAF Then

Imports System.Data.SqlClient
Imports SelleRioBanco.SellerioBanco
Imports SelleRioControlesWin
Imports SelleRioClasses.Momento
Imports SelleRioClasses.Telas
Imports SelleRioHelpers

Imports SelleRioHelpers.Utils
Imports DevExpress.XtraCharts
Imports System.Drawing.Imaging
Imports DevExpress.Utils
Imports DevExpress.Data.Summary
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Partial Public Class FRM_Relatorio_Combos_Vendidos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Field initializers run before the constructor body, so every new form starts with this flag
    ''' False and ArmazenaExpandeLoja True.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    Private ArmazenaExpandeLoja As Boolean = True

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls with Handles clauses. Each field stays
    ''' Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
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
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents ColValorTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataVenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OutlookPanelCombos As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents ColCheckFiltro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoLojaFiltro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoComboFiltro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ColDscComboFiltro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList

    ''' <summary>
    ''' Starts True on every new instance, before the constructor calls InitializeComponent.
    ''' </summary>
    Private CarregandoTela As Boolean = True

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Handlers bound with Handles start firing only once InitializeComponent assigns their
    ''' WithEvents fields.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call passes disposing as True. A finalizer call skips the
        ' container because its components may already be finalized.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not the container was disposed, so the form's own handle
        ' and resources are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
#End If
