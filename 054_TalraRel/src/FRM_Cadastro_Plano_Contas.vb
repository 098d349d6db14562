' Declares the fields of a DevExpress XtraForm: a bar-manager menu with new, cancel, save, delete,
' search-focus and navigation buttons, two grids with their columns, text inputs, labels and group
' boxes, plus a few private state fields. The constructor only calls InitializeComponent, and
' Dispose releases the components container before handing off to the base form's own disposal.
Partial Public Class FRM_Cadastro_Plano_Contas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Inicialização da Aplicação"

    'Auto Incremento de Aplicação
    Dim ComGravacao As Boolean = False

    'Objeto auxiliares

    Public arzInsert As Boolean
    ''' <summary>
    ''' These flags are Public, so other types can set or read them on any instance; none of them is
    ''' read or written here.
    ''' </summary>
    Public arzUpdate As Boolean
    Public arzDelete As Boolean

    Private arzRow As Double
    Private arzGUID As String

    Private NumeroPlano As String


    ''' <summary>
    ''' Initialized to True when the form is constructed; nothing here changes it.
    ''' </summary>
    Private FrmOpen As Boolean = True

#End Region

    ''' <summary>
    ''' Declaring controls WithEvents lets any method with a matching Handles clause start receiving
    ''' that control's events as soon as the field is assigned.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFocoPesquisa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAnterior As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProximo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblCtrlRodaPe As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Every WithEvents field stays Nothing until it is assigned, so the form's controls must not
    ''' be touched before InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Called with disposing True from an explicit Dispose, and False from the finalizer, where
    ''' managed components must not be touched.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Nothing check matters because components is only ever set by assignment; without it,
        ' disposing a form that never filled the container would throw.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form still releases its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaCodigoPlano As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Unlike the sibling columns, this one is Protected, so derived forms can reach it but other
    ''' types in the assembly cannot.
    ''' </summary>
    Protected WithEvents ColunaNomePlano As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNumeroPlano As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txt1ou2 As Controles.TextoNumerico
    Friend WithEvents lbl1ou2 As System.Windows.Forms.Label
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents txtNomePlano As Controles.TextoNumerico
    Friend WithEvents lblNomePlano As System.Windows.Forms.Label
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents lblCodigoConta As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEsperado As Controles.TextoNumerico
    Friend WithEvents ColEsperado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelSubgrupos As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
End Class
