' Declares a DevExpress XtraForm that holds references to its controls and a small set of private
' state fields. The controls include DevExpress grid controls with their grid views, columns and
' repository editors, a Stimulsoft outlook bar and outlook panels, two DateEdit fields, two
' Controles.TextoNumerico fields, buttons, menu items, labels, a panel, a group box and a picture
' box. Every control field is Friend WithEvents. A method in this class with a Handles clause
' naming one of them is therefore wired to whichever control instance that field currently holds.
Partial Public Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Assigning a new panel to a WithEvents field detaches Handles-bound handlers from the
    ''' previous instance and attaches them to the new one, so replacing this or any other control
    ''' field at run time carries its event wiring along. Being Friend, the field is also reachable
    ''' from any code in the same assembly, not only from this form.
    ''' </summary>
    Friend WithEvents sopVendaDireta As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents sopSaida As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents sopCompra As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents sopInventario As Stimulsoft.Controls.StiOutlookPanel
    ''' <summary>
    ''' A RepositoryItemCalcEdit is an editor template, not a control placed on the form. A grid
    ''' column uses it when the column's ColumnEdit points to it, giving numeric cells a drop-down
    ''' calculator, and one item may serve several columns.
    ''' </summary>
    Friend WithEvents RepositoryItemCalcEdit7 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    ''' <summary>
    ''' A RepositoryItemLookUpEdit shows, in place of a cell's stored key, the matching text from
    ''' its own DataSource; a key with no match there is shown as the item's NullText.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEdit7 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' A GridView lays out the rows of a GridControl. A grid shows its data only through the view
    ''' set as its MainView, so a view not attached to any grid displays nothing.
    ''' </summary>
    Friend WithEvents GridView15 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit8 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents RepositoryItemLookUpEdit8 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView16 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents sopTransferenciaEstoqueSaida As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents sopTransferenciaEstoqueEntrada As Stimulsoft.Controls.StiOutlookPanel
    ''' <summary>
    ''' A GridControl draws its rows from its DataSource; when the DataSource is Nothing or holds no
    ''' rows, the grid shows an empty view rather than raising an error.
    ''' </summary>
    Friend WithEvents gcTransferenciaEstoqueSaida As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A GridColumn reads the data field named by its FieldName, and a FieldName with no matching
    ''' field in the source leaves the column's cells blank instead of throwing.
    ''' </summary>
    Friend WithEvents ColDataTransferenciaEstoqueSaida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeTransferenciaEstoqueSaida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' This column is a separate GridColumn object from ColQtdeTransferenciaEstoqueSaida, so each
    ''' keeps its own FieldName, display format and summary settings, and changing one does not
    ''' affect the other.
    ''' </summary>
    Friend WithEvents ColQtdeTransferenciaEstoqueSaidaUnCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTransferenciaLojaSaida As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColQtdeSaida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataTransferenciaLojaSaida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColQtdeTransferenciaLojaSaida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeTransferenciaLojaSaidaUnCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents sopTransferenciaLojaSaida As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gcTransferenciaEstoqueEntrada As DevExpress.XtraGrid.GridControl
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView17 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColDataTransferenciaEstoqueEntrada As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' StiButton is a Stimulsoft button control; a Handles clause on its Click event runs only for
    ''' the instance stored in this field at the moment of the click.
    ''' </summary>
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents ColDiferencaInventario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents gcSaidas As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gcVendaDireta As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcVendaComposicao As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcCompras As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColQtdeVendaComposicaoUnCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeVendaComposicao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataVendaComposicao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ColQtdeVendaDiretaUnCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeVendaDireta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataVendaDireta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeSaidaUnCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataSaida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeCompraUnCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView14 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemLookUpEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCalcEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GridView13 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView12 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemLookUpEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCalcEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView11 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A PanelControl is a container, so controls placed in its Controls collection move, hide and
    ''' are disposed together with it.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ColQtdeTransferenciaEstoqueEntrada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColDataTransferenciaEstoqueEntradaUnCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView10 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCalcEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RepositoryItemCalcEdit9 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit9 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView18 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents txtCodigo As Controles.TextoNumerico
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents sopTransferenciaLojaEntrada As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcTransferenciaLojaEntrada As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A RepositoryItemImageComboBox maps each cell value to an entry in its Items list that pairs
    ''' a description with an image index; a value with no matching entry has no description or
    ''' image to show.
    ''' </summary>
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView19 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColDataTransferenciaLojaEntrada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeTransferenciaLojaEntrada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataTransferenciaLojaEntradaUnCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents RepositoryItemCalcEdit10 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit10 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView20 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuImprimeTransferenciaEstoqueSaida As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuImprimeTransferenciaLojaSaida As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuImprimeTransferenciaEstoqueEntrada As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuImprimeTransferenciaLojaEntrada As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportaTransferenciaEstoqueSaida As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuExportaTransferenciaEstoqueEntrada As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTransferenciaLojaSaida As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTransferenciaLojaEntrada As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTransferenciaEstoqueSaidaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTransferenciaEstoqueSaidaHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTransferenciaEstoqueSaidaTxt As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTransferenciaEstoqueEntradaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A DateEdit keeps its value in EditValue, which is Nothing while the editor is empty, so
    ''' reading it has to allow for no date being chosen.
    ''' </summary>
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' This DateEdit keeps its own value independently of txtDataFim, and these declarations set no
    ''' rule between the two, so any start-before-end check has to be applied where the dates are
    ''' read.
    ''' </summary>
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColQtdeCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataEntrega As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

#Region "Variaveis"

    ''' <summary>
    ''' Boolean fields start as False, so any check of these flags before their first assignment
    ''' reads False.
    ''' </summary>
    Private ArmazenaMarcado As Boolean
    ''' <summary>
    ''' Unlike the Friend control fields above, this field and the others in this region are
    ''' Private, so only code inside this form class can read or change them.
    ''' </summary>
    Private ArmazenaExpandeLoja As Boolean
    ''' <summary>
    ''' String fields start as Nothing until assigned, so calling a member such as Length on one
    ''' before it is set throws NullReferenceException.
    ''' </summary>
    Private SelecaoLojaC As String
    ''' <summary>
    ''' SelecaoLoja and SelecaoLojaC are independent fields, so assigning one leaves the other
    ''' unchanged.
    ''' </summary>
    Private SelecaoLoja As String
    ''' <summary>
    ''' This flag also starts as False.
    ''' </summary>
    Private CarregandoTela As Boolean
    ''' <summary>
    ''' These two values are held as String, so any date or store kept here keeps only the text that
    ''' was assigned, not a typed value.
    ''' </summary>
    Private ArmazenaDataExporta As String
    ''' <summary>
    ''' When a date is kept here as text, turning it back into a Date depends on the culture in
    ''' effect at parse time, so text written under one culture may parse differently or fail under
    ''' another.
    ''' </summary>
    Private ArmazenaLojaExporta As String

#End Region

    ''' <summary>
    ''' Disposing this container disposes every component that was added to it. The field stays
    ''' Nothing until a container is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class
