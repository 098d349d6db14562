' Holds the state of a DevExpress XtraForm and its controls: three public Boolean flags, private
' position and code values, a Hashtable and a DataTable, plus the menu bar, text fields, buttons,
' two grids and a tooltip. Every control field is declared WithEvents, so any method with a
' matching Handles clause is wired to that control's events whenever the field is assigned.
Partial Public Class FRM_Cadastro_Combo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarações"
    ''' <summary>
    ''' Public and never initialized here, so each flag starts as False until code holding a
    ''' reference to the form sets it.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    ''' <summary>
    ''' Declared as Double, so it starts at 0. Any use as a whole number needs a conversion, and
    ''' VB's implicit conversion to Integer uses banker's rounding: 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private Row As Double
    Private RowSubGrupo As Double
    ''' <summary>
    ''' Both codes start at 0 until assigned, so 0 is what any reader sees before an assignment.
    ''' </summary>
    Private CodigoComboEdicao As Integer
    Private CodigoSubGrupoEdicao As Integer
    ''' <summary>
    ''' Nothing until a New Hashtable is assigned. Keys and values are typed as Object, so readers
    ''' must cast what they retrieve.
    ''' </summary>
    Private ProdutosSubGrupo As Hashtable
    ''' <summary>
    ''' Also Nothing until assigned, so touching its rows or columns before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Private SubGruposEdicao As DataTable
#End Region

    ''' <summary>
    ''' Assigning a WithEvents field detaches Handles-bound handlers from the previous instance and
    ''' attaches them to the new one, so replacing a control through its field keeps its event
    ''' wiring.
    ''' </summary>
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _
        BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _
        BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _
        BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _
        BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuAnterior As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProximo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFocoPesquisa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtValorDesconto As Controles.TextoNumerico
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As Controles.TextoNumerico
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtQtdItens As Controles.TextoNumerico
    Friend WithEvents lblSubgrupo As System.Windows.Forms.Label
    Friend WithEvents txtSubgrupo As Controles.TextoNumerico
    Friend WithEvents btGravarSubGrupo As Stimulsoft.Controls.StiButton
    Friend WithEvents btProdutosSubGrupo As Stimulsoft.Controls.StiButton
    Friend WithEvents btExcluirSubGrupo As Stimulsoft.Controls.StiButton
    Friend WithEvents btNovoSubGrupo As Stimulsoft.Controls.StiButton
    Friend WithEvents txtDescricao As Controles.TextoNumerico
    Friend WithEvents lblNomeFornecedor As System.Windows.Forms.Label
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcolCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolDescricao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Typed as Object, so member calls through it are resolved late, at run time. They compile
    ''' only with Option Strict Off, and a missing member surfaces as a MissingMemberException only
    ''' when the call actually runs.
    ''' </summary>
    Private UsarCLS As Object

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents like the other controls, so its events can also be bound through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents TTFornecedor As System.Windows.Forms.ToolTip

End Class
