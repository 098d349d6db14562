' Declares the fields of a DevExpress XtraForm: date editors, check edits and a store grid, two
' further grid controls with their views, columns and in-place editor repository items, Stimulsoft
' outlook panels and buttons, and a DevExpress bar manager with print and export menu items. Every
' control field is Friend WithEvents, so handlers written with Handles clauses anywhere in the
' class bind to whatever object the field currently holds, and move to a new object if the field
' is reassigned. The Imports above apply only to this source file, not to any other Partial
' declaration of the same class.
Imports TalraRel.Util
Imports RalreTix.ToPay
Imports System.Drawing.Drawing2D
Imports ClassesMisterChefNet
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Security

Partial Public Class FRM_RelatorioComissoes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Private and given no initial value, so it holds Nothing until some code assigns it; any
    ''' reader must allow for Nothing.
    ''' </summary>
    Private SetorComissao As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope makes each control reachable from any code in the same assembly, not only from
    ''' this form, so renaming or retyping a field can break callers outside the class.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Repository items are editor settings that grid columns reference for in-place editing; one
    ''' item can serve several columns, even across views, so changing its properties changes every
    ''' column that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A GridColumn shows data only after it is added to a view's Columns collection and its
    ''' FieldName matches a field of the bound data source; declaring it here places nothing on
    ''' screen.
    ''' </summary>
    Friend WithEvents ColCod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAtendente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEsperado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColRealizado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColRepique As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColReceber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaration order sets no parent: a column such as GridColumn2 belongs to whichever view it
    ''' is added to, whatever field it follows here.
    ''' </summary>
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNomeAtendente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPercentual As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A DateEdit's EditValue can be empty when the user clears it, so code that reads these two
    ''' editors should check for that before converting the value to a date.
    ''' </summary>
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A CheckEdit's Checked property starts as False until set in code or by the user.
    ''' </summary>
    Friend WithEvents ChkSalao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkEntrega As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColNumeroAtendimentos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkPeriodo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLojaProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPeriodoProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkGrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSubgrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColPercentualRepique As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChkData As DevExpress.XtraEditors.CheckEdit

    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' Bar items appear only once they are linked into a bar or into a BarSubItem; declaring a
    ''' BarButtonItem or BarSubItem field shows nothing on its own.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarManager docks its bars through BarDockControls, one for each form edge (top, bottom,
    ''' left and right); all four must stay on the form for barMenu to have a place to dock.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Pressing a BarButtonItem raises ItemClick rather than Click, so handlers for this button and
    ''' the print and export buttons below must handle ItemClick.
    ''' </summary>
    Friend WithEvents btnMenuSelecionaProdutosTodosAtendentes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeComissao40Colunas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeDesempenho40Colunas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcelComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaExcelProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaHtmlComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtmlProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTxt As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaTxtComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTxtProdutos As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' btMarcarTodos is a Stimulsoft StiButton, not a DevExpress bar item, so its handler uses the
    ''' standard Click event, as btFiltrar's does.
    ''' </summary>
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    ''' <summary>
    ''' Declared last, but its position among the fields has no effect on where it appears or when
    ''' its events fire.
    ''' </summary>
    Friend WithEvents chkAtendenteAgente As DevExpress.XtraEditors.CheckEdit
End Class
