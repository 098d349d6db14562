' Partial designer half of a DevExpress XtraForm that declares the form's controls and its public
' state fields. The controls are touch buttons, menu items, numbered parcela buttons, a value
' label, a group line and numeric text boxes. All of them are WithEvents, so handlers elsewhere in
' the class can bind to them with Handles. The public fields carry values between this form and
' whatever code opens it.
Partial Public Class FRM_Pagamento_Varios_Cartoes_Tickets
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent creates and places the controls, so every control field is Nothing until
    ''' this call has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, where disposing is True,
        ' and not during finalization.
        If disposing Then
            ' The check guards against a form whose designer added no components, leaving the
            ' container Nothing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the form's own handle and child controls are still
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PowerButtonGaveta As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem10 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem6 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem7 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblValor As System.Windows.Forms.Label
    ''' <summary>
    ''' There are eleven parcela buttons, numbered 1 through 11.
    ''' </summary>
    Friend WithEvents PowerButton11Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton10Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton9Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton8Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton6Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton5Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton4Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton3Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton2Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents StiGroupLineFormaPgto As Stimulsoft.Controls.StiGroupLine
    ''' <summary>
    ''' There are seven numeric value boxes, txtValor6 through txtValor12.
    ''' </summary>
    Friend WithEvents txtValor12 As Controles.TextoNumerico
    Friend WithEvents txtValor11 As Controles.TextoNumerico
    Friend WithEvents txtValor10 As Controles.TextoNumerico
    Friend WithEvents txtValor9 As Controles.TextoNumerico
    Friend WithEvents txtValor8 As Controles.TextoNumerico
    Friend WithEvents txtValor7 As Controles.TextoNumerico
    Friend WithEvents txtValor6 As Controles.TextoNumerico

#End Region

    ''' <summary>
    ''' These fields are Strings even where they hold amounts or counts, so callers must convert
    ''' them before doing any arithmetic.
    ''' </summary>
    Public NumeroLinhasVisivel As String
    Public TipoTela As String
    Public Sqlinsert As String
    Public NomeCampo As String
    Public NomeCampo2 As String
    Public ValorTotalConta As String
    Public ValorParcela As String
    Public CentavosValorTotalPedido As String
    ''' <summary>
    ''' Contador starts at 0 for each new instance of the form.
    ''' </summary>
    Public Contador As Integer = 0
End Class
