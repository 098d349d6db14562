' Holds a DevExpress form's bar menu, grid, column and input controls as WithEvents fields, so
' event handlers can bind to them through Handles clauses, along with a few Boolean flags and a
' row index kept as form state. The constructor runs InitializeComponent, and Dispose releases the
' components container before passing control to the base form.
Partial Public Class FRM_Cadastro_Desconto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These public flags can be set by any code holding the form, and they start False like every
    ''' unassigned Boolean.
    ''' </summary>
    Public arzIST As Boolean
    Public arzUPD As Boolean
    Public arzDEL As Boolean
    ''' <summary>
    ''' FrmGravando starts explicitly False and FrmOpen explicitly True, while itemRow below starts
    ''' at 0 by default.
    ''' </summary>
    Private FrmGravando As Boolean = False
    Private itemRow As Integer
    Private FrmOpen As Boolean = True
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
    Friend WithEvents btnMenuApagarTodosSubgrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Private TodosSubgrupos As Boolean = False

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents GBoxLoja As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtCodigo As System.Windows.Forms.Label
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColunaCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtNomeDesconto As Controles.TextoNumerico
    Friend WithEvents lblNomeDesconto As System.Windows.Forms.Label
    Friend WithEvents ColunaValorDesconto As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This column is declared Protected rather than Friend, so unlike the other columns it is
    ''' reachable from derived forms but not from other classes in the same assembly.
    ''' </summary>
    Protected WithEvents ColunaReais As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtValorDesconto As Controles.TextoNumerico

    ''' <summary>
    ''' Any setup added here should follow InitializeComponent, since every WithEvents field stays
    ''' Nothing until something assigns it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so the container is disposed only when disposing is True and the
        ' container was actually created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call runs in every case, including when disposing is False, so the base form always
        ' releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
