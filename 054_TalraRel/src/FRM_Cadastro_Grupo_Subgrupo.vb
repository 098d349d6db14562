' Declares part of a DevExpress XtraForm: the controls it holds as WithEvents fields, a few
' private and public state fields, a constructor and a Dispose override. The constructor runs
' InitializeComponent, which creates the controls and assigns these fields. Dispose releases the
' components container only on an explicit dispose, then always hands off to the base form.
Imports RenroNex
Imports ClassesSelleRio.Utilitarios

Partial Public Class FRM_Cadastro_Grupo_Subgrupo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Three public flags declared in one statement, each False by default; being Public, outside
    ''' code can set them before the form is shown.
    ''' </summary>
    Public arzInsert, arzUpdate, arzDelete As Boolean
    ''' <summary>
    ''' ComGravacao starts False and FrmOpen starts True; both are private to the form.
    ''' </summary>
    Private ComGravacao As Boolean = False
    Private FrmOpen As Boolean = True
    ''' <summary>
    ''' A Dim at class level is Private, so TextoOriginal and OrdemOriginal are private strings that
    ''' hold Nothing until assigned.
    ''' </summary>
    Dim TextoOriginal As String
    Dim OrdemOriginal As String
    ''' <summary>
    ''' arzRow is a Double, so it starts at 0 rather than Nothing.
    ''' </summary>
    Dim arzRow As Double
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and assigning a new instance
    ''' to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFocoPesquisa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuApagarTodosSubgrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAnterior As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProximo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbFase As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblFase As System.Windows.Forms.Label
    Dim arzGUID As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents chkGrupo As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtDescricao As Controles.TextoNumerico
    Friend WithEvents ColunaGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCodigo As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Unlike the other columns, ColunaNome is Protected, so derived forms can reach it but other
    ''' classes in the assembly cannot.
    ''' </summary>
    Protected WithEvents ColunaNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkSubgrupo As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent runs, so it must come first
    ''' here.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips the call when components is Nothing, and disposing is False on the
        ' finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the form's own handle and resources are always
        ' released.
        MyBase.Dispose(disposing)
    End Sub
End Class
