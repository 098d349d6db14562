' Declares the state and controls of a DevExpress XtraForm: three string fields, a components
' container, and a set of grid columns, grid views, Stimulsoft and Pelvatra buttons, panels, check
' and lookup editors and a timer, all declared WithEvents. The constructor's only work is calling
' InitializeComponent. Dispose releases the components container before handing cleanup to the
' base form.
Imports DevExpress.XtraGrid.Columns

Partial Public Class FRM_RelatorioCardapio
    Inherits DevExpress.XtraEditors.XtraForm

#Region ":: Declaração de Variáveis"

    ''' <summary>
    ''' These two fields have no initializer, so they start as Nothing, while SelecaoLojaC starts as
    ''' an empty string; VB's = operator treats Nothing and "" as equal, but calling a member such
    ''' as Length on a Nothing field throws.
    ''' </summary>
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String
    Dim SelecaoLojaC As String = ""

#End Region

    ''' <summary>
    ''' No field in this class is given a value here beyond what InitializeComponent does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, which is the call made from
        ' Dispose(); on a finalizer pass only the base cleanup runs, because other managed objects
        ' may already be gone.
        If disposing Then
            ' The guard covers the case where the components container was never created, so
            ' Dispose is never called on Nothing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs in both branches and comes after the container, so the components
        ' it owns are released before the form itself.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to each of these fields, and assigning a
    ''' new object to a field moves those handlers from the old object to the new one. Friend makes
    ''' the fields reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents btSalvaLeiaute As Stimulsoft.Controls.StiButton
    Friend WithEvents ColNaoVendavel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btSalvaPadrao As Stimulsoft.Controls.StiButton
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btFiltrarPadrao As Stimulsoft.Controls.StiButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btFiltrarSelecionaLeiaute As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColNovoPreco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChkExibirnoCardapio As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents StiOutlookPanel1 As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents ColImprimirMonitor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlanodeContas2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlanodeContas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOrdemMaisVendidos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMaisVendidos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOrdemTouch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPeriodicidadeInventario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAtualizacaoNaoExibirnoCardapio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataAtualizacaoNaoExibirnoCardapio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIPPT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColAtualizacaoPreco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents ColBloquearPreco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTextoBotaoPocket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColImpressao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMenordeIdade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColCodigoHappyHour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAbateProdutoHappyHour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ColProdutoHappyHour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIntegracaoChoppControl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColNaoExibirnoCardapio As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A WinForms Timer raises Tick on the UI thread, so its handlers can touch the grids and
    ''' buttons directly without marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ColTotal As DevExpress.XtraGrid.Columns.GridColumn

End Class
