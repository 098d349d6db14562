' Holds the state and controls of a DevExpress XtraForm: flags and selection strings with fixed
' starting values, a list for selected rows, and the bar menu, grids, labels and Stimulsoft
' outlook panel the form shows. The constructor builds the controls through InitializeComponent,
' and Dispose releases the component container before handing off to the base form.
Partial Public Class FRM_Relatorio_ProdutoHappyHour_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' ArmazenaExpandeLoja and CarregandoTela start as True, while btnTodasLojas and
    ''' btnTodosSubgrupos start as False, so code that reads them before assigning them sees these
    ''' values.
    ''' </summary>
    Private ArmazenaExpandeLoja As Boolean = True
    Private SelecaoLojaC As String = FuncoesDados.Nullo
    ''' <summary>
    ''' Both selection strings start as FuncoesDados.Nullo rather than being left as Nothing.
    ''' </summary>
    Private SelecaoLoja As String = FuncoesDados.Nullo
    Private CarregandoTela As Boolean = True
    ''' <summary>
    ''' ArmazenaDataExporta and ArmazenaLojaExporta have no initializer, so they stay Nothing until
    ''' assigned.
    ''' </summary>
    Private ArmazenaDataExporta As String
    ''' <summary>
    ''' Every WithEvents field is Nothing until InitializeComponent assigns it, and any Handles
    ''' clauses for it attach only at that assignment.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private ArmazenaLojaExporta As String
    ''' <summary>
    ''' The list is created with the form and starts empty.
    ''' </summary>
    Private arraySelectedRows As ArrayList = New ArrayList
    Private btnTodasLojas As Boolean = False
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
    Private btnTodosSubgrupos As Boolean = False

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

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

    ''' <summary>
    ''' InitializeComponent has to run first so the controls exist before anything else uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is False when called from finalization, where managed components must
        ' not be touched, and components may be Nothing if the container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases so the XtraForm releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
