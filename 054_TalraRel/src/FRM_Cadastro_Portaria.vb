Imports System.ComponentModel
Imports System.Data.SqlClient
Imports MisterChefNet.TipoConhecimento
Imports System.Drawing
Imports Controles

Partial Public Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

    '##############################################################
    '# Formulário criado com o propósito de cadastrar os clientes #
    '# Criado através da mudarça de layout do cadastro sócio #
    '# torcedor #
    '###############################################################
#Region "Declarações de Variáveis e Controles"

    ''' <summary>
    ''' This field initializer runs before the body of New, so an FRM_Pagamento is built every time
    ''' this form is constructed, even when FrmLayout fails and the form closes.
    ''' </summary>
    Dim FRM1 As New FRM_Pagamento
    Dim arzGerado As Boolean 'Diz se o ingresso já foi gerado
    Dim ArmazenaCodigo As String 'Guarda o código sócio
    Dim ArmazenaRG As String 'Guarda o RG de Identidade do Sócio
    Dim ArmazenaNome As String 'Guarda o nome do Sócio
    Dim ArmazenaNascimento As String 'Guarda a data de nascimento do sócio
    Dim ArmazenaVisita As String 'Guarda a data da última visita ao sócio
    Dim ArmazenaDDD As String 'Guarda o DDD do sócio
    Dim ArmazenaTelefone As String 'Guarda o Telefone do Sócio
    Dim ArmazenaEmail As String 'Guarda o Email do Sócio
    Dim ArmazenaHomem As Boolean 'Diz se o sócio é homem
    Dim ArmazenaCheque As Boolean 'Diz se o sócio pode emitir cheques
    Dim ArmazenaObsBloqueio As String 'Guarda o motivo do bloqueio do Sócio
    Dim ArmazenaOperadorCliente As String 'Guarda o Nome do Operador Logado
    Dim AtualizarDadosCliente As Boolean 'Diz se poderá ou não ser atualizados os dados.
    Dim FrmLoading As Boolean 'diz se o formulário está no load ou não
    ''' <summary>
    ''' These three values are passed unchanged to TwainEnvironment.Register in New and are used
    ''' nowhere else here.
    ''' </summary>
    Dim User As String = "LICENSE_USER"       'TWAIN
    Dim Email As String = "licensee@example.com"       'TWAIN
    Dim RegCode As String = "LICENSE_REGISTRATION_CODE"                    'TWAIN
    ''' <summary>
    ''' This is assigned only in New, after FrmLayout succeeds, so it stays Nothing whenever the
    ''' layout check fails.
    ''' </summary>
    Private _deviceManager As Vintasoft.Twain.DeviceManager 'TWAIN
    Private _device As Vintasoft.Twain.Device
    Private _sessionCount As Integer
    Private _imageCount As Integer

#End Region

#Region "Função para fechar o Formulário"


    ''' <summary>
    ''' Order matters: the designer controls must exist before FrmLayout runs, and TWAIN setup
    ''' happens only after the layout check passes.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not FrmLayout() Then
            Me.Close()
            ' Leaving here skips TWAIN registration and the DeviceManager creation, so code
            ' reached after this point must allow _deviceManager to be Nothing.
            Exit Sub
        End If

        'TWAIN
        Vintasoft.Twain.TwainEnvironment.Register(User, Email, RegCode)
        ' The form itself is passed to the manager, so the manager is created only after the
        ' form's controls have been initialised.
        _deviceManager = New Vintasoft.Twain.DeviceManager(Me)
        'TWAIN
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer components are released only on an explicit Dispose call, not when running
        ' from the finalizer, where managed objects may already have been collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class always gets the call, whichever way disposing is set, so it can release
        ' its window handle and its own resources.
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

#Region "GUI"

    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuGravarCartao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGerarCartao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFocoFidelidade As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCartoesCadastrados As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProcuraClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelaOperacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCapturaFoto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTestaCamera As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblBarraOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents grpBox02 As System.Windows.Forms.GroupBox
    Friend WithEvents grpBox01 As System.Windows.Forms.GroupBox
    Friend WithEvents txtRG As TextoNumerico
    Friend WithEvents txtCartao As TextoNumerico
    Private isFormClosing As Boolean

    Friend WithEvents lblCartao As System.Windows.Forms.Label
    Friend WithEvents txtCodigoIngresso As TextoNumerico
    Friend WithEvents txtNomeIngresso As TextoNumerico
    Friend WithEvents txtEmail As TextoNumerico
    Friend WithEvents lblDDD As System.Windows.Forms.Label
    Friend WithEvents txtDDD As TextoNumerico
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents txtTelefone As TextoNumerico
    Friend WithEvents lblNascimento As System.Windows.Forms.Label
    Friend WithEvents txtNascimento As TextoNumerico
#End Region

End Class
