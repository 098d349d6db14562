' Holds the state and controls for a DevExpress form. The state is public fields for origin and
' destination numbers plus a few flags, and two Guid-backed properties. The constructor builds the
' components and then applies layout. Dispose releases the component container before handing off
' to the base form. Callers can set the public fields and GuidVendaGravar before showing the form
' and read them back, such as FinalizouItem, after it closes.
Imports System.Data.SqlClient
Imports Util.Funcoes
Imports ClassesDraveDex
Imports Controles
Imports CalendarioDraveDex.Calendario
Imports CalendarioDraveDex.Calendario.Data
Imports TalraRel.Classes.Utilitarios
Imports TalraRel.Funcoes
Imports GalreVia


Partial Public Class FRM_Vendas_Transferencias
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Both names are declared as String on one line, and neither has an initializer, so each stays
    ''' Nothing until a caller assigns it.
    ''' </summary>
    Public NumeroOrigem, NumeroDestino As String
    ''' <summary>
    ''' This is a separate field from NumeroDestino, so assigning either one leaves the other
    ''' unchanged.
    ''' </summary>
    Public orgNumeroDestino As String
    ''' <summary>
    ''' Starts False, so a caller reading it after the form closes sees False unless something set
    ''' it to True.
    ''' </summary>
    Public FinalizouItem As Boolean = False
    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses, and the same
    ''' applies to every WithEvents field below.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblNomeProduto As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDesce As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSobe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTransfere As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPermanece As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColunaCódigoAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaGuidAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaProdutoHappyHour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCodProdutoPai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaContadorUnico As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Has no initializer, so it reads False until assigned.
    ''' </summary>
    Public NumeroAgrupado As Boolean

#Region "Variaveis - Propriedades"

    Dim _GuidAdicional As String
    ''' <summary>
    ''' The property is private and has no checks, so reads and writes pass straight through to
    ''' _GuidAdicional. Its value is Nothing until set.
    ''' </summary>
    Private Property GuidAdicional() As String
        Get
            Return _GuidAdicional
        End Get
        Set(ByVal value As String)
            _GuidAdicional = value
        End Set
    End Property

    Dim _GuidVendaGravar As Guid
    ''' <summary>
    ''' Guid is a value type, so this property never returns Nothing. It holds the default Guid
    ''' until a caller assigns one.
    ''' </summary>
    Public Property GuidVendaGravar() As Guid
        Get
            Return _GuidVendaGravar
        End Get
        Set(ByVal value As Guid)
            _GuidVendaGravar = value
        End Set
    End Property

#End Region

#Region "Construtores"

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, so any layout work here acts on components that already
        ' exist.
        FrmLayout()
    End Sub

#End Region

    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when no container was created, and this check avoids a null
        ' dereference. When disposing is False, managed cleanup is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in every case, so the form's own handles are released even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' This column is Protected rather than Friend, so derived forms can reach it directly, unlike
    ''' the other columns.
    ''' </summary>
    Protected WithEvents ColunaQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMais As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMenos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAdicional As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemMais As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemMenos As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ColunaProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaQuantidadeTransferida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaContador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaUmTerco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaQuantidadeOriginal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemQuantidade As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents txtPermanece As System.Windows.Forms.Label
    Friend WithEvents txtTransfere As System.Windows.Forms.Label
    Friend WithEvents ColunaPreco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCobrarServico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblServicoEmbutido As System.Windows.Forms.Label

End Class
