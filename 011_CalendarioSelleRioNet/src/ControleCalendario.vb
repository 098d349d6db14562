' A Windows Forms user control that groups PainelDia panels and their lblDia and lblValor labels
' through VB6-compatibility arrays, alongside individually declared numbered panels and labels.
' The selected value and date are exposed by reading two hidden-state text boxes, and the class
' keeps connection, selection and credential settings in plain string and Boolean fields.
Imports System.ComponentModel
Imports System.Data.SqlClient

Imports DevExpress.Utils

Imports ClassesSelleRioNet

Partial Public Class ControleCalendario
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtValor As System.Windows.Forms.TextBox
    Friend WithEvents txtData As System.Windows.Forms.TextBox
    Friend WithEvents txtPanelSelecionado As System.Windows.Forms.TextBox
    ''' <summary>
    ''' PanelArray and LabelArray come from the VB6 compatibility library and let several controls
    ''' be handled through one indexed collection and shared events.
    ''' </summary>
    Public WithEvents PainelDia As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents lblDia As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblValor As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents _lblDia_42 As System.Windows.Forms.Label
    Public WithEvents _lblValor_42 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_42 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_41 As System.Windows.Forms.Label
    Public WithEvents _lblDia_41 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_41 As System.Windows.Forms.Panel
    Public WithEvents _lblValor_40 As System.Windows.Forms.Label
    Public WithEvents _lblDia_40 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_40 As System.Windows.Forms.Panel
    Public WithEvents _lblDia_39 As System.Windows.Forms.Label
    Public WithEvents _lblValor_39 As System.Windows.Forms.Label
    Public WithEvents _PainelDia_39 As System.Windows.Forms.Panel

    Dim Conexao As String
    Dim Selecao, Selecao2, CampoData As String
    Dim TemWebService, SelecionaAno, CasasDecimais As Boolean
    Dim PagoTodos, Pago, UsuarioWS, SenhaWS, LojaWS As String

    ''' <summary>
    ''' The getter reads txtValor directly, so callers get whatever text that box holds at the
    ''' moment of the call; assigning the property leaves it unchanged.
    ''' </summary>
    Public Property ExibeValorSelecionado() As String
        Get
            Return txtValor.Text
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Public Property ExibeDataSelecionado() As String
        Get
            Return txtData.Text
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer container is disposed only when disposing is True, not on the finalizer
        ' path, before MyBase releases the control itself.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
