' Partial WinForms form built on a DevExpress XtraForm that declares the screen's state fields and
' its controls: a bar menu with its buttons, grids, search controls and update labels. The
' constructor runs InitializeComponent, and Dispose releases the components container before
' handing off to the base form.
Partial Public Class FRM_Cadastro_Fornecedor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These three flags are Public so code outside the form can set them, and like every Boolean
    ''' field they start as False.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    Private VariavelGravacao As Boolean = False
    Private Row As Double
    Private CodigoNovo As String
    Private GUID As String
    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class attach to this control's events, and
    ''' those handlers follow whatever object is assigned to the field.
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
    ''' <summary>
    ''' This is the only flag here that starts True, so code can tell the first load apart from
    ''' later passes.
    ''' </summary>
    Private AberturaTela As Boolean = True

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label

    ''' <summary>
    ''' Every control field stays Nothing until it is assigned, so InitializeComponent must run here
    ''' before any other member touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, where managed objects must not
        ' be touched, and components is Nothing when nothing was added to it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case so the form's own resources are still released.
        MyBase.Dispose(disposing)
    End Sub
End Class
