' Declares the shared state and control fields of a DevExpress XtraForm as a partial class, so
' other parts of the same class can read and wire them. The plain Dim fields hold a current
' DataRow, two running Double totals, a DateTime and an Int16 status that all members of the class
' share. The Friend WithEvents fields cover a bar-manager menu with nested submenus, a grid
' control with its views, columns and repository editors, and a set of labels, numeric text boxes,
' group boxes and check edits. Because they are declared WithEvents, any method in the class can
' attach to their events through a Handles clause, and assigning a new instance to a field moves
' those handlers to it.
Imports System.IO.Ports
Imports Classes.ClassImpFiscais
Imports Classes
Imports Util
Imports CentralMensagem
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Management
Imports RalreTix.Models
Imports ProcPAF.ClassGTIN

Partial Public Class FRM_Producao_Compostos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Dim at class level makes this Private; it starts as Nothing, so code reading it must allow
    ''' for no row having been set.
    ''' </summary>
    Dim ItemDataRow As DataRow

    ''' <summary>
    ''' Both totals start at 0 and persist for the lifetime of the form instance, so they keep their
    ''' values across operations unless reset explicitly.
    ''' </summary>
    Dim TotalSaidas As Double
    Dim totalPerdas As Double
    ''' <summary>
    ''' As a value type this field never holds Nothing; until assigned it carries DateTime's default
    ''' value, so an unset state cannot be detected with a null check.
    ''' </summary>
    Dim dataInventario As DateTime

    ''' <summary>
    ''' The bar manager owns the menu bar and its items; the BarSubItem fields group BarButtonItem
    ''' entries into nested submenus, and clicks arrive through each item's ItemClick event.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesSelecionarGrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesSelecionarSubgrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesSelecionarFornecedores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesSelecionarPeriodicidade As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesCancelamento As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesCancelamentoLinha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesCancelamentoTotal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btMenuImpressos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastros As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCadastroEstoque As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroComposicoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroGrupoSubgrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The four dock controls are the areas along the form's edges where the bar manager docks its
    ''' bars.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuCadastroLojas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboOperacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnAdicionar As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Int16 limits the status to the range -32768 to 32767, and it is 0 before any assignment.
    ''' </summary>
    Dim statusInventario As Int16

    ''' <summary>
    ''' Holds components that are disposed with the form; it is Nothing until something creates it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The grid control hosts GridView2 and GridView3, the GridColumn fields define its columns,
    ''' and the RepositoryItem fields are in-place editors (lookup, calculator, date, text) that
    ''' columns can use for cell editing.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColPreço As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents txtPrecoCompra As Controles.TextoNumerico
    Friend WithEvents lblPrecoCompra As System.Windows.Forms.Label
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents txtUnidadeCompra As Controles.TextoNumerico
    Friend WithEvents txtFator As Controles.TextoNumerico
    Friend WithEvents lblFator As System.Windows.Forms.Label
    Friend WithEvents lblUnCompra As System.Windows.Forms.Label
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtUnidadeVenda As Controles.TextoNumerico
    Friend WithEvents txtQtdeTransferencia As Controles.TextoNumerico
    Friend WithEvents txtData As Controles.TextoNumerico
    Friend WithEvents ColQtdeSaida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPerdas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckEdit state is read through the Checked property; unlike the plain fields, these flags
    ''' are shown to the user and can change through the UI.
    ''' </summary>
    Friend WithEvents chkProcessado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkEncerrada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCodigoInventario As Controles.TextoNumerico
    Friend WithEvents txtResponsavel As Controles.TextoNumerico
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents txtGrupo As Controles.TextoNumerico
    Friend WithEvents txtSubgrupo As Controles.TextoNumerico
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend access lets other code in the same assembly reach these controls directly, not only
    ''' members of this form.
    ''' </summary>
    Friend WithEvents ColFinalizado As DevExpress.XtraGrid.Columns.GridColumn

End Class
