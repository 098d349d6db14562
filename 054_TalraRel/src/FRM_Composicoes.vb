' A DevExpress XtraForm for working with product compositions, holding its controls, menu and
' state. A bar menu offers operations, copy, delete, cancel and print commands, and a grid with
' group, subgroup, code, product, purchase price and unit columns sits beside product entry
' fields. The constructor builds the controls, and Dispose releases the component container and
' then the base form. Form-level flags, the chosen quantity and lists of compositions are kept as
' private fields.
Partial Public Class FRM_Composicoes
    Inherits DevExpress.XtraEditors.XtraForm

    Private FrmOpen As Boolean = True

    Private FrmBloked As Boolean = False

    ''' <summary>
    ''' The BarManager owns the menu bar and its items and uses the dock controls below to place the
    ''' bar along the form's edges.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesCusto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCopiarProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCopiarLoja As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Repository items are shared editor settings that grid columns or bar items can point to,
    ''' rather than controls placed on the form.
    ''' </summary>
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuOperacoesCopiar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesCopiarLoja As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Variavel responsáve por determinar qdd de produtos todo que está sendo escolhido no ComposicaoForm 
    ''' </summary>
    Private FrmQuantidade As String

    ''' <summary>
    ''' Lista de composições não encontrada 
    ''' </summary>
    Private listaComposicaoNaoEncontrada As New List(Of Composicao)

    ''' <summary>
    ''' The initializer runs when the form is constructed, before InitializeComponent, so this field
    ''' already holds a Composicao object when any other form code first reads it.
    ''' </summary>
    Private produtoComposicao As New Composicao()

    ''' <summary>
    ''' Designer-created components that need disposing are added to this container, and Dispose
    ''' frees them through it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GBoxContaSelecionada As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPrecoCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents txtUnidadeCompra As Controles.TextoNumerico
    Friend WithEvents lblUnCompra As System.Windows.Forms.Label
    Friend WithEvents txtGrupo As Controles.TextoNumerico
    Friend WithEvents lblSubgrupo As System.Windows.Forms.Label
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico

    ''' <summary>
    ''' InitializeComponent must run before any event handler or other code touches the WithEvents
    ''' controls declared above, since they are created there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on an explicit Dispose, where disposing is True, and only when
        ' the container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own resources are released even when
        ' there is no container.
        MyBase.Dispose(disposing)
    End Sub

End Class
