' Declares the fields and controls of a DevExpress XtraForm partial class that appears to manage a
' street registry: public Boolean flags, private state variables, menu bar items, a grid with
' search controls and labelled field displays. The constructor builds the controls through
' InitializeComponent, and Dispose releases the designer's component container before calling the
' base disposal. Because the controls are declared WithEvents, any method in the class can attach
' to their events with Handles clauses.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesMisterChefNet
Imports Util
Imports DevExpress.XtraEditors.Repository
Imports RalreTix.Models
Imports TalraRel.MenuPrincipal

Partial Public Class FRM_Cadastro_Ruas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis"

    ''' <summary>
    ''' These fields are public, so code outside the form can read or set them; each starts False,
    ''' as Visual Basic defaults Boolean fields to False.
    ''' </summary>
    Public CloseFinalArz As Boolean
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    ''' <summary>
    ''' This flag is set to False explicitly, which matches the Boolean default.
    ''' </summary>
    Dim GravandoRuaCEPArz As Boolean = False
    ''' <summary>
    ''' This field is a Double and starts at 0.
    ''' </summary>
    Private Row As Double
    ''' <summary>
    ''' Without an initializer, this String field is Nothing, not an empty string.
    ''' </summary>
    Private GUID As String
    Private Taxa_Entrega_Original As String
    ''' <summary>
    ''' This is the only flag here that starts True.
    ''' </summary>
    Dim AberturaTela As Boolean = True
#End Region

#Region "Construtor"

    ''' <summary>
    ''' InitializeComponent must run first, because it creates the WithEvents controls that any
    ''' later code in the constructor would use.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region " Windows Form Designer generated code "

    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFocoPesquisa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAnterior As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProximo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuMapa As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuMapaRua As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMapaCEP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblBarraOperador As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' This container holds the components the designer creates, such as the image list, so that
    ''' one Dispose call can release them.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, which means Dispose was
        ' called directly rather than from the finalizer.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base disposal runs in both cases, so the form's own handle is still released.
        MyBase.Dispose(disposing)
    End Sub


#End Region

    ''' <summary>
    ''' These controls are declared outside the designer region, but being WithEvents they still
    ''' work with Handles clauses.
    ''' </summary>
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GBoxLoja As System.Windows.Forms.GroupBox
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents txtCodigoRua As System.Windows.Forms.Label
    Friend WithEvents lblCodigoRua As System.Windows.Forms.Label
    Friend WithEvents txtTipoRua As Controles.TextoNumerico
    Friend WithEvents lblTipoRua As System.Windows.Forms.Label
    Friend WithEvents txtCidade As Controles.TextoNumerico
    Friend WithEvents lblCidade As System.Windows.Forms.Label
End Class
