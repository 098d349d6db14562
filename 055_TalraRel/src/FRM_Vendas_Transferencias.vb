' Holds the designer half of a partial XtraForm: the constructor, disposal and the control fields
' that the rest of the class uses. The constructor builds one of two control layouts, choosing by
' the result of FrmSize, and then calls FrmLayout. The controls include a grid with quantity, plus
' and minus columns, a row of touch buttons and two labels. The public fields carry state that
' other code can read or set on the form.
#Region "Imports"
Imports System.Web.Mail
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing.Image
Imports System.Drawing
#End Region

Partial Public Class FRM_Vendas_Transferencias
    Inherits DevExpress.XtraEditors.XtraForm

    Public NumeroOrigem As String
    Public NumeroDestino As String
    Public orgNumeroDestino As String
    ''' <summary>
    ''' Starts as False on every new instance until some code sets it.
    ''' </summary>
    Public FinalizouItem As Boolean = False
    Public NumeroAgrupado As Boolean

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Exactly one initializer runs: InitializeComponent800X600 when FrmSize returns True,
    ''' InitializeComponent otherwise. FrmLayout runs only after the controls have been created.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'Chamada requerida pelo Windows Form Designer.
        If FrmSize() = True Then
            InitializeComponent800X600()
        Else
            InitializeComponent()
        End If
        'Adicione qualquer código de inicialização após a chamada InitializeComponent
        FrmLayout()
    End Sub


    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call, where disposing is True, releases the components
        ' container. The Nothing check covers forms whose designer code never created the
        ' container.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class attach to these controls.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Unlike the other columns, this one is Protected, so derived forms can reach it but other
    ''' classes in the assembly cannot.
    ''' </summary>
    Protected WithEvents ColunaQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMais As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMenos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAdicional As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemMais As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemMenos As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PbNomeProduto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaQuantidadeTransferida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaContador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaUmTerco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PwbTransfere As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbPermanece As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbOK As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbSobe As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbDesce As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColunaQuantidadeOriginal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemQuantidade As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents txtPermanece As System.Windows.Forms.Label
    Friend WithEvents txtTransfere As System.Windows.Forms.Label
    Friend WithEvents ColunaPreco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCobrarServico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblServicoEmbutido As System.Windows.Forms.Label

#End Region

End Class
