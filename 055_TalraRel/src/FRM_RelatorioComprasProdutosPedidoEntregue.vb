' Declares a DevExpress form's controls and state for a filterable grid report. It has a results
' grid with code, product, quantity, value, supplier and order columns, a store grid, a start and
' end date pair, a checkbox, and filter and mark-all buttons grouped in Stimulsoft outlook panels.
' The constructor builds those controls, and Dispose releases the component container along with
' the base form.
Imports SegurancaMisterChef.Util
Imports ClassesMisterChefNet.Lancamentos
Imports ClassesMisterChefNet.Cadastros.ProdutoC
Imports ClassesMisterChefNet
Imports Util.Util
Imports System.Windows.Forms
Imports TalraRel.FuncoesGlobais
Imports Fidelidade

Partial Public Class FRM_RelatorioComprasProdutosPedidoEntregue
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call, with disposing set to True, releases the components
        ' container, because managed objects must not be touched from a finalizer.
        If disposing Then
            ' The Nothing check covers a form whose component container was never created.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base XtraForm dispose runs in both paths, so its own resources are released even
        ' when components is skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses, and Friend keeps
    ''' them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColFornecedor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ChkBonificados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColPedido As DevExpress.XtraGrid.Columns.GridColumn
#End Region

    ''' <summary>
    ''' The mark flag starts False, store expansion starts True and both store selection strings
    ''' start empty. The two export fields have no initializer and so start as Nothing.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    Private ExpandirLojas As Boolean = True
    Private SelecaoLojaC As String = ""
    Private SelecaoLoja As String = ""
    Private ArmazenaDataExporta As String
    Private ArmazenaLojaExporta As String

    ''' <summary>
    ''' Instance field initializers above run before this body, so they are already set when
    ''' InitializeComponent creates and wires the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
