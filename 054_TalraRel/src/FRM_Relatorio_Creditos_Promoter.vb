' Declares the control fields of a DevExpress XtraForm. They cover a bar-manager menu with print
' and export submenus, several grids with their views, columns and in-place editors, date and
' check editors, and Stimulsoft outlook panels. Because the class is Partial, these declarations
' merge at compile time with the class's other parts, and every part shares these fields. Each
' field is a reference that stays Nothing until code assigns it, so any code that reads one must
' run after that assignment.
#Region "Imports"
Imports DevExpress.XtraEditors
Imports MenuPaf
Imports System.Data.SqlClient
Imports MisterChefNet.VENDAS.DAL
Imports MisterChefNet.Views
Imports MisterChefNet.PresentationModeRelatorio
Imports DevExpress.XtraGrid
#End Region

Partial Public Class FRM_Relatorio_Creditos_Promoter
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Atributos"
#End Region

    ''' <summary>
    ''' Because these fields are WithEvents, any method that names one in a Handles clause is
    ''' attached to whatever object the field holds. Assigning a new control moves those handlers to
    ''' it, and assigning Nothing detaches them. Friend scope lets any code in the assembly do
    ''' either.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' An ImageList serves images by index or key, and menu items that set an image index refer
    ''' into it, so reordering its images changes the picture each item shows.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' The BarManager owns the bars and bar items declared below, and an item appears on screen
    ''' only when a link to it is placed in a bar or submenu.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' A BarSubItem opens a dropdown of item links instead of acting itself when clicked, so only
    ''' the BarButtonItems linked inside it carry the actual commands.
    ''' </summary>
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeComissao40Colunas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSelecionaProdutosTodosAtendentes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' This subitem and the HTML and TXT ones can be linked inside the export subitem, giving a
    ''' two-level menu whose leaves are the button items that follow each of them.
    ''' </summary>
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcelComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaExcelProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarHtmlComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtmlProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXT As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarTXTComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXTProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The BarManager places docked bars inside these four dock controls, one per form edge; the
    ''' names carry no edge, so which edge each holds is set where they are configured.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeComissao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProduto As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Repository items are editor templates that grid columns point to; one instance can serve
    ''' many columns, so changing its settings changes every column that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' A GridControl shows data through one main view and may keep further views for detail levels,
    ''' so several GridView fields can belong to one control; its settings decide which view is
    ''' main.
    ''' </summary>
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' An StiOutlookBar stacks collapsible panels, and the two StiOutlookPanel fields that follow
    ''' are pages of such a bar, each hosting its own child controls.
    ''' </summary>
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The columns of this grid are numbered rather than named, so the field name gives no hint of
    ''' the data shown; check each column's FieldName binding before editing it.
    ''' </summary>
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' An image combo box repository item maps stored values to a caption and image, so a value
    ''' with no matching entry shows no picture.
    ''' </summary>
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNomeAtendente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A DateEdit's EditValue can be Nothing when the box is cleared, so code reading these two
    ''' dates must handle a missing value as well as a start later than the end.
    ''' </summary>
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkPeriodo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLojaProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPeriodoProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkGrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSubgrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColCodProduto As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' ColCreditos and ColCredito differ by one letter, so a change meant for one column can easily
    ''' land on the other.
    ''' </summary>
    Friend WithEvents ColCodPromoter As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPromoter As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCreditos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCredito As DevExpress.XtraGrid.Columns.GridColumn

End Class
