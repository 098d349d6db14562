' Declares the state and control references for a DevExpress form built around a grid with date,
' receivable, payable and balance columns. Store-selection flags, counters and selection strings
' start with fixed defaults, and dataset fields stay Nothing until assigned. The constructor calls
' InitializeComponent, which creates and assigns the controls, before anything else can use them.
Imports SelleRioNet
Imports TalraRel.Funcoes
Imports SCG.Componentes
Imports SegurancaSelleRio.SegurancaClass
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports SelleRioNet.C_Orcamentos.TipoOrcamento
Imports SelleRioNet.C_Orcamentos
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRM_Fluxo_Caixa
    Inherits DevExpress.XtraEditors.XtraForm


    Private ExpandirLojas As Boolean = True
    Private MarcarTodos As Boolean = False
    Private MarcarTodos2 As Boolean = False
    ''' <summary>
    ''' Has no initializer, so it starts as False, the Boolean default in Visual Basic.
    ''' </summary>
    Private PodeFechar As Boolean
    Private InicioTela As Boolean = False
    Private NumeroLojasSelecionadas As Integer = 0
    Private SelecionouLojas As Boolean = False
    ''' <summary>
    ''' These start as empty strings rather than Nothing, so concatenation and comparison work
    ''' before any selection is made.
    ''' </summary>
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""


    ''' <summary>
    ''' These stay Nothing until assigned, so any code that reads them first must check for Nothing.
    ''' </summary>
    Private DataSet_Cotacao As DataSet
    Private DataTable_Cotacao As DataTable
    Private DataSet_Fornecedores As DataSet
    Private DataTable_Fornecedores As DataTable
    Private ItemDataRow As DataRow

    ''' <summary>
    ''' Relative key path under DevExpress\XtraGrid for storing a grid layout. It is only a string
    ''' here; nothing in this class reads or writes it.
    ''' </summary>
    Private regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"

    ''' <summary>
    ''' Arguments are foreground, background, border, second background colour and gradient mode.
    ''' The result is white text on a light coral to red diagonal gradient with no border colour.
    ''' </summary>
    Private DestaqueAtraso As New DevExpress.Utils.AppearanceDefault(Color.White, Color.LightCoral, Color.Empty, Color.Red, Drawing2D.LinearGradientMode.ForwardDiagonal)


    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent assigns them, so that
    ''' call must come first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The designer container is released only on an explicit dispose, not during finalization. The
    ''' base class is disposed in every case.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning these WithEvents fields is what attaches any Handles clauses to the new controls.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PbMenuImpressos As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents ColData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColReceber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPagar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSaldo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButtonBusca As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonInfosExtras As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
#End Region


End Class
