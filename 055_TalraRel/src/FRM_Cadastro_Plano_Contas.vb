' Declares the state and control references for a DevExpress XtraForm. Public Boolean flags can be
' set by other code, and private fields track a row value, a string identifier, a save flag and an
' open flag. WithEvents references point to grids, buttons, combo boxes and text controls. The
' constructor runs InitializeComponent, which must assign these controls before any event handler
' uses them. Dispose releases the component container first and then hands off to the base form.
#Region " Imports "
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports TalraRel.DAO
#End Region

Partial Public Class FRM_Cadastro_Plano_Contas
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Declarations "
    'Delcaração das Variáveis públicas
    ' ***********************************
    Public arzInsert As Boolean
    Public arzUpdate As Boolean
    Public arzDelete As Boolean
    ''' <summary>
    ''' Stored as a Double rather than an integer type, so any whole-number row index assigned here
    ''' widens implicitly; it starts at 0.
    ''' </summary>
    Private arzRow As Double
    Private arzGUID As String


    ''' <summary>
    ''' Dim at class level is Private inside a class, so this flag is visible only within the form;
    ''' it starts False.
    ''' </summary>
    Dim ComGravacao As Boolean = False
    Private NumeroPlano As String
    ''' <summary>
    ''' Starts True when the form is created, unlike the other Boolean fields here, which default to
    ''' False.
    ''' </summary>
    Private FrmOpen As Boolean = True

#End Region

    ''' <summary>
    ''' Stays Nothing unless something assigns a container, which is why Dispose checks it before
    ''' disposing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents control fields are assigned before any
    ''' handler or caller touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substitutos de formulário substituem o método Dispose para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when Dispose is called explicitly, so managed components are
        ' released then and not during finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Called in every case so the base XtraForm releases its own resources even when disposing
        ' is False.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events with Handles clauses, and Friend
    ''' keeps them reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonAnterior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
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
    ''' Declared Protected, unlike its sibling columns, so derived forms can reach it while other
    ''' classes in the assembly cannot.
    ''' </summary>
    Protected WithEvents ColunaNomePlano As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNumeroPlano As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txt1ou2 As Controles.TextoNumerico
    Friend WithEvents lbl1ou2 As System.Windows.Forms.Label
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents txtNomePlano As Controles.TextoNumerico
    Friend WithEvents lblNomePlano As System.Windows.Forms.Label
    Friend WithEvents PowerButtonOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuNovo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExcluir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents cbGrupoDRE As Stimulsoft.Controls.StiComboBox
    Friend WithEvents ColEsperado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEsperado As Controles.TextoNumerico
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuFocoPesquisa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btIncluir As Stimulsoft.Controls.StiButton
    Friend WithEvents lblCodigoConta As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbPlanos2 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents PanelSubgrupos As System.Windows.Forms.Panel
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
