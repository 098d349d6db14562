' Declares the fields of a DevExpress XtraForm: string fields for a card, a client and a client
' store, a Double named Row, a payment form reference, two Boolean flags, and the controls of its
' interface. The controls are a bar menu with operation and prepaid card submenus, two grids with
' their views and columns, search and filter inputs, counter boxes, total labels, a progress bar
' and a timer. Because the class is Partial, these declarations merge with every other Partial
' declaration of FRM_Procura_Cartoes_Portaria into one type.
Imports ClassesMisterChef.ClassesMisterChef
Imports Controles.Controles
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Threading
Imports DevExpress.XtraGrid
Imports RenbeTia.RenbeTia
Imports TecladoTouch.TecladoTouch

Partial Public Class FRM_Procura_Cartoes_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis Globais"

    ''' <summary>
    ''' At class level Dim declares a Private field, and each of these three strings starts as
    ''' Nothing, so concatenating or comparing them before they are assigned has to allow for
    ''' Nothing.
    ''' </summary>
    Dim arzCartao As String
    Dim arzCliente As String
    Dim arzLojaCliente As String
    ''' <summary>
    ''' Row is a Double, so using it where an Integer row handle is needed takes a conversion such
    ''' as CInt, which rounds half to even (2.5 becomes 2, 3.5 becomes 4).
    ''' </summary>
    Dim Row As Double
    ''' <summary>
    ''' This stays Nothing until something assigns it, so any use has to be ready for Nothing.
    ''' </summary>
    Private _frmPagamento As FRM_Pagamento
    ''' <summary>
    ''' Boolean fields start as False until assigned.
    ''' </summary>
    Private _formAberto As Boolean

    ''' <summary>
    ''' Declaring a field WithEvents lets methods attach to it with Handles clauses. Assigning a
    ''' different instance to the field moves those handlers onto the new object and drops them from
    ''' the old one.
    ''' </summary>
    Friend WithEvents lblBarraOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A BarManager lays its bars out inside BarDockControl containers, which is what these four
    ''' dock controls give bmrMenu.
    ''' </summary>
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Bar items and buttons pick images from an ImageList by index, so reordering its images
    ''' changes which icon each item shows.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A repository item is an editor template that grid columns share, so changing one of its
    ''' properties affects every column that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' DefaultLookAndFeel sets the skin for every DevExpress control in the application that
    ''' follows the default look and feel, not only for this form.
    ''' </summary>
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' A BarSubItem opens a drop-down that holds the BarButtonItem entries linked to it.
    ''' </summary>
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuElimina As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimirCadastrados As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuBloquear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTirarConsumacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMudarConsumacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLimite As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMudarSexo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProcurarCartoesPagos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGerarCartoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCartaoPrePago As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuConsultaSaldo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLancaCredito As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuAbaterProdutoCartao As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Unless its TextEditStyle blocks typing, a ComboBoxEdit can hold text that matches none of
    ''' its list items.
    ''' </summary>
    Friend WithEvents cboCriterioBusca As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnTodos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFiltar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colGuidVenda As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' The designer container holds non-visual components so that they are disposed along with the
    ''' form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' A GridControl shows one MainView at a time, and any other views it owns can act as detail
    ''' views for its levels.
    ''' </summary>
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ColunaCartao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCodigoCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaConsumacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaSexo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDataNascimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaRG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaValConsumacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaLimite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaEventoFesta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblDigiteAqui As System.Windows.Forms.Label
    Friend WithEvents txtDigiteAqui As Controles.TextoNumerico
    Friend WithEvents lblCriterioBusca As System.Windows.Forms.Label
    Friend WithEvents lblPagos As System.Windows.Forms.Label
    Friend WithEvents txtPagos As Controles.TextoNumerico
    Friend WithEvents lblHomensSC As System.Windows.Forms.Label
    Friend WithEvents txtHomensSC As Controles.TextoNumerico
    Friend WithEvents lblHomens As System.Windows.Forms.Label
    Friend WithEvents txtHomens As Controles.TextoNumerico
    Friend WithEvents lblMulheresSC As System.Windows.Forms.Label
    Friend WithEvents txtMulheresSC As Controles.TextoNumerico
    Friend WithEvents lblMulheres As System.Windows.Forms.Label
    Friend WithEvents txtMulheres As Controles.TextoNumerico
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    ''' <summary>
    ''' Grid columns take their values from the data source field named in FieldName, and a name
    ''' that matches no field leaves the cells empty.
    ''' </summary>
    Friend WithEvents ColunaBloqueado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Also False when the form is constructed, until code sets it.
    ''' </summary>
    Private FrmLoading As Boolean
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread unless its SynchronizingObject is
    ''' set, so an Elapsed handler that touches any control on this form has to go through Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Timers.Timer
    ''' <summary>
    ''' These columns, with the Pg suffix, are declared apart from the Coluna columns but take their
    ''' data the same way, through FieldName.
    ''' </summary>
    Friend WithEvents Col_CartaoPg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_RGPg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_TelefonePg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_CaixaPg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_DataHoraPg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_HoraEntrada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_LjCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Apart from txtTotalCartoes, which is a TextoNumerico, every txt field in this group is a
    ''' Label, so the user cannot type into it.
    ''' </summary>
    Friend WithEvents txtSubtotal As System.Windows.Forms.Label
    Friend WithEvents txtDesconto As System.Windows.Forms.Label
    Friend WithEvents txtServico As System.Windows.Forms.Label
    Friend WithEvents txtTotalCartoes As Controles.TextoNumerico
    Friend WithEvents txtNumeroItens As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.Label
    Friend WithEvents txtTaxaEntrega As System.Windows.Forms.Label
    ''' <summary>
    ''' A ProgressBarControl shows Position within Properties.Minimum and Properties.Maximum, which
    ''' default to 0 and 100.
    ''' </summary>
    Friend WithEvents progressBarControl3 As DevExpress.XtraEditors.ProgressBarControl
    ''' <summary>
    ''' Hiding or disabling a GroupBox does the same to all of its child controls.
    ''' </summary>
    Friend WithEvents GbAguarde As System.Windows.Forms.GroupBox
#End Region

End Class
