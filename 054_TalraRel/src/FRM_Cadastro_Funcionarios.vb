' Declares the fields of a DevExpress XtraForm: a bar manager with menu buttons, a grid,
' Stimulsoft buttons, check box and combo box, a numeric text box, and private Boolean and numeric
' state. The constructor builds the form through InitializeComponent, and Dispose frees the
' component container before base disposal.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Partial Public Class FRM_Cadastro_Funcionarios
    Inherits DevExpress.XtraEditors.XtraForm

    Dim ds2 As DataSet
    Dim dt2 As DataTable
    Dim itemRow As Double
    ''' <summary>
    ''' The form starts with AllowClose True and YesGravando False.
    ''' </summary>
    Dim AllowClose As Boolean = True
    Dim YesGravando As Boolean = False
    ''' <summary>
    ''' These Public flags can be set from outside the form, and as Booleans they default to False
    ''' until set.
    ''' </summary>
    Public AllowInsert As Boolean
    Public AllowUpdate As Boolean
    Public AllowDelete As Boolean
    Dim itemPerfil As Boolean
    ''' <summary>
    ''' WithEvents lets methods of this class bind to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents DefaultLookAndFeel2 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarManager2 As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFocoPesquisa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimirCadastro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAnterior As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProximo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl5 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl6 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl7 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl8 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents btnDireitosAcesso As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTrocaSenha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAgente As Stimulsoft.Controls.StiCheckBox
    Dim itemMembro As Integer

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton

    ''' <summary>
    ''' The WithEvents control fields start as Nothing, and the constructor calls
    ''' InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where managed objects must not be touched, and
        ' the Nothing check covers a container that was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on both paths.
        MyBase.Dispose(disposing)
    End Sub
End Class
