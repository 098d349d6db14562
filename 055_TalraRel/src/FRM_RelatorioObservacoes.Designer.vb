Partial Class FRM_RelatorioObservacoes
    Inherits DevExpress.XtraEditors.XtraForm

    Private MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True
    Private PodeFechar As Boolean
    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PowerButtonBusca As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonInfosExtras As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeCompostos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcelComissoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcelProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarHtmlComissoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarHtmlProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarTXTComissoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarTXTProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuSelecionaProdutosTodosAtendentes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuImprimeProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColObservacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColObservacaoNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuObservacoes40Colunas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbObservacoesSubgrupos40Colunas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColCod As DevExpress.XtraGrid.Columns.GridColumn
End Class
