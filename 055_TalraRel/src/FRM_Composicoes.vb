' Declares the controls and per-form state of a DevExpress form that shows products in a grid next
' to groups of text fields for a product and a composite. The constructor depends on
' InitializeComponent, declared in another part of the partial class, to create these controls.
' Dispose releases the shared components container only during an explicit dispose. Because every
' control field is WithEvents, event handlers elsewhere in the class can bind to them with Handles
' clauses.
#Region "Imports"
Imports DevExpress.XtraReports.UI
Imports Stimulsoft.Controls
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Components
Imports Stimulsoft.Base.Drawing
Imports System.Drawing.Printing
Imports System.Environment
Imports SegurancaMisterChef.SEGURANCA
Imports System.io
Imports System.Windows.Forms
Imports System.Web.Mail
Imports ClassesMisterChefNet.VENDAS
Imports ClassesMisterChefNet.PRODUCAO
Imports ClassesMisterChefNet.SEGURANCA
Imports ClassesMisterChefNet


#End Region

Partial Public Class FRM_Composicoes
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Declarações"
    ''' <summary>
    ''' Per-form flags and a quantity string with their starting values: FrmOpen starts True,
    ''' FrmBloked starts False, and FrmQuantidade starts as Nothing until code assigns it.
    ''' </summary>
    Private FrmOpen As Boolean = True
    Private FrmBloked As Boolean = False
    Private FrmQuantidade As String
#End Region

    ''' <summary>
    ''' Container for non-visual components. It may stay Nothing, so Dispose checks for that before
    ''' using it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run before any other code touches the control fields below, because
    ''' until it runs they are all Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is True only when the form is disposed explicitly. During
        ' finalization, managed objects such as the components container may already be gone, so
        ' they are left alone.
        If disposing Then
            ' Without this guard, a form that never created a components container would throw a
            ' NullReferenceException while closing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whatever the value of disposing, so the base XtraForm always releases its own
        ' resources, including its window handle.
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' WithEvents means that assigning a new instance to one of these fields moves any
    ''' Handles-bound event handlers to the new instance.
    ''' </summary>
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GBoxContaSelecionada As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPrecoCompra As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are editor templates that grid columns can share, so one settings object
    ''' configures in-cell editing for every column that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents BtGravar As Stimulsoft.Controls.StiButton
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents txtQuantidadeProduto As Controles.TextoNumerico
    Friend WithEvents txtReceita As Controles.TextoNumerico
    Friend WithEvents txtUnidadeCompra As Controles.TextoNumerico
    Friend WithEvents lblUnCompra As System.Windows.Forms.Label
    Friend WithEvents txtGrupo As Controles.TextoNumerico
    Friend WithEvents lblSubgrupo As System.Windows.Forms.Label
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents lblPrecoCompra As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCustoProduto As Controles.TextoNumerico
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Menu items whose Click events, if handled, carry the operations offered under the operations
    ''' button.
    ''' </summary>
    Friend WithEvents PbMenuOperacoesCusto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesExcluir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesCopiar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtSubgrupoItem As Controles.TextoNumerico
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCustoComposto As Controles.TextoNumerico
    Friend WithEvents txtCodigoComposto As Controles.TextoNumerico
    Friend WithEvents txtNomeComposto As Controles.TextoNumerico
    Friend WithEvents txtSubgrupoComposto As Controles.TextoNumerico
    Friend WithEvents txtGrupoComposto As Controles.TextoNumerico
    Friend WithEvents txtUnidadeComposto As Controles.TextoNumerico
    Friend WithEvents PbMenuOperacoesCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesCopiarLoja As Pelvatra.PowerTouch.PowerButtonMenuItem
    ''' <summary>
    ''' A CheckEdit gives a Boolean state, which sits beside the grid column of the same purpose
    ''' declared next.
    ''' </summary>
    Friend WithEvents chkExibirVenda As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColunaExibirVenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtde As DevExpress.XtraGrid.Columns.GridColumn
End Class
