' Declares part of a DevExpress XtraForm class. The constructor builds the controls through
' InitializeComponent, and Dispose releases the designer's component container before the base
' form cleans up. The fields hold numbered sets of numeric text controls: search, balance and
' limit fields numbered 1 to 12, and permitted fields numbered 1 to 8. Alongside them sit four
' numbered rows of code label, phone label and block check box, plus several buttons and a few
' private state values.
Imports DevExpress.XtraEditors

Imports Controles

Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run before any control is touched; until it runs, every WithEvents
    ''' field below is Nothing, and any code that reads them would throw.
    ''' </summary>
    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call (disposing True);
        ' during finalization, other managed objects may already have been collected, so they are
        ' left alone.
        If disposing Then
            ' The container can be Nothing when the form holds no designer components that need
            ' one, so it is checked before being disposed.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whatever the value of disposing, so the window handle and child
        ' controls are still released by the base form.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls. WithEvents makes any
    ''' reassignment of a field unhook Handles-clause handlers from the old control and hook them to
    ''' the new one.
    ''' </summary>
    Friend WithEvents txtPermitido2 As Controles.TextoNumerico
    Friend WithEvents txtLimite12 As Controles.TextoNumerico
    Friend WithEvents txtPermitido3 As Controles.TextoNumerico
    Friend WithEvents txtPermitido4 As Controles.TextoNumerico
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtPermitido5 As Controles.TextoNumerico
    Friend WithEvents txtPermitido6 As Controles.TextoNumerico
    Friend WithEvents txtPermitido7 As Controles.TextoNumerico
    Friend WithEvents txtPermitido8 As Controles.TextoNumerico
    Friend WithEvents txtLimite11 As Controles.TextoNumerico
    Friend WithEvents txtLimite10 As Controles.TextoNumerico
    Friend WithEvents txtLimite9 As Controles.TextoNumerico
    Friend WithEvents txtLimite8 As Controles.TextoNumerico
    Friend WithEvents txtLimite7 As Controles.TextoNumerico
    Friend WithEvents txtLimite6 As Controles.TextoNumerico
    Friend WithEvents txtLimite5 As Controles.TextoNumerico
    Friend WithEvents txtLimite4 As Controles.TextoNumerico
    Friend WithEvents txtLimite3 As Controles.TextoNumerico
    Friend WithEvents txtLimite2 As Controles.TextoNumerico
    Friend WithEvents txtLimite1 As Controles.TextoNumerico
    Friend WithEvents txtSaldo12 As Controles.TextoNumerico
    Friend WithEvents txtSaldo11 As Controles.TextoNumerico
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtSaldo10 As Controles.TextoNumerico
    Friend WithEvents txtSaldo9 As Controles.TextoNumerico
    Friend WithEvents txtSaldo8 As Controles.TextoNumerico
    Friend WithEvents txtSaldo7 As Controles.TextoNumerico
    Friend WithEvents txtSaldo6 As Controles.TextoNumerico
    Friend WithEvents txtSaldo5 As Controles.TextoNumerico
    Friend WithEvents txtSaldo4 As Controles.TextoNumerico
    Friend WithEvents txtSaldo3 As Controles.TextoNumerico
    Friend WithEvents txtSaldo2 As Controles.TextoNumerico
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtSaldo1 As Controles.TextoNumerico
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtBusca1 As Controles.TextoNumerico
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtBusca2 As Controles.TextoNumerico
    Friend WithEvents txtBusca3 As Controles.TextoNumerico
    Friend WithEvents txtBusca4 As Controles.TextoNumerico
    Friend WithEvents txtBusca5 As Controles.TextoNumerico
    Friend WithEvents txtBusca6 As Controles.TextoNumerico
    Friend WithEvents txtBusca7 As Controles.TextoNumerico
    Friend WithEvents txtBusca8 As Controles.TextoNumerico
    Friend WithEvents txtBusca9 As Controles.TextoNumerico
    Friend WithEvents txtBusca10 As Controles.TextoNumerico
    Friend WithEvents txtBusca11 As Controles.TextoNumerico
    Friend WithEvents txtBusca12 As Controles.TextoNumerico
    Friend WithEvents lblTotalDigitado As System.Windows.Forms.Label
    Friend WithEvents lblValorAssinada As System.Windows.Forms.Label
    ''' <summary>
    ''' Both of these are declared as PowerButton, not as a text control, despite the txt prefix.
    ''' </summary>
    Friend WithEvents txtTotalDigitado As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtValorAssinada As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents chkBloqueado1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These txt-prefixed fields are plain Labels, not editable text controls.
    ''' </summary>
    Friend WithEvents txtTelefone1 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo1 As System.Windows.Forms.Label
    Friend WithEvents PanelInfos As System.Windows.Forms.Panel
    Friend WithEvents txtCodigo2 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone2 As System.Windows.Forms.Label
    Friend WithEvents chkBloqueado2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigo3 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone3 As System.Windows.Forms.Label
    Friend WithEvents chkBloqueado3 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigo4 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone4 As System.Windows.Forms.Label
    Friend WithEvents chkBloqueado4 As System.Windows.Forms.CheckBox
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonGaveta As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtPermitido1 As Controles.TextoNumerico

#End Region

    ''' <summary>
    ''' This is a public String field, so any code holding the form can set it before showing it.
    ''' Numeric use needs a conversion, which fails on Nothing or non-numeric text.
    ''' </summary>
    Public QtdeClientes As String

    '** Bloqueio de cliente default
    Private JaPediuAcessoBloqueio As Boolean

    ''' <summary>
    ''' Contador starts at 0 for each new form instance.
    ''' </summary>
    Private Contador As Integer
    ''' <summary>
    ''' These values are kept as strings and are Nothing until assigned, so they need conversion
    ''' before any arithmetic.
    ''' </summary>
    Private ValorParcela As String
    Private CentavosTotalConta As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
