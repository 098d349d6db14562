' Declares the state and control fields of one part of a partial DevExpress XtraForm, together
' with its constructor and disposal logic. The constructor only calls InitializeComponent, so
' every WithEvents control field stays Nothing until that call has run. The public fields let a
' caller set search and mode values from outside. Dispose first releases the components container,
' then always hands off to the base form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraCharts
Imports DevExpress.LookAndFeel
Imports ClassesMisterChefNet.Negocios.Mesa
Imports ClassesMisterChefNet.Utilitario
Imports ClassesMisterChefNet.Negocios.Cliente
Imports ClassesMisterChefNet.Negocios.Vendas
Imports ClassesMisterChefNet.Negocios.Financeiro
Imports ClassesMisterChefNet.Negocios.Recebimentos
Imports ClassesMisterChefNet.Negocios.Produto
Imports ClassesMisterChefNet.Negocios.Impressoras
Imports RenroNex
Imports ClassesMisterChefNet.Utilitario.LogPaf
Imports ClassesMisterChefNet.Negocios.Compras
Imports System.Data.SqlClient
Imports ElroTor
Imports ElroTor.Tabelas

Partial Public Class FRM_Lista_Produtos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Unlike the other WithEvents fields, this one is created by its own initializer, which runs
    ''' as the object is constructed and before InitializeComponent, so it is never Nothing when the
    ''' constructor body starts.
    ''' </summary>
    Friend WithEvents menu As New MenuPAF.TaldaviaMenuFiscal
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' An auto-implemented property that defaults to False, so the form starts outside this mode
    ''' unless a caller sets it.
    ''' </summary>
    Public Property ModoConsulta As Boolean = False

    Public IndiceBusca As Integer
    Public TipoBusca As String
    Public CodReferencia As String
    ''' <summary>
    ''' Starts as an empty string, while CodReferencia and TipoBusca stay Nothing until assigned, so
    ''' checks against Nothing and against "" behave differently for these fields.
    ''' </summary>
    Public CodRefProdInsert As String = ""
    ''' <summary>
    ''' Integer fields such as this one and IndiceBusca start at 0 when the caller never sets them.
    ''' </summary>
    Public CodFornRefInsert As Integer
    Public ProdutosInsumos As Boolean

    ''' <summary>
    ''' Holds a numeric code as text, starting at "0" rather than Nothing.
    ''' </summary>
    Dim sCodigoFornecedor As String = "0"
    Dim Row As Integer
    Public TextoSelecionado As String
    Public TipoTela As String
    Public BloqueiaMenuFiscal As Boolean
    ''' <summary>
    ''' Private, unlike the neighbouring search fields, so only code inside this class can set it.
    ''' </summary>
    Private SelecaoBusca As String
    Dim NomeColuna As String

    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesSeleciona As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuOperacoesCadProdutos As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Has no initializer, so it reads as Nothing until some code assigns it.
    ''' </summary>
    Dim FiltraBusca As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, and managed components are
        ' left alone; AndAlso skips the Dispose call when no container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always releases its own resources even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These control fields hold Nothing until InitializeComponent assigns them, and any Handles
    ''' clause on one of them only becomes active at that assignment.
    ''' </summary>
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GBoxContaSelecionada As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPrecoCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColPrecoVenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cbTipoBusca As Stimulsoft.Controls.StiComboBox
    Friend WithEvents ColUnidadeCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTributo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAliquota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents ColunaIAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaIPPT As DevExpress.XtraGrid.Columns.GridColumn
End Class
