' Declares the designer-managed part of a DevExpress XtraForm: a constructor that builds the
' controls, a Dispose override that releases them, and the WithEvents fields for every control.
' The fields cover a filter area (two date edits, two radio buttons, a search combo, a
' quick-search box, and filter and restore buttons), two grids with their views, columns and
' shared repository editors, and a bar menu. Only the constructor assigns anything. Until
' InitializeComponent runs, every control field is Nothing.
Imports System.Data.SqlClient
Imports System.Windows.Forms.UserControl
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports DevExpress.XtraCharts
Imports System.Drawing.Printing
Imports System.ServiceModel
Imports System.Web.Services
Imports System.ComponentModel

Imports ClassesMisterChefNet
Imports Stimulsoft.Report
Imports RenbeTia
Imports GalreVia
Imports PROC_PAF.PROC_ECF

Partial Public Class FRM_Lista_Pedidos_Compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Any setup code must go after InitializeComponent. Before that call, every WithEvents field
    ''' below is still Nothing, and touching one would throw NullReferenceException.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chamada necessária para o Windows Form Designer.
        InitializeComponent()

        'Adicione qualquer inicialização após a chamada InitializeComponent()

    End Sub

    'Descartar substituições do formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. On the finalizer path it is False,
        ' and managed objects such as the components container must not be touched there.
        If disposing Then
            ' components stays Nothing when no designer component needed a container, so this
            ' guard is needed to avoid calling Dispose on Nothing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether disposing is True or False, so the form's own handle and
        ' child controls are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This is the only field that is public rather than Friend, and nothing here assigns it. Code
    ''' reading it must therefore allow for Nothing.
    ''' </summary>
    Public strNumeroPedido As String

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. If a new object is assigned to a
    ''' field, the handlers move to that object and detach from the old one.
    ''' </summary>
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GBoxContaSelecionada As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are editor templates, not controls placed on the form. A grid column can
    ''' reference one to edit its cells, and several columns can share the same instance.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RdPendentes As System.Windows.Forms.RadioButton
    Friend WithEvents RdEntregues As System.Windows.Forms.RadioButton
    Friend WithEvents ColPedido As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataPedido As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataEntrega As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFornecedor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQuantidadeEncomenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQuantidadeEntregue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Loja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents ColNF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuSelecionar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnfim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' The BarManager owns barMenu and its items, and docks bars into the four BarDockControl
    ''' fields. Removing any of them breaks the menu layout.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList

#End Region

End Class
