' Declares a DevExpress XtraForm with a bar menu, numeric text inputs, a grid with its views, and
' Stimulsoft buttons and a combo box, plus public Boolean flags and private state fields.
' Construction runs InitializeComponent, and disposal releases the components container before
' handing off to the base form.
Partial Public Class FRM_Cadastro_Contador
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Public so other code can set them before or after showing the form; all three start False
    ''' until assigned.
    ''' </summary>
    Public Inserir, Gravar, Excluir As Boolean
    Dim VariavelGravacao As Boolean = False
    Dim AberturaTela As Boolean = True
    Dim Row As Double
    ''' <summary>
    ''' Both strings start as Nothing, not as an empty string, until code assigns them.
    ''' </summary>
    Dim CodigoNovo, GUID As String

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses, and Friend exposes
    ''' them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuAnterior As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProximo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFocoPesquisa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCRC As Controles.TextoNumerico
    Friend WithEvents lblCRC As System.Windows.Forms.Label
    Friend WithEvents txtCPF As Controles.TextoNumerico
    Friend WithEvents lblCPF As System.Windows.Forms.Label
    Friend WithEvents txtEMail As Controles.TextoNumerico
    Friend WithEvents lblEMail As System.Windows.Forms.Label
    Friend WithEvents lblCEP As System.Windows.Forms.Label
    Friend WithEvents lblCNPJ As System.Windows.Forms.Label
    Friend WithEvents txtCNPJ As Controles.TextoNumerico
    Friend WithEvents lblCod_Contador As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCEP As Controles.TextoNumerico
    ''' <summary>
    ''' Container whose components are released in Dispose; it can stay Nothing when no component is
    ''' added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The components container is released only on an explicit Dispose (disposing True) and only
    ''' when it exists; MyBase.Dispose runs on every path so the base form still frees its own
    ''' resources.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
