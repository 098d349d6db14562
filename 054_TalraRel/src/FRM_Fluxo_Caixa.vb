' Declares a DevExpress XtraForm with its state flags, selection counters, data holders and
' WithEvents references to labels, bar menu items, a grid with its views and in-cell editors.
' Construction runs the base form constructor, then the field initializers, then
' InitializeComponent, so the default values set here are in place before any control is created.
' Disposal releases the components container first and always passes control on to the base form's
' Dispose.
Partial Public Class FRM_Fluxo_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' VB string literals treat backslashes as ordinary characters, so this path keeps single
    ''' separators without escaping.
    ''' </summary>
    Private regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"

    ''' <summary>
    ''' These three flags start True while PodeFechar below has no initializer and so starts False.
    ''' </summary>
    Private ExpandirLojas As Boolean = True
    Private MarcarTodos As Boolean = True
    Private MarcarTodos2 As Boolean = True
    Private PodeFechar As Boolean

#Region " Imports "

    ''' <summary>
    ''' Selection state starts at zero and empty strings rather than Nothing, so string members can
    ''' be called on the two selection fields without a null check.
    ''' </summary>
    Private InicioTela As Boolean = False
    Private NumeroLojasSelecionadas As Integer = 0
    Private SelecionouLojas As Boolean = False
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""

    ''' <summary>
    ''' These data holders have no initializer and stay Nothing until assigned, so code reading them
    ''' must run after they are filled.
    ''' </summary>
    Private DataSet_Cotacao As System.Data.DataSet
    Private DataTable_Cotacao As System.Data.DataTable
    Private DataSet_Fornecedores As System.Data.DataSet
    Private DataTable_Fornecedores As System.Data.DataTable
    Private ItemDataRow As System.Data.DataRow
    ''' <summary>
    ''' Dim at class level is Private. This is an appearance with white text and a light coral
    ''' background shading diagonally to red, with no border colour. It is built once per form
    ''' instance.
    ''' </summary>
    Dim DestaqueAtraso As DevExpress.Utils.AppearanceDefault = New DevExpress.Utils.AppearanceDefault(System.Drawing.Color.White, System.Drawing.Color.LightCoral, System.Drawing.Color.Empty, System.Drawing.Color.Red, System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)

#End Region

    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimefluxo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtmlComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXTComissoes As DevExpress.XtraBars.BarButtonItem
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
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTXT As DevExpress.XtraBars.BarButtonItem


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The field initializers above run between MyBase.New and InitializeComponent.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not on the finalizer path.
        ' The Nothing check covers a form whose container was never created.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs for both values of disposing so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Calculadora and EditaCalculadora are two separate calculator editors.
    ''' </summary>
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit


#End Region

End Class
