' Declares the state of a DevExpress XtraForm: its child controls, its constructor, its disposal
' and a few private working fields. The controls are a DevExpress grid with its views and columns,
' touch-style buttons and menu items, Stimulsoft panels, buttons and combo box, TextoNumerico
' inputs, labels and group boxes. Construction builds every control through InitializeComponent
' before any field is read. Disposal releases the component container first and then the base
' form.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports SelleRioFuncoes
Imports SelleRioBanco.ConexoesSQL
Imports SegurancaSelleRio.Security
Imports MisterNetECF.ECF_ER23
Imports ClassesSelleRioNet.ECF_ER23
Imports System.IO.Ports
Imports System.Data
Imports ClassesSelleRioNet.EscreveArquivos
Imports ACTIVEZIPLib
Imports System.Runtime.Serialization.Formatters.Binary
Imports CalendarioSelleRioNet

Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses, and
    ''' assigning a new instance to a field moves those handlers to the new control automatically.
    ''' </summary>
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonPagamento As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonAnterior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents txtBuscaRapida2 As Controles.TextoNumerico
    Friend WithEvents lbla As System.Windows.Forms.Label
    ''' <summary>
    ''' Each GridView is a view that presents the rows of a GridControl, and each GridColumn field
    ''' is one column inside such a view.
    ''' </summary>
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaCodigoPgto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNControle As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Unlike the surrounding controls, this column is Protected rather than Friend, so forms
    ''' derived from this class can reach it while other classes in the assembly cannot.
    ''' </summary>
    Protected WithEvents ColunaCredor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaPlano1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaPlano2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExcluir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents OutlookPanelPagamento As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents txtNumeroControle As System.Windows.Forms.Label
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents lblDataEmissao As System.Windows.Forms.Label
    Friend WithEvents txtDataEmissao As Controles.TextoNumerico
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtHistorico As Controles.TextoNumerico
    ''' <summary>
    ''' A repository item defines an in-place editor that can be assigned to grid columns, here a
    ''' combo box showing images beside its items.
    ''' </summary>
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents lblHistorico As System.Windows.Forms.Label
    Friend WithEvents lblPlanoContas2 As System.Windows.Forms.Label
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblNumeroControle2 As System.Windows.Forms.Label
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtPlanoContas1 As Controles.TextoNumerico
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFocoPesquisa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuEfetuaPgto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtCodigoContaPagamento As Controles.TextoNumerico
    Friend WithEvents PbMenuCancelaPgto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblValorPagamento2 As System.Windows.Forms.Label
    Friend WithEvents lblDataPgto2 As System.Windows.Forms.Label
    Friend WithEvents txtBanco As Controles.TextoNumerico
    Friend WithEvents lblBanco As System.Windows.Forms.Label
    Friend WithEvents txtValor As Controles.TextoNumerico
    Friend WithEvents lblCheque2 As System.Windows.Forms.Label
    Friend WithEvents lblEmissaoPgto2 As System.Windows.Forms.Label
    Friend WithEvents lblValor As System.Windows.Forms.Label
    Friend WithEvents txtValorPagamento As Controles.TextoNumerico
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblPlanoContas1 As System.Windows.Forms.Label
    Friend WithEvents lblCodigoBarras As System.Windows.Forms.Label
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents txtCheque As Controles.TextoNumerico
    Friend WithEvents txtDataPagamento As Controles.TextoNumerico
    Friend WithEvents PbMenuNovo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtEmissaoPagamento As Controles.TextoNumerico
    Friend WithEvents txtContaPagamento As Controles.TextoNumerico
    Friend WithEvents txtPlanoContas2 As Controles.TextoNumerico
    Friend WithEvents lblOperador2 As System.Windows.Forms.Label
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents txtDataRegistro As System.Windows.Forms.Label
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaHistorico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDtVcto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblDataVcto As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OutlookBar1 As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents PbMenuCriaOutraIgual As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtDataVcto As Controles.TextoNumerico
    Friend WithEvents chkPagamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDataRegistro2 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoBarras As Controles.TextoNumerico
    Friend WithEvents txtDocumento As Controles.TextoNumerico
    Friend WithEvents lblDocumento As System.Windows.Forms.Label
    Friend WithEvents txtCredor As Controles.TextoNumerico
    Friend WithEvents lblCredor As System.Windows.Forms.Label

    ''' <summary>
    ''' This container owns the non-visual components registered with it, so disposing it releases
    ''' all of them together.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run first, because until it returns every control field above is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, where other managed objects
        ' may already be gone, so only the base cleanup runs.
        If disposing Then
            ' The container is Nothing when no component needed it, and this check avoids a
            ' NullReferenceException in that case.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the form always releases its own window resources.
        MyBase.Dispose(disposing)
    End Sub
#End Region

    ''' <summary>
    ''' These three public flags share one declaration and all start as False, and code outside the
    ''' form can both read and set them.
    ''' </summary>
    Public Inserir, Gravar, Excluir As Boolean
    ''' <summary>
    ''' The False initializer matches the Boolean default, so the flag starts cleared either way.
    ''' </summary>
    Private EmGravando As Boolean = False
    ''' <summary>
    ''' Row is a Double that starts at 0.
    ''' </summary>
    Private Row As Double
    ''' <summary>
    ''' Both strings start as Nothing rather than an empty string, so string operations on them need
    ''' a Nothing check until they are assigned.
    ''' </summary>
    Private CodigoNovo As String
    Private GUID As String
    ''' <summary>
    ''' Nao_Manipulavel starts cleared, while AberturaTela on the next line is the only flag here
    ''' that starts set.
    ''' </summary>
    Private Nao_Manipulavel As Boolean = False
    Private AberturaTela As Boolean = True
    ''' <summary>
    ''' The table and the row both start as Nothing, so reading any member of either before
    ''' assignment throws a NullReferenceException.
    ''' </summary>
    Private dt As System.Data.DataTable
    Private ItemDataRow As System.Data.DataRow

End Class
