' Defines the form's partial class: the fields holding its state, the constructor, the disposal
' override and the WithEvents references to its grids, panels, labels and menu bar. The
' constructor runs InitializeComponent, and Dispose releases the designer's component container
' before handing off to the base form. The fields and controls are shared by the rest of the
' class.
Imports Stimulsoft.Report
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports MisterChef_preto_e_branco
''' <summary>
''' Relatório de Produtos Vendidos.
''' </summary>
Partial Public Class FRM_Relatorio_Produto_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The two expand and loading flags start True and the two "all" button flags start False, so
    ''' code reading them before any user action sees these defaults.
    ''' </summary>
    Dim ArmazenaExpandeLoja As Boolean = True
    ''' <summary>
    ''' Both selection strings start at the shared Nullo value rather than Nothing.
    ''' </summary>
    Dim SelecaoLojaC As String = Nullo
    Dim SelecaoLoja As String = Nullo
    Dim CarregandoTela As Boolean = True
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String
    ''' <summary>
    ''' Created together with the form, so it starts empty rather than Nothing.
    ''' </summary>
    Dim arraySelectedRows As New ArrayList()
    Dim btnTodasLojas As Boolean = False
    Dim btnTodosSubgrupos As Boolean = False

    ''' <summary>
    ''' The WithEvents control fields below stay Nothing until they are assigned, so no code may use
    ''' them before InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is True only on an explicit Dispose call, not during finalization,
        ' and components can be Nothing when no designer components were created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, so the base form still releases its own resources when components is
        ' Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause follows the field, and assigning a
    ''' new control moves the handlers to it.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewLojas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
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
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
End Class
