' Declares a Windows Forms screen made of a calendar control, a timer, a numeric text box, two
' date editors and a DevExpress grid whose columns hold payment rows (due date, total, fee, net
' value, deposit account, cash date, cashier, plan fields and a mark box). Private fields each
' hold one value, mostly as strings, along with a counter and a row highlight appearance. The
' constructor builds every control through InitializeComponent before any of them can be used.
' Dispose releases the component container first and then hands off to the base form cleanup.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports ClassesMisterChefNet.Cls_Sistema
Imports TalraRel.LogOperacao
Imports System.ComponentModel
Imports DevExpress.Utils



Partial Public Class FRM_Calendario_Recebimento
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles clauses attach to these controls, and Friend
    ''' keeps them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents ControleCalendario1 As CalendarioMisterChefNet.ControleCalendario
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtDia As Controles.TextoNumerico
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDataBusca2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataBusca1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColControle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCompensado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTipoPgto As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' ColDtVcto alone is Protected rather than Friend, so derived forms can reach it but other
    ''' classes in the assembly cannot.
    ''' </summary>
    Protected WithEvents ColDtVcto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTaxa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValLiquido As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoConta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNomeConta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFechamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCartao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTicket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataHoraAbertura As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlano1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlano2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMarcar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorTaxa As DevExpress.XtraGrid.Columns.GridColumn

#Region "Declaração de Variáveis"

    Private Expandir As Boolean
    Private PanelOrg As String
    Private PanelExp As Boolean
    ''' <summary>
    ''' ClickMarcado is the only field given a starting value of True; the other Booleans start
    ''' False and the Strings start as Nothing by Visual Basic defaults.
    ''' </summary>
    Private ClickMarcado As Boolean = True
    Private ArmazenaCompensado As Boolean
    Private ArmazenaDtVencimento As String
    Private ArmazenaTaxa As String
    Private ArmazenaValorTaxa As String
    Private ArmazenaContaDeposito As String
    Private ArmazenaNomeContaDeposito As String
    Private ArmazenaControle As String
    Private ArmazenaDtCaixa As String
    Private ArmazenaCaixa As String
    Private ArmazenaFechamento As String
    Private ArmazenaPagamento As String
    Private ArmazenaValorTotal As String
    Private ArmazenaValorLiquido As String
    Private ArmazenaCartao As Boolean
    Private ArmazenaTicket As Boolean
    Private ArmazenaDtHoraAbertura As String
    Private ArmazenaPlano1 As String
    Private ArmazenaPlano2 As String
    Private ArmazenaPlano1_CP As String
    Private ArmazenaPlano2_CP As String
    ''' <summary>
    ''' ArmazenaDtVencimentoMultiplo is the only Integer among the Armazena fields and, like
    ''' contador, starts at zero.
    ''' </summary>
    Private ArmazenaDtVencimentoMultiplo As Integer
    Private ArmazenaControlesGerados As String
    Private contador As Integer = 0


    ''' <summary>
    ''' Built once per form instance, so every grid cell styled with it shares the same White,
    ''' LightCoral, Red and forward diagonal gradient settings, while Color.Empty leaves that slot
    ''' unset.
    ''' </summary>
    Private DestaqueAtraso As New DevExpress.Utils.AppearanceDefault(Color.White, Color.LightCoral, Color.Empty, Color.Red, System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)

#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every WithEvents control field
    ''' above is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, and components can be
        ' Nothing when the designer placed no component that needs the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, so the base form frees its window handle and child controls even
        ' when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
