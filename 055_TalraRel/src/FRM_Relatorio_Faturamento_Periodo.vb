' Declares a DevExpress form class with five private state fields, a constructor that builds the
' designer layout, a Dispose override that frees the component container, and Friend WithEvents
' fields for its buttons, menu items, grids, grid columns, date editors, check boxes and side
' panels. The control fields start as Nothing, so InitializeComponent has to run before any of
' them is touched. Because they are WithEvents, any method marked Handles on one of them is
' attached when a control instance is assigned to that field.
Imports DevExpress.XtraEditors.Repository
Imports System.Web.Mail.SmtpMail
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesMisterChefNet.BS
Imports ClassesMisterChefNet.BS.RelatoriosGerenciais
Imports DevExpress.Utils
Imports ClassesMisterChefNet.Entidades

Partial Public Class FRM_Relatorio_Faturamento_Periodo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each form instance keeps its own copy of these flags, starting with ClickMarcado False and
    ''' ExpandirLojas True.
    ''' </summary>
    Dim ClickMarcado As Boolean = False
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' The two selection strings start as empty strings rather than Nothing, so members such as
    ''' Length or Contains cannot throw on them before they are first set.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""

    ''' <summary>
    ''' VB runs field initializers right after MyBase.New, so this flag is already True before
    ''' InitializeComponent runs.
    ''' </summary>
    Dim CarregandoTela As Boolean = True

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The base XtraForm constructor runs first and InitializeComponent second, so code added after
    ''' that call can rely on the controls already existing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so managed components are released
        ' only then and never from a finalizer.
        If disposing Then
            ' components stays Nothing when no designer component needed a container, so it is
            ' checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class dispose runs whether or not disposing is True, so the form's own handle
        ' and resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls, and WithEvents binds
    ''' Handles clauses to whichever instance is currently assigned.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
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
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeFaturamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    ''' <summary>
    ''' The period is held in two separate DateEdit fields, so the start and end dates are read
    ''' independently of each other.
    ''' </summary>
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkCortesias As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' Keeping the grid columns as named fields lets code show, hide or reorder a column directly,
    ''' without looking it up by field name.
    ''' </summary>
    Friend WithEvents ColTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNoite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkContraVale As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbMenuImprimeFaturamento40Col As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColTarde As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColManha As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkSangria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTotalizador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAssinada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkLoja As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColData As DevExpress.XtraGrid.Columns.GridColumn

#End Region

End Class
