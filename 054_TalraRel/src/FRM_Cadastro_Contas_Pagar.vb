' Declares the fields, constructor, disposal and toolbar, grid and label controls of a DevExpress
' XtraForm. The constructor runs InitializeComponent when the form is created. Dispose releases
' the components container and then always hands off to the base XtraForm disposal.
Imports System.ComponentModel
Imports TalraRel.Relatorios
Imports GalreVia
Imports DevExpress.XtraEditors
Imports LL = ClassesMisterChefNet.UsuarioLogin
Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    Private EmGravando As Boolean = False
    Private Row As Double
    Private CodigoNovo As String
    Dim GUID As String
    Dim Nao_Manipulavel As Boolean = False
    Dim AberturaTela As Boolean = True

    ''' <summary>
    ''' Declared without an initializer, so it stays Nothing until some code assigns a table;
    ''' reading it before that fails.
    ''' </summary>
    Dim dt As DataTable

    Private ItemDataRow As DataRow

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call (disposing True); the
        ' Nothing check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, so the XtraForm's own resources are released even when disposing is
        ' False.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets methods bind to their events through Handles clauses.
    ''' </summary>
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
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
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents cboPagamento As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuEfetuaPgto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelaPgto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCriaOutraIgual As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton

End Class
