' Declares the state of a DevExpress XtraForm: DataSet, DataTable and DataRow fields, two Boolean
' flags, and WithEvents references to bar-menu items, grids, grid columns and supplier combo boxes
' and check boxes. Nothing here assigns a value, so each reference stays Nothing and each flag
' stays False until other code of the class sets it. Any handler bound to one of these controls
' follows whatever object its field currently holds.
Imports System.Data.SqlClient
Imports Stimulsoft.Report
Imports Microsoft.Win32
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports System.Data.OleDb
Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports Util
Imports AxACTIVEZIPLib

Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' A Boolean field defaults to False, so PodeFechar is False until some code sets it.
    ''' </summary>
    Dim PodeFechar As Boolean

    ''' <summary>
    ''' Every DataSet and DataTable field starts as Nothing. Code that reads one must run after
    ''' whatever assigns it, or it fails with a NullReferenceException.
    ''' </summary>
    Dim DataSet_Cotacao As DataSet
    Dim dsFornecedor As DataSet
    Dim DataSet_LojasCotacao As DataSet

    ''' <summary>
    ''' An ADO.NET DataTable can belong to at most one DataSet at a time. Adding the table held here
    ''' to a second DataSet while it is still in another one throws an ArgumentException.
    ''' </summary>
    Dim DataTable_Cotacao As DataTable

    Dim DataSet_Fornecedores As DataSet
    ''' <summary>
    ''' The same single-owner rule applies here. Holding this table in a field does not make it part
    ''' of DataSet_Fornecedores unless it is added to that DataSet's Tables.
    ''' </summary>
    Dim DataTable_Fornecedores As DataTable

    ''' <summary>
    ''' ItemDataRow and regKey are Private and start as Nothing. The Friend controls declared below
    ''' can be reached from anywhere in the same assembly.
    ''' </summary>
    Private ItemDataRow As DataRow

    ''' <summary>
    ''' Declaring controls WithEvents lets methods bind to their events through Handles clauses.
    ''' Assigning a different object to one of these fields detaches those handlers from the old
    ''' object and attaches them to the new one, so replace a control by reassigning its field.
    ''' </summary>
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' In DevExpress, bars dock into the four BarDockControl fields that follow. Those dock
    ''' controls must be linked to the BarManager that owns the bars for the bars to appear on the
    ''' form.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' An ImageList serves its images by index or key. Inserting or removing an image shifts the
    ''' indexes of every image after it.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents cboMenuImpressos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cboMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cboCadastros As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesPesquisar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuSelecionaProdutos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesSelecionarGrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesSelecionarSubgrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesSelecionarFornecedores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuOperacoesCancelamento As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesCancelamentoLinha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesCancelamentoTotal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesEncomendar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMarcarTodasLojas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesEnviarCotacaoSite As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroLojas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroEstoque As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroComposicoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroGrupoSubgrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' blnCotacaoSimples defaults to False, like PodeFechar, until some code assigns it.
    ''' </summary>
    Dim blnCotacaoSimples As Boolean

    ''' <summary>
    ''' components starts as Nothing. When an IContainer is created, disposing it disposes every
    ''' component that was added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access exposes these grids, views and columns to the whole assembly. Renaming or
    ''' retyping one can break code outside this form that refers to it.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor template that several grid columns can share. Changing its
    ''' settings affects every column that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPreço As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFornecedor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPagamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEntrega As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StiButton1 As Stimulsoft.Controls.StiButton
    ''' <summary>
    ''' ColFornecedor1 through ColFornecedor4, cbFornecedor1 through cbFornecedor4 and
    ''' chkFornecedor1 through chkFornecedor4 make up three groups of four fields. Only their names
    ''' pair them up; nothing in these declarations ties a column to a combo box or a check box.
    ''' </summary>
    Friend WithEvents ColFornecedor1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFornecedor2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFornecedor3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFornecedor4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StiButton2 As Stimulsoft.Controls.StiButton
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Button1, Button2 and the Label fields are plain Windows Forms controls, unlike the
    ''' surrounding DevExpress and Stimulsoft ones. A Handles clause on one of them must name an
    ''' event that System.Windows.Forms.Button or Label actually declares.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbFornecedor1 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbFornecedor2 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbFornecedor4 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbFornecedor3 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckEdit reports its state through Checked. A handler bound to one of these fields with
    ''' Handles runs for whichever CheckEdit object the field holds at the time.
    ''' </summary>
    Friend WithEvents chkFornecedor1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFornecedor2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFornecedor3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFornecedor4 As DevExpress.XtraEditors.CheckEdit

End Class
