' Declares the fields of a DevExpress XtraForm for entering and showing a client's details, such
' as name, ID document, phone, email, birth date, card and photo. It also declares a payment form
' instance and a set of caching variables. Construction runs the designer setup and then
' FrmLayout, and a False result from FrmLayout closes the form. Disposal releases the designer
' component container before handing off to the base form.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Convert
Imports System.Object
Imports System.Math
Imports CadastrosSelleRio
Imports FuncoesSelleRioNET
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Compatibility
Imports System.ComponentModel
Imports System.Drawing
Imports Pelvatra.PowerTouch
Imports CalendarioSelleRioNet.Calendario
Imports TalraRel.FRM_Modal


Partial Public Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets event handlers declared with Handles clauses attach to these controls. Most
    ''' editable fields, including name, email and phone, share the Controles.TextoNumerico type.
    ''' </summary>
    Friend WithEvents txtNome As Controles.TextoNumerico
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StiGroupBox1 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents lblUltimaVisita As System.Windows.Forms.Label
    Friend WithEvents txtUltimaVisita As Controles.TextoNumerico
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtTelefone As Controles.TextoNumerico
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtDDD As Controles.TextoNumerico
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblDDD As System.Windows.Forms.Label
    Friend WithEvents lblRG As System.Windows.Forms.Label
    Friend WithEvents txtRG As Controles.TextoNumerico
    Friend WithEvents PbMenuProcuraClientes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCartoesCadastrados As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGravarCartao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtConsumHomem As Controles.TextoNumerico
    Friend WithEvents lblConsumHomem As Label
    Friend WithEvents txtConsumMulher As Controles.TextoNumerico
    Friend WithEvents lblConsumMulher As Label
    Friend WithEvents pboxFoto As PictureBox
    Friend WithEvents lblCartao As Label
    Friend WithEvents txtCodigoIngresso As Controles.TextoNumerico
    Friend WithEvents txtNomeIngresso As Controles.TextoNumerico
    Friend WithEvents lblNascimento As Label
    Friend WithEvents txtNascimento As Controles.TextoNumerico
    Friend WithEvents lblFidelidade As Label
    Friend WithEvents txtFidelidade As Controles.TextoNumerico
    Friend WithEvents txtEmail As Controles.TextoNumerico
    Friend WithEvents txtCartao As Controles.TextoNumerico
    Friend WithEvents lblEmail As Label
    Friend WithEvents lblCodigoIngresso As Label
#End Region

    ''' <summary>
    ''' Field initializers run after MyBase.New and before the rest of the constructor body. This
    ''' FRM_Pagamento instance therefore already exists when InitializeComponent and FrmLayout run.
    ''' </summary>
    Private FRM1 As New FRM_Pagamento
    '''Variáveis Caderneta
    Dim arzGerado As Boolean
    ''' <summary>
    ''' Client values, including the birth date and last visit, are held here as plain strings. Any
    ''' code that reads them as dates or numbers has to convert them itself.
    ''' </summary>
    Dim ArmazenaCodigo As String
    Dim ArmazenaRG As String
    Dim ArmazenaNome As String
    Dim ArmazenaNascimento As String
    Dim ArmazenaVisita As String
    Dim ArmazenaDDD As String
    Dim ArmazenaTelefone As String
    Dim ArmazenaEmail As String
    Dim ArmazenaHomem As Boolean
    Dim ArmazenaCheque As Boolean
    Dim ArmazenaObsBloqueio As String
    Dim ArmazenaOperadorCliente As String
    Dim AtualizarDadosCliente As Boolean

    Dim FrmLoading As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The order matters because InitializeComponent must create the controls before FrmLayout
    ''' runs. When FrmLayout returns False, the constructor closes the form and returns early.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        If FrmLayout() = False Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only when Dispose is called explicitly, with disposing True,
        ' and only if the designer actually created it. Calling the base Dispose afterwards lets
        ' the form release its own controls and handle.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
