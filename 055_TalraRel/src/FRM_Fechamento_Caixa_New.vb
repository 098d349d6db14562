' A touch-screen DevExpress form, laid out with a data grid, touch buttons and menu items, numeric
' text boxes, labels, an on-screen keyboard control and a timer. Each control is held in a
' WithEvents field, so event handlers can attach through Handles clauses. The constructor builds
' the controls first and then calls monta. A private DataSet and five private strings hold state
' that the form's methods can share.
Partial Public Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' InitializeComponent assigns these fields. Because they are declared WithEvents, assigning a
    ''' new control to a field moves any Handles-bound handlers onto that new control.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents lblDataAbertura As System.Windows.Forms.Label
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PbFecha_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFechaConfirmando As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColunaTicket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCartao As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents ColunaTotalCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ColunaValorApurado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblSangria As System.Windows.Forms.Label
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents PwRespostaTEF As Pelvatra.PowerTouch.PowerButton
    Private WithEvents PbMenuBaixarEstoque As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbFim_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbOK_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraSuperior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtOperadorAbertura As Controles.TextoNumerico
    Friend WithEvents GroupBoxTeclado_Touch As System.Windows.Forms.GroupBox
    Friend WithEvents PbFechaConfirmaValor_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtOperadorFechamento As Controles.TextoNumerico
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRetornoTouch As System.Windows.Forms.Label
    Friend WithEvents txtDataFechamento As Controles.TextoNumerico
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents txtDataAbertura As Controles.TextoNumerico
    Friend WithEvents PbMenuFechaConfirmandoSemVisualizar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeAuditoria As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents PbMenuFecha As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColunaTipoPagamento As DevExpress.XtraGrid.Columns.GridColumn
#Region " Código gerado pelo Windows Form Designer "

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' monta is called only after InitializeComponent, so by then every control field above has
    ''' been created. Swapping the two calls would run monta while those fields are still Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        monta()
    End Sub

    ''' <summary>
    ''' Disposing is True only for an explicit Dispose call; then the container and the components
    ''' it owns are released. The null check covers a form whose container was never created.
    ''' MyBase.Dispose runs in both cases.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

    ''' <summary>
    ''' Field initializers run in New right after MyBase.New, before InitializeComponent, so this
    ''' DataSet already exists when monta runs.
    ''' </summary>
    Private dsPgto As New System.Data.DataSet
    ''' <summary>
    ''' These strings stay Nothing until code assigns them.
    ''' </summary>
    Private nameOriginal As String
    Private dataOriginal As String
    Private userOriginal As String
    Private passOriginal As String
    Private redeOriginal As String

End Class
