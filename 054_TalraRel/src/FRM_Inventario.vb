' Declares the state and the designer-managed controls of a DevExpress XtraForm, and holds no
' logic of its own. Two DataSet and two DataTable fields, plus a single shared DataRow, carry the
' form's data. A few scalar fields keep flags and values between event handlers. The visible
' screen is made of a bar menu managed by a BarManager, a GridControl with its columns and in-cell
' repository editors, lookup and combo editors, and a set of labelled numeric text inputs.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class FRM_Inventario
  Inherits DevExpress.XtraEditors.XtraForm

#Region " Declarações de Variaveis "
  ''' <summary>
  ''' Private fields live as long as the form instance, so every method of the class reads and
  ''' writes the same copies; these data holders are Nothing until some code assigns them.
  ''' </summary>
  Private dsE As System.Data.DataSet
  Private dtE As System.Data.DataTable
  Private dsI As System.Data.DataSet
  Private dtI As System.Data.DataTable
  ''' <summary>
  ''' A single row reference shared by all methods, so it points at whichever row was last assigned.
  ''' </summary>
  Private dr As System.Data.DataRow
  Private regKey As String
  ''' <summary>
  ''' Starts as False, the Boolean default, until code sets it.
  ''' </summary>
  Private Pergunta_Imp_Exp_Contagem As Boolean
  Private InventarioAtual As String
  ''' <summary>
  ''' Until assigned this holds the Date default, midnight of 1 January of year 1, and not the
  ''' current date.
  ''' </summary>
  Private dataInventario As Date

#End Region

#Region " Windows Form Designer generated code "
  ''' <summary>
  ''' Owns the menu bar and its items; the four BarDockControl fields below are the dock areas it
  ''' uses along the form's edges.
  ''' </summary>
  Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
  Friend WithEvents barMenu As DevExpress.XtraBars.Bar
  Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
  ''' <summary>
  ''' Declaring items WithEvents lets Handles clauses attach to them, and assigning a new object to
  ''' such a field moves the handlers to that new object.
  ''' </summary>
  Friend WithEvents btnMenuOperacoesSalvar As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuOperacoesGravar As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
  Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
  Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
  Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
  Friend WithEvents imlMenu As System.Windows.Forms.ImageList
  ''' <summary>
  ''' Repository items are editor definitions that grid columns reference, so one definition can
  ''' serve many cells.
  ''' </summary>
  Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
  Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
  ''' <summary>
  ''' A DefaultLookAndFeel component applies its skin settings to DevExpress controls that use the
  ''' default look and feel.
  ''' </summary>
  Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
  Friend WithEvents btMenuImpressos As DevExpress.XtraBars.BarSubItem
  Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
  Friend WithEvents btnMenuCadastros As DevExpress.XtraBars.BarSubItem
  Friend WithEvents btnMenuCadastroEstoque As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuCadastroComposicoes As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuCadastroProdutos As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuCadastroGrupoSubgrupo As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuOperacoesSelecionaInventarioPendente As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuSelecionaProdutos As DevExpress.XtraBars.BarSubItem
  Friend WithEvents btnMenuOperacoesSelecionarGrupos As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuOperacoesSelecionarSubgrupos As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuOperacoesSelecionarFornecedores As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuOperacoesSelecionarPeriodicidade As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuOperacoesCancelamento As DevExpress.XtraBars.BarSubItem
  Friend WithEvents btnMenuOperacoesCancelamentoLinha As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents btnMenuOperacoesCancelamentoTotal As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
  Friend WithEvents chkPorUNDCompra As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents btnAdicionar As DevExpress.XtraEditors.SimpleButton
  ''' <summary>
  ''' A ComboBoxEdit takes its choices from its own item list, while the LookUpEdit below draws rows
  ''' from a bound data source.
  ''' </summary>
  Friend WithEvents cboMotivoInventario As DevExpress.XtraEditors.ComboBoxEdit
  Friend WithEvents cboEstoque As DevExpress.XtraEditors.LookUpEdit
  Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
  Friend WithEvents btnMenuExportarTXT As DevExpress.XtraBars.BarButtonItem
  ''' <summary>
  ''' Int16 starts at 0 and holds values from -32768 to 32767.
  ''' </summary>
  Private statusInventario As Int16
  ''' <summary>
  ''' Container into which the designer places components that are not controls, so they can be
  ''' disposed together with the form.
  ''' </summary>
  Private components As System.ComponentModel.IContainer
  ''' <summary>
  ''' The grid control displays its data through a view; GridView2 and GridView3 are view objects
  ''' that the control can host.
  ''' </summary>
  Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
  Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
  ''' <summary>
  ''' In-cell dropdown editor that lists values from its own data source.
  ''' </summary>
  Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
  Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ColFornecedor As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents lblFornecedor As System.Windows.Forms.Label
  Friend WithEvents txtGrupo As Controles.TextoNumerico
  Friend WithEvents txtSubgrupo As Controles.TextoNumerico
  Friend WithEvents lblGrupo As System.Windows.Forms.Label
  Friend WithEvents lblSubgrupo As System.Windows.Forms.Label
  Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
  Friend WithEvents txtNomeProduto As Controles.TextoNumerico
  Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
  Friend WithEvents txtPrecoCompra As Controles.TextoNumerico
  Friend WithEvents lblPrecoCompra As System.Windows.Forms.Label
  Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
  Friend WithEvents txtFornecedor As Controles.TextoNumerico
  Friend WithEvents txtUnidadeCompra As Controles.TextoNumerico
  Friend WithEvents txtFator As Controles.TextoNumerico
  Friend WithEvents lblFator As System.Windows.Forms.Label
  Friend WithEvents lblUnCompra As System.Windows.Forms.Label
  Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
  ''' <summary>
  ''' Separate repository editors for dates, plain text and calculator input let each column get a
  ''' suitable in-cell editor.
  ''' </summary>
  Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
  Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
  Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
  Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  ''' <summary>
  ''' Grid columns ColQtdeAtual and ColDiferenca, along with the numeric inputs below, are only
  ''' declared here; their binding and values are set elsewhere in the class.
  ''' </summary>
  Friend WithEvents ColQtdeAtual As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ColDiferenca As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents txtQuantidadeContada As Controles.TextoNumerico
  Friend WithEvents txtQuantidadeAtual As Controles.TextoNumerico
  Friend WithEvents Label3 As System.Windows.Forms.Label

#End Region

End Class
