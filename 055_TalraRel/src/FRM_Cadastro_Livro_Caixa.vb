' Declares a DevExpress XtraForm that holds a few state flags and a large set of WithEvents
' controls: grid views and columns, panels, group boxes, labels, numeric text boxes, a date
' editor, check boxes, buttons and menu items. The constructor runs the base constructor and then
' InitializeComponent, and Dispose releases the components container before handing off to the
' base form. Being Partial, the class is combined at compile time with any other Partial
' declarations of the same type.
Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' As Public Boolean fields with no initializer, these three start as False, and any code
    ''' holding a reference to the form can change them.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    ''' <summary>
    ''' These private fields have no initializer, so they start at the language defaults: False for
    ''' the Booleans, 0 for Row, and Nothing for the two strings.
    ''' </summary>
    Private VariavelGravacao As Boolean
    Private Row As Integer
    Private CodigoNovo As String
    Private GUID As String
    Private Automatico As Boolean
    ''' <summary>
    ''' AberturaTela is the only field given an explicit starting value. Its True is assigned when
    ''' the instance is created, right after the base constructor and before InitializeComponent
    ''' runs.
    ''' </summary>
    Private AberturaTela As Boolean = True

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' MyBase.New() must stay the first statement, because field initializers such as AberturaTela
    ''' = True run right after it. Every WithEvents control field is Nothing until it is assigned,
    ''' so any code that touches a control belongs after the InitializeComponent call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True. On the finalizer path,
        ' where disposing is False, other objects may already be finalized and must not be
        ' touched.
        If disposing Then
            ' components stays Nothing when it was never assigned, so this check keeps Dispose
            ' from throwing a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed last and on both paths, so its own resources are released even
        ' when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' Declaring a control WithEvents makes any Handles clause for it attach automatically when the
    ''' field is assigned and detach when the field is reassigned. Replacing a control instance
    ''' therefore moves its handlers to the new instance.
    ''' </summary>
    Friend WithEvents PbBarraSuperior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Friend access lets other code in the same assembly reach these grid views, columns and
    ''' repository items directly, without going through the form's public members.
    ''' </summary>
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' The check boxes and buttons come from Stimulsoft.Controls and the menu and bar buttons from
    ''' Pelvatra.PowerTouch. Changing these declarations requires those assemblies to be referenced
    ''' by the project.
    ''' </summary>
    Friend WithEvents chkCompensado As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkTransferencia As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents GBoxCadastro As System.Windows.Forms.GroupBox
    Friend WithEvents ColunaHistorico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtPlanoContas2 As Controles.TextoNumerico
    Friend WithEvents PbMenuNovo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtCheque As Controles.TextoNumerico
    Friend WithEvents lblPlanoContas1 As System.Windows.Forms.Label
    Friend WithEvents lblCodigoBarras As System.Windows.Forms.Label
    Friend WithEvents txtCodigoBarras As Controles.TextoNumerico
    Friend WithEvents txtDocumento As Controles.TextoNumerico
    Friend WithEvents lblDocumento As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSaldoAtual As Controles.TextoNumerico
    Friend WithEvents lblDataEmissao As System.Windows.Forms.Label
    Friend WithEvents lblSaldoAtual As System.Windows.Forms.Label
    Friend WithEvents lblPlanoContas2 As System.Windows.Forms.Label
    Friend WithEvents txtPlanoContas1 As Controles.TextoNumerico
    Friend WithEvents txtDataLancamento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColunaNCheque As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaPC2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents ColunaPC1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GBoxLoja As System.Windows.Forms.GroupBox
    Friend WithEvents ColunaCompensado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaSaida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaEntrada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDataEmissao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaControle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblAgencia As System.Windows.Forms.Label
    Friend WithEvents txtAgencia As Controles.TextoNumerico
    Friend WithEvents lblConta As System.Windows.Forms.Label
    Friend WithEvents GBoxContaSelecionada As System.Windows.Forms.GroupBox
    Friend WithEvents lblSaldo_Limite As System.Windows.Forms.Label
    Friend WithEvents txtSaldo_Limite As Controles.TextoNumerico
    Friend WithEvents lblSoma As System.Windows.Forms.Label
    Friend WithEvents lbligual As System.Windows.Forms.Label
    Friend WithEvents txtValorOriginal As Controles.TextoNumerico
    Friend WithEvents lblValorOriginal As System.Windows.Forms.Label
    Friend WithEvents txtLimite As Controles.TextoNumerico
    Friend WithEvents lblNControle As System.Windows.Forms.Label
    Friend WithEvents txtSaida As Controles.TextoNumerico
    Friend WithEvents lblNomeConta As System.Windows.Forms.Label
    Friend WithEvents lblSaida As System.Windows.Forms.Label
    Friend WithEvents lblCheque As System.Windows.Forms.Label
    Friend WithEvents txtHistorico3 As Controles.TextoNumerico
    Friend WithEvents lblHistorico3 As System.Windows.Forms.Label
    Friend WithEvents lblLimite As System.Windows.Forms.Label
    Friend WithEvents lblEntradasAberto As System.Windows.Forms.Label
    Friend WithEvents txtHistorico2 As Controles.TextoNumerico
    Friend WithEvents lblHistorico2 As System.Windows.Forms.Label
    Friend WithEvents txtHistorico1 As Controles.TextoNumerico
    Friend WithEvents lblHistorico1 As System.Windows.Forms.Label
    Friend WithEvents txtFornecedor_Credor As Controles.TextoNumerico
    Friend WithEvents lblFornecedor_Credor As System.Windows.Forms.Label
    Friend WithEvents txtEntrada As Controles.TextoNumerico
    Friend WithEvents lblDataLancamento As System.Windows.Forms.Label
    Friend WithEvents lblEntrada As System.Windows.Forms.Label
    ''' <summary>
    ''' The order of these WithEvents declarations does not set layout or tab order. Those come from
    ''' each control's own properties and the order in which controls are added to their containers.
    ''' </summary>
    Friend WithEvents GBoxSaldo As System.Windows.Forms.GroupBox
    Friend WithEvents txtSaldo_Limite_Entadas_Saidas As Controles.TextoNumerico
    Friend WithEvents txtEntradasAberto As Controles.TextoNumerico
    Friend WithEvents lblSaldo_Limite_Entadas_Saidas As System.Windows.Forms.Label
    Friend WithEvents txtSaidasAberto As Controles.TextoNumerico
    Friend WithEvents lblSaidasAberto As System.Windows.Forms.Label
#End Region

End Class
