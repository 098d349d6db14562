' Declares the state of a DevExpress form: two private strings plus the controls it holds. These
' controls are a bar manager with export, print, OK and finish items, two grids with their views,
' repository editors and many product columns, a Stimulsoft outlook bar with a filter panel, a
' checked option list, an image list and a timer. Every field except the two strings and
' components is Friend WithEvents, so code in the same assembly can reach it and Handles clauses
' can bind to its events. No logic runs here.
Imports DevExpress.XtraPrinting
Imports MenuPAF
Imports TalraRel.Classes
Imports System.Data.SqlClient


Partial Public Class FRM_RelatorioCardapio
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Dim at class level makes the field Private to each form instance, and it holds Nothing until
    ''' something assigns it.
    ''' </summary>
    Dim ArmazenaDataExporta As String
    ''' <summary>
    ''' Same scope and starting value as the field above. Each open instance of the form has its own
    ''' copy, so two open copies of the form never share these strings.
    ''' </summary>
    Dim ArmazenaLojaExporta As String
    ''' <summary>
    ''' With WithEvents, Handles clauses follow the field rather than the object. Assigning a new
    ''' control to one of these fields detaches the handlers from the old instance and attaches them
    ''' to the new one. Assigning Nothing stops them firing.
    ''' </summary>
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' DefaultLookAndFeel is a non-visual component. Its LookAndFeel settings act as the default
    ''' for DevExpress controls that do not set their own.
    ''' </summary>
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' The BarManager owns barMenu and the bar items declared below. An item appears to the user
    ''' only through a link placed in a bar or a submenu.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' A BarSubItem opens a drop-down of links to other items. btnMenuExportar and btnMenuImprime
    ''' are the same kind of container.
    ''' </summary>
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTxt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' There is one dock control for each edge of the form, and the manager docks bars into them.
    ''' Their numbering does not by itself fix which edge each covers.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Repository items hold editor settings rather than being controls. A grid column uses one
    ''' through its ColumnEdit, and one item can serve several columns at once.
    ''' </summary>
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprime40Coluna As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprime80Coluna As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprime40ColunaCodigo As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This Stimulsoft button is an ordinary control that raises Click. A Handles clause for it
    ''' therefore names Click, whereas the DevExpress bar items raise ItemClick.
    ''' </summary>
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    ''' <summary>
    ''' This field is plain Private and not WithEvents, so no Handles clause can attach to it. An
    ''' IContainer groups non-visual components so that disposing the container disposes them
    ''' together.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' A GridControl shows one MainView at a time. A further view declared alongside it is
    ''' displayed only when assigned as that main view or to a detail level.
    ''' </summary>
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread. Its handlers can therefore touch
    ''' the grids and panels directly, and a long-running handler freezes the form while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' A GridColumn shows data only when its FieldName matches a field of the grid's data source.
    ''' The field name used in code and the FieldName are independent of each other.
    ''' </summary>
    Friend WithEvents ColTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColImpressao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTributo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColImposto As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The outlook bar hosts OutlookPanelPeriodo as one of its panels, and controls placed in a
    ''' panel show only while that panel is expanded.
    ''' </summary>
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' An image combo box editor pairs each item's stored value with a display caption and an image
    ''' index.
    ''' </summary>
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' ItemCheck is raised before an item's check state changes. Inside that handler CheckedItems
    ''' still reflects the old state, so the new value has to be read from the event arguments.
    ''' </summary>
    Friend WithEvents chklstOpcoes As System.Windows.Forms.CheckedListBox
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This name contains an accented character. Visual Basic ignores case in identifiers but not
    ''' accents, so every reference and Handles clause must spell it exactly the same way. A
    ''' plain-letter spelling names a different member.
    ''' </summary>
    Friend WithEvents ColDataAtualização As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQuantidadeEstoque As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProdutoComposto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPrecoCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFornecedor As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Identifiers ignore case, so ColDataUltimaCompra written anywhere refers to this same field.
    ''' </summary>
    Friend WithEvents ColDataultimaCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDivididoPor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUnCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTeclaTerminal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPesavel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProcessado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoReferencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCobrarServico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCobrarConsumacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPontos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSetor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValidade1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValidade2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColReceita As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDescricaoProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMargemLucro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTextoFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTextoBotaoTouch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPermitirVendaFracionada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEstoqueOnLine As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColImprimirBoqueta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColImprimirTickets1a1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColComplemento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDescontoAutomatico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCFOP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIPI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColReducaoICMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColExigeObservacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTributoCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTempoEntregaAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColInventarionoFechamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIntegracaoDigitot As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMedidorFluxoDigitot As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIntegracaoChoppControl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProdutoHappyHour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAbateProdutoHappyHour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoHappyHour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMenordeIdade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTextoBotaoPocket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBloquearPreco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAtualizacaoPreco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIPPT As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This name and the one below differ only by the leading Data, and each is a separate column
    ''' field. A reference to either must use the exact word sequence, because a near miss names the
    ''' other column.
    ''' </summary>
    Friend WithEvents ColDataAtualizacaoNaoExibirnoCardapio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAtualizacaoNaoExibirnoCardapio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPeriodicidadeInventario As DevExpress.XtraGrid.Columns.GridColumn
End Class
