' A DevExpress form's designer half: it declares the form's controls and menu bar items as
' WithEvents fields, keeps three state fields, builds the controls through InitializeComponent in
' the constructor, and releases the component container when the form is disposed. The controls
' exist only after the constructor has run.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports ClassesDraveDex.VariaveisGlobais
Imports ClassesDraveDex.FuncoesGlobais
Imports RenroNex
Imports ClassesDraveDex.ClsPreMovimentoVenda
Imports ClassesDraveDex

Partial Public Class FRM_Cadastro_Cliente_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIÁVEIS"

    Private LojaProcuraArz As String
    ''' <summary>
    ''' Public Boolean fields start as False and can be read or set directly by any code holding a
    ''' reference to the form.
    ''' </summary>
    Public TelefoneIgualArz As Boolean
    Public EnderecoFaltaArz As Boolean

#End Region

    ''' <summary>
    ''' Container for non-control components; Dispose releases everything in it together, and it can
    ''' be Nothing, which is why Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers with Handles clauses bind to these controls, and assigning a new
    ''' control to a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents txtIE As Controles.TextoNumerico
    Friend WithEvents lblIE As System.Windows.Forms.Label
    Friend WithEvents chkFidelidadeWeb As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkCpfNoCupomFiscal As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtNomeTimeFutebol As Controles.TextoNumerico
    Friend WithEvents lblTimeDeFutebol As System.Windows.Forms.Label
    Friend WithEvents txtDDD As Controles.TextoNumerico
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuMapa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPE As DevExpress.XtraEditors.LabelControl
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbCidade As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbEstado As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents cbRegiao As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cbAno As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbMes As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbDia As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbTipoPessoa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblNumero As System.Windows.Forms.Label

#Region "CONSTRUTOR"

    ''' <summary>
    ''' Controls are Nothing until InitializeComponent runs, so no control should be touched before
    ''' that call.
    ''' </summary>
    Public Sub New()

        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True), not during
        ' finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is always disposed, so its own cleanup runs whichever path is taken.
        MyBase.Dispose(disposing)
    End Sub

End Class
