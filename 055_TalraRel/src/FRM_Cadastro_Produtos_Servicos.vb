' Declares the fields of a DevExpress XtraForm. There are three public Boolean flags, a small set
' of private values kept beside the current ones, and WithEvents references to the form's grids,
' grid views and columns, text inputs, check boxes, combo boxes, outlook panels and touch menu
' items. No methods are declared, so the only ordering comes from the language. Every field takes
' its default (False, 0 or Nothing) when the form is constructed, and each control field stays
' Nothing until something assigns it. Because the control fields are WithEvents, any Handles
' clause bound to one follows whichever instance is currently assigned.
Imports System.Data.OleDb
Imports MisterChefNet
Imports Pelvatra.PowerTouch
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports Controles
Imports Cantina2000
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports TalraRel.SegurancaMisterChef.SegurancaVendas
Imports MisterChefNet.Relatorios_Pedidos
Imports Util.Maquinas
Imports System.Threading.Thread

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Public, so code holding the form instance can set it from outside. As a Boolean it starts as
    ''' False, so if nobody sets them, all three of these flags are off.
    ''' </summary>
    Public insere As Boolean
    Public altera As Boolean
    Public deleta As Boolean

    ''' <summary>
    ''' Held as a Double starting at 0. The declaration puts no bounds on it, so fractional or
    ''' negative values are accepted as they are.
    ''' </summary>
    Private linha As Double
    ''' <summary>
    ''' Both of these Strings start as Nothing, not as an empty string. Comparing them with the
    ''' Visual Basic = operator treats Nothing like "". Calling a method such as Equals or Length on
    ''' them before assignment throws a NullReferenceException.
    ''' </summary>
    Private TributoCompraAnterior As String
    Private TributoAnterior As String
    ''' <summary>
    ''' Grouped with the next two fields as a set of prior values. The Boolean among them starts as
    ''' False, so a prior value of True can only come from an explicit assignment.
    ''' </summary>
    Private PreviousOrdemSubgrupo As String
    Private PreviousMaisVendido As Boolean
    Private PreviousOrdemMaisVendido As String
    ''' <summary>
    ''' Starts as False. Nothing in the declarations changes it, so its value depends entirely on
    ''' later assignments.
    ''' </summary>
    Private finaliza As Boolean
    ''' <summary>
    ''' Container for components that should be disposed with the form. It is Nothing until
    ''' assigned, so any code that disposes it has to test for Nothing first, or the call throws.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Friend scope lets any code in the same assembly reach these controls directly. With
    ''' WithEvents, assigning a new control to a field detaches Handles-based handlers from the old
    ''' control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    ''' <summary>
    ''' Controles.TextoNumerico is the type used both for price-like fields and for plainly textual
    ''' ones such as the product name. The type alone therefore does not tell which kind of input a
    ''' field takes.
    ''' </summary>
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    ''' <summary>
    ''' A DevExpress GridControl displays rows only through a view object. GridView1 to GridView6
    ''' and GridViewComposicao are separate fields, so which view belongs to which grid depends on
    ''' how they are assigned.
    ''' </summary>
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    ''' <summary>
    ''' Repository items are in-place editors that a grid column uses for display and editing. One
    ''' repository item can serve several columns, so a change to its settings affects every column
    ''' that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents OutlookPanelSintegra As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents txtPrecoVenda As Controles.TextoNumerico
    Friend WithEvents txtPrecoCompra As Controles.TextoNumerico
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents lblPrecoVenda As System.Windows.Forms.Label
    Friend WithEvents lblPrecoCompra As System.Windows.Forms.Label
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents lblSubgrupo As System.Windows.Forms.Label
    Friend WithEvents ColunaCodigoProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuCadastroContasFinanceiras As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ColunaSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaEstoque As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaPreco As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Images in an ImageList are looked up by index or key. Reordering or removing images changes
    ''' what any index-based reference shows.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents OutlookPanelTouch As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtTextoBotao As Controles.TextoNumerico
    Friend WithEvents OutlookPanelBalanca As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents txtValidade2 As Controles.TextoNumerico
    Friend WithEvents txtReceita As Controles.TextoNumerico
    Friend WithEvents txtValidade1 As Controles.TextoNumerico
    Friend WithEvents OutlookPanelFiscal As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents txtImposto As Controles.TextoNumerico
    Friend WithEvents txtTextoFiscal As Controles.TextoNumerico
    Friend WithEvents OutlookPanelGeral As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents chkAuditoria As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkCobrarConsumacao As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkCobrarServico As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtCreditosPromoter As Controles.TextoNumerico
    Friend WithEvents txtPontosFidelidade As Controles.TextoNumerico
    Friend WithEvents txtTeclaTerminal As Controles.TextoNumerico
    Friend WithEvents txtQuantidadeMaximaVenda As Controles.TextoNumerico
    Friend WithEvents OutlookPanelEstoque As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents txtQuantidadeMinima As Controles.TextoNumerico
    Friend WithEvents txtUnidadeCompra As Controles.TextoNumerico
    Friend WithEvents txtUnidadeVenda As Controles.TextoNumerico
    Friend WithEvents txtFator As Controles.TextoNumerico
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PButtonTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents OutlookPanelFoto As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Used as the in-place editor for a grid column, a picture edit renders the cell's image data.
    ''' A column using it shows no picture when the cell value is Nothing.
    ''' </summary>
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents colFoto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents PbMenuFocoPesquisa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroFormasPgto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroPlanoContas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents chkProdutoMarkentig As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents cbTributoCompra As Stimulsoft.Controls.StiComboBox
    Friend WithEvents chkExigeObservacao As Stimulsoft.Controls.StiCheckBox

    Friend WithEvents txtCST As Controles.TextoNumerico
    Friend WithEvents txtIPI As Controles.TextoNumerico
    Friend WithEvents txtReducaoICMS As Controles.TextoNumerico
    Friend WithEvents PbMenuReajustePreco As Pelvatra.PowerTouch.PowerButtonMenuItem
    ''' <summary>
    ''' A DevExpress ColorEdit exposes the chosen color as a System.Drawing.Color through its Color
    ''' property. Any stored form of it has to be converted to and from that type.
    ''' </summary>
    Friend WithEvents ColorEdit3 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ChkDescontoAutomatico As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ChkComplemento As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents PbMenuUrano As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFilizola As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuToledo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaBalanca As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents OutlookPanelEstoqueAux As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GradeEstoqueAux As DevExpress.XtraGrid.GridControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' A grid column shows values only when its FieldName matches a field of the grid's data
    ''' source. A name with no match leaves the column empty, so renaming a source field breaks
    ''' these columns without raising an error.
    ''' </summary>
    Friend WithEvents Col_QtdeAux As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_NomeEstAux As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_CodEstAux As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewComposicao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColCusto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtSetor As Controles.TextoNumerico
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtQuantidadeEncomendada As Controles.TextoNumerico
    Friend WithEvents chkPermitirVendaFracionada As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkImprimir_Boqueta As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents chkImprimir_Ticket_1a1 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents OutlookPanelComposicao As Stimulsoft.Controls.StiOutlookPanel
    ''' <summary>
    ''' These standard Windows Forms Labels take Font and BackColor from their container unless
    ''' those are set explicitly, as any WinForms control does. The third-party controls beside them
    ''' apply their own styling.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
#End Region


End Class
