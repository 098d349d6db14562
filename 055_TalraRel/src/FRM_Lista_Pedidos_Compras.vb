' Declares a DevExpress form's controls, along with its construction and disposal. The constructor
' builds the controls through InitializeComponent, and a Dispose override releases the components
' container. The WithEvents fields cover two grids with their views, columns and in-cell editors,
' two date editors, two radio buttons, a combo box, a numeric text box, buttons and popup menu
' items. As Friend fields they are reachable from every part of this partial class and from other
' code in the same assembly.
Imports ClaseParametro
Imports System.Data.SqlClient
Imports Classes.Produto
Imports MisterNetECF.ECF
Imports units

Partial Public Class FRM_Lista_Pedidos_Compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run before any code touches the control fields, since until it runs
    ''' they are all Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call; when disposing is
        ' False, as from a finalizer, they are left alone.
        If disposing Then
            ' components can be Nothing when the form holds no non-control components, so this
            ' check keeps Dispose from throwing a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whatever disposing is, so the form's own window handle and child
        ' controls are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with a Handles clause receive this control's events, and assigning
    ''' another control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GBoxContaSelecionada As System.Windows.Forms.GroupBox
    Friend WithEvents PbRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are in-cell editors that grid columns reference, so one instance here can
    ''' serve several columns.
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
    ''' <summary>
    ''' Both are standard RadioButtons, so when they share a parent container checking one clears
    ''' the other automatically.
    ''' </summary>
    Friend WithEvents RdPendentes As System.Windows.Forms.RadioButton
    Friend WithEvents RdEntregues As System.Windows.Forms.RadioButton
    Friend WithEvents ColPedido As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataPedido As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataEntrega As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFornecedor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQuantidadeEncomenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQuantidadeEntregue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents PbMenuEditar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuEliminar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColNF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents Col_Loja As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Like every field here it is WithEvents, so its Click can be bound by a Handles clause
    ''' without wiring the handler by hand.
    ''' </summary>
    Friend WithEvents PbMenuSelecionar As Pelvatra.PowerTouch.PowerButtonMenuItem
#End Region

End Class
