' Holds the fields, constructor and disposal of one partial part of a DevExpress XtraForm. The
' fields are the form's bar menu, lookup, buttons, labels, numeric text boxes, grid views and grid
' columns, plus its own state: two flags, two datasets, a table, two integer lists and a view. The
' constructor builds the controls through InitializeComponent. Dispose releases the components
' container before the base form disposes itself.
Imports ClassesDraveDex ' importa classe de acesso a dados
Imports Controles
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Columns
Partial Public Class FRM_Conciliacao_Caixa
    Inherits XtraForm


#Region "DECLARAÇÃO DE VARIÁVEIS"
    ''' <summary>
    ''' Starts True from construction, while Finalizando starts False, so any code reading the flags
    ''' sees the form as loading until Carregando is reset.
    ''' </summary>
    Private Carregando As Boolean = True
    Private Finalizando As Boolean = False

    ''' <summary>
    ''' A class-level Dim is Private, the same as the explicit Private fields. Both datasets are
    ''' created empty with the form rather than left as Nothing.
    ''' </summary>
    Dim dsPgto As New DataSet
    Private ds As New DataSet()
#End Region

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these fields. Assigning a new object
    ''' to a field moves its handlers to that object.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuAddFormaPgto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuGrava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFecha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAddPgto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboFormaPgto As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Unlike the datasets and lists, dt is not created here and stays Nothing until something
    ''' assigns it.
    ''' </summary>
    Private dt As DataTable
    ''' <summary>
    ''' Both lists are created empty with the form, so they can be read or added to without a
    ''' Nothing check.
    ''' </summary>
    Private m_codigosTicket As New List(Of Integer)
    Private m_codigosCartoes As New List(Of Integer)

    ''' <summary>
    ''' Container for components that need disposing. Dispose releases it only when it was created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDataAbertura As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblOperadorAbertura As System.Windows.Forms.Label
    Friend WithEvents lblOperadorFechamento As System.Windows.Forms.Label
    Friend WithEvents lblDataFechamento As System.Windows.Forms.Label
    Friend WithEvents txtNumeroCaixa As Controles.TextoNumerico
    Friend WithEvents lblNumeroCaixa As System.Windows.Forms.Label
    Friend WithEvents txtNumeroFechamento As Controles.TextoNumerico
    Friend WithEvents txtDataFechamento As Controles.TextoNumerico
    Friend WithEvents txtDataAbertura As Controles.TextoNumerico
    Friend WithEvents txtOperadorFechamento As Controles.TextoNumerico
    Friend WithEvents txtOperadorAbertura As Controles.TextoNumerico
    Friend WithEvents lblNumeroFechamento As System.Windows.Forms.Label
    Friend WithEvents txtLoja As Controles.TextoNumerico
    Friend WithEvents lblNumeroLoja As System.Windows.Forms.Label
    Friend WithEvents txtPeriodo As Controles.TextoNumerico
    Friend WithEvents lblPeriodo As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ColControle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTipoPagamento As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Protected rather than Friend, so classes deriving from this form can reach this column,
    ''' while code elsewhere in the assembly cannot.
    ''' </summary>
    Protected WithEvents ColTotalCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorApurado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDiferenca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataDeposito As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCartao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTicket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorApuradoOriginal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCredor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColContaDeposito As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlano1 As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Explicitly Nothing until a view is assigned, so code using it must check for Nothing first.
    ''' </summary>
    Private clone As DataView = Nothing

    ''' <summary>
    ''' The WithEvents control fields are Nothing until InitializeComponent assigns them, so no code
    ''' may touch them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When disposing is True, the call came from Dispose() and the container is released. When it
    ''' is False, the call came from the finalizer and managed objects are left alone.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths and after the container, so the base form always releases its own
        ' controls and handle.
        MyBase.Dispose(disposing)
    End Sub

End Class
