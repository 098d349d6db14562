' Declares the fields of a DevExpress form. It has a bar-manager menu with new, save, cancel,
' delete, previous, next and search-focus buttons, and a grid with quick-search, filter and
' restore controls. It also has editors named for a title, subtitle, display mode, group, SQL
' text, help text and the columns to group, sum, count, average, minimum and maximum. Each control
' sits in a WithEvents field, so any handler written with Handles attaches when its field is
' assigned. The constructor runs InitializeComponent before anything else, and Dispose releases
' the components container before handing off to the base form.
Imports Componentes.IntegracaoSistema
Imports System.Windows.Forms
Imports Componentes.UtilitarioArquivos
Imports Componentes.MensagemUsuario
Imports Componentes.FuncoesFormatacao
Imports Componentes.UtilitarioTextos
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ClassesSelleRioNet
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports Componentes.UtilitarioSeguranca
Imports System.Data.OleDb
Imports Componentes.FuncoesData
Partial Public Class FRM_GR_Construtor
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Three public flags that any code holding the form can read or set. Boolean fields default to
    ''' False, so all three start False.
    ''' </summary>
    Public Inserir, Gravar, Excluir As Boolean
    ''' <summary>
    ''' The explicit False matches the Boolean default, so this flag starts in the same state as the
    ''' three public ones.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Declared as Double rather than an integer type, so a whole-number count or index kept here
    ''' still needs converting wherever an Integer is required. It starts at 0.
    ''' </summary>
    Dim Row As Double
    ''' <summary>
    ''' A String field that holds Nothing until something assigns it.
    ''' </summary>
    Dim GUID As String
    ''' <summary>
    ''' Unlike the other flags, this one starts True.
    ''' </summary>
    Dim AberturaTela As Boolean = True

    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnAnterior As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProximo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFocoPesquisa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Visual Basic array bounds give the upper index, so this array holds 51 strings, indexes 0 to
    ''' 50. Each element is Nothing until it is set.
    ''' </summary>
    Dim aGrupo(50) As String


    ''' <summary>
    ''' Stays Nothing unless something assigns it. Dispose checks for that before disposing it, so a
    ''' form without a container still disposes cleanly.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents txtBuscaRapida2 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtTitulo As Controles.TextoNumerico
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents txtSubTitulo As Controles.TextoNumerico
    Friend WithEvents lblSubTitulo As System.Windows.Forms.Label
    Friend WithEvents cbExibicao As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblExibicao As System.Windows.Forms.Label
    Friend WithEvents grSQL As System.Windows.Forms.GroupBox
    Friend WithEvents txtSQL As Controles.TextoNumerico
    Friend WithEvents ColunaCodigoSQL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaSubTituloSQL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblCodigoSQL As System.Windows.Forms.Label
    Friend WithEvents cbGrupo As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents lblAjuda As System.Windows.Forms.Label
    Friend WithEvents txtAjuda As Controles.TextoNumerico
    Friend WithEvents txtBuscaRapida3 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents StiOutlookBar As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelAdicionais As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtColunasAgrupamento As Controles.TextoNumerico
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSomar As Controles.TextoNumerico
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMinimo As Controles.TextoNumerico
    Friend WithEvents txtMaximo As Controles.TextoNumerico
    Friend WithEvents txtMedia As Controles.TextoNumerico
    Friend WithEvents txtContar As Controles.TextoNumerico

    ''' <summary>
    ''' The WithEvents control fields are declared without New, so they stay Nothing until
    ''' InitializeComponent runs. Any setup added here must come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from the finalizer, and other managed objects
        ' may already be finalized. Only an explicit dispose releases the container, and only when
        ' one exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always releases its own window and resources even
        ' when there is no container.
        MyBase.Dispose(disposing)
    End Sub
End Class
