' A customer-registration dialog built on a DevExpress XtraForm, declaring the editors and menu
' items for customer name, CPF/CNPJ, phone, address, state, birth date, football team and loyalty
' options, along with string fields for those values. Three public properties let the caller set
' behaviour before showing the form: a touch-keyboard flag, the visibility of the CPF-on-coupon
' check box, and a contingency-mode flag. The constructor clears the contingency flag and then
' builds the controls, so the control-backed property only works after construction.
Partial Public Class FRM_Cadastro_Cliente_ECFNFD
    Inherits DevExpress.XtraEditors.XtraForm

    Private allowClose As Boolean

    Private NewCliente As Boolean
    Private AtualizaCliente As Boolean

    Private Focar As Boolean = False

    ''' <summary>
    ''' These value fields have no initializer, so each starts as Nothing rather than an empty
    ''' string; code reading them must handle Nothing.
    ''' </summary>
    Private arzCPF As String
    Private arzCNPJ As String
    Private arzIE As String
    Private arzNomeCLiente As String
    ''' <summary>
    ''' Both names on this line are declared As String.
    ''' </summary>
    Private arzDDD, arzTelefone As String
    Private arzCEP As String
    Private arzEndereco As String
    Private arzNumero As String
    Private arzComplemento As String
    Private arzBairro As String
    Private arzEstado As String
    Private arzCidade As String
    Private arzEmail As String
    Private arzDataNascimento As String
    Private arzNomeTimeFutebol As String

    ''' <summary>
    ''' WithEvents lets methods handle these controls' events through Handles clauses; replacing a
    ''' control instance moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents pnlFidelidade As System.Windows.Forms.Panel
    Friend WithEvents pnlPrincipal As System.Windows.Forms.Panel
    Friend WithEvents pnlDataNascimento As System.Windows.Forms.Panel
    Friend WithEvents cboAno As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cboMes As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cboDia As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblDataNascimento As System.Windows.Forms.Label
    Friend WithEvents chkPontosFidelidade As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCpfNoCupomFiscal As DevExpress.XtraEditors.CheckEdit
    Private blnExibeTecladoTouch As Boolean

    ''' <summary>
    ''' Auto-property with no initializer, so it is Nothing until a caller assigns it.
    ''' </summary>
    Public Property TelaOrigem As String

    ''' <summary>
    ''' A public field rather than a property, so callers read and write it directly with no
    ''' validation or change notification.
    ''' </summary>
    Public Cli_CPF As String
    Friend WithEvents lblTimeDeFutebol As System.Windows.Forms.Label
    Friend WithEvents txtNomeTimeFutebol As Controles.TextoNumerico
    Public Cli_CNPJ As String
    Private _ModoContingencia As Boolean

    ''' <summary>
    ''' The setter only stores the flag in blnExibeTecladoTouch and changes no control itself; it
    ''' starts False.
    ''' </summary>
    Public Property ExibeTecladoTouch() As Boolean
        Get
            Return blnExibeTecladoTouch
        End Get
        Set(value As Boolean)
            blnExibeTecladoTouch = value
        End Set
    End Property

    ''' <summary>
    ''' No backing field: the value lives in chkCpfNoCupomFiscal.Visible, so this needs
    ''' InitializeComponent to have run. Because Control.Visible reads False while the form is not
    ''' shown, setting True and reading back before display can return False.
    ''' </summary>
    Public Property ExibeCpfNoCupomFiscal As Boolean
        Get
            Return chkCpfNoCupomFiscal.Visible
        End Get
        Set(value As Boolean)
            chkCpfNoCupomFiscal.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' REQ-001 - Novo mecanismo de contingenciamento
    ''' </summary>
    Public Property ModoContingencia As Boolean
        Get
            Return _ModoContingencia
        End Get
        Set(value As Boolean)
            _ModoContingencia = value
        End Set
    End Property

    ''' <summary>
    ''' ModoContingencia touches only its backing field, so setting it before InitializeComponent is
    ''' safe; callers switch it to True after construction.
    ''' </summary>
    Public Sub New()
        Me.ModoContingencia = False
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call; during finalization other managed
        ' objects must not be touched.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call disposes the form's child controls, so only the components container needs
        ' separate disposal here.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblRodaPe As System.Windows.Forms.Label
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenu_Continua As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnF2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenu_Consumidor_Padrao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenu_Pesquisa_Cliente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenu_Limpa_campos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenu_Cadastro_Cliente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPeLeft As DevExpress.XtraEditors.LabelControl
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents lblEndereco As System.Windows.Forms.Label
    Friend WithEvents txtEndereco As Controles.TextoNumerico
    Friend WithEvents txtCEP As Controles.TextoNumerico
    Friend WithEvents lblCEP As System.Windows.Forms.Label
    Friend WithEvents txtTelefone As Controles.TextoNumerico
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents txtNomeCliente As Controles.TextoNumerico
    Friend WithEvents lblNomeCliente As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbEstado As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblEstado As System.Windows.Forms.Label
End Class
