' Declares the controls and starting state of a DevExpress form, and releases its component
' container when the form is disposed. The form's fields include a bar manager with menu and
' export items, several grids with their views and repository editors, Stimulsoft outlook panels
' and buttons, labels and a picture box. There are also a few plain flags and strings with fixed
' starting values. The constructor builds the controls, and Dispose frees the container before
' handing off to the base form.
Imports ClassesMisterChefNet.ModuleSistema
Imports ClassesMisterChefNet.ModuleRelatorios
Imports RenbeTia.MontarCombos
Imports Stimulsoft.Controls
Imports DevExpress.XtraPrinting
Imports ValneLiaModulosDasImpressorasBematech

Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class FRM_Relatorio_Faturamento_Periodo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The two flags start with opposite values, False and True, so each one has a defined state
    ''' before any code assigns it.
    ''' </summary>
    Private ClickMarcado As Boolean = False
    Private ExpandirLojas As Boolean = True

    ''' <summary>
    ''' Both selection strings start empty rather than Nothing, so members such as Length or Trim
    ''' can be called on them without a null check.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""

    ''' <summary>
    ''' Because these fields are declared WithEvents, Handles clauses can bind to them, and
    ''' assigning a new instance moves those handlers over automatically.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' The bar manager hosts barMenu, and the four BarDockControl fields are the dock areas where
    ''' its bars can attach.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeFaturamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeComissao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuImprimeFaturamento40Col As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Starts True, so this state holds from construction until some code sets it otherwise.
    ''' </summary>
    Private CarregandoTela As Boolean = True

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

    ''' <summary>
    ''' InitializeComponent has to run first, because every WithEvents control field stays Nothing
    ''' until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose and only when the field is not
        ' Nothing, since it has no initializer in this class.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path after the container is handled, so the form's own
        ' resources are released whether disposing is True or False.
        MyBase.Dispose(disposing)
    End Sub

End Class
