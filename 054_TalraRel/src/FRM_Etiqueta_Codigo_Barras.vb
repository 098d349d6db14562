' Declares a DevExpress form with a menu bar, a grid with product and quantity columns, text
' inputs and a combo box. It also holds class-level DataSet and DataTable pairs and a DataRow that
' the form's code shares. The constructor builds the controls through InitializeComponent, and
' Dispose releases the components container before handing off to the base form. Each control
' field is declared WithEvents, so methods of the class can bind to its events with Handles
' clauses.
Imports DevExpress.XtraReports.UI, System.Drawing.Printing, Util.Metodos

Partial Public Class FRM_Etiqueta_Codigo_Barras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Dim at class level makes this and the following fields Private. An uninitialized Boolean
    ''' starts as False.
    ''' </summary>
    Dim PodeFechar As Boolean
    ''' <summary>
    ''' Each DataSet is paired with a DataTable field. Both stay Nothing until the form's code
    ''' assigns them, so any read before then must check for Nothing.
    ''' </summary>
    Dim DataSet_Estoque As DataSet
    Dim DataTable_Estoque As DataTable
    Dim DataSet_Estoque_Destino As DataSet
    Dim DataTable_Estoque_Destino As DataTable
    Dim DataSet_Transferencia As DataSet
    Dim DataTable_Transferencia As DataTable
    Dim DataSet_Fornecedores As DataSet
    Dim DataTable_Fornecedores As DataTable
    ''' <summary>
    ''' Holds one DataRow at a time. It is shared across the form's methods rather than passed
    ''' between them, so whichever method sets it last determines what the others see.
    ''' </summary>
    Dim ItemDataRow As DataRow
    ''' <summary>
    ''' A fixed backslash-separated key path. It is the only field given a value at declaration, so
    ''' it is set before the constructor body runs.
    ''' </summary>
    Dim regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"
    ''' <summary>
    ''' Removing WithEvents from a control field breaks any Handles clause that names that field.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGerarIntervalo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelaTudo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuCadastros As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCadastroProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroGrupoSubgrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboEtiqueta As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnMenuCancelaLinha As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Declared Private and named differently from the Dim fields above, but it behaves the same
    ''' way. It starts as Nothing.
    ''' </summary>
    Private DataTABLE_Pedido As DataTable
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run first so every WithEvents control field is created before the
    ''' form or its handlers touch it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call. On the finalizer path
        ' (disposing False), the managed objects they hold may already have been collected. The
        ' Nothing check covers forms that never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always releases its own handle and resources.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The grid and its views are WithEvents like the menu items, so grid events can be handled by
    ''' name.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColPreço As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents txtPrecoCompra As Controles.TextoNumerico
    Friend WithEvents lblPrecoCompra As System.Windows.Forms.Label
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ColQtdeTransferencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEtiqueta As System.Windows.Forms.Label
    Friend WithEvents txtQtdeLinhas As Controles.TextoNumerico
    Friend WithEvents lblQtdeLinhas As System.Windows.Forms.Label
    Friend WithEvents lblCodigoInicial As System.Windows.Forms.Label
    Friend WithEvents txtCodigoInicial As Controles.TextoNumerico
End Class
