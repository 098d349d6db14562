Partial Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnMenuExportaTransferenciaEstoqueSaidaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTransferenciaEstoqueSaidaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTransferenciaEstoqueSaidaTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTransferenciaEstoqueEntrada As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaTransferenciaEstoqueEntradaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTransferenciaEstoqueEntradaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTransferenciaEstoqueEntradaTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTransferenciaLojaSaida As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaTransferenciaLojaSaidaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTransferenciaLojaSaidaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTransferenciaLojaSaidaTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTransferenciaLojaEntrada As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaTransferenciaLojaEntradaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTransferenciaLojaEntradaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTransferenciaLojaEntradaTXT As DevExpress.XtraBars.BarButtonItem

    Dim ArmazenaMarcado As Boolean = False
    Dim ArmazenaExpandeLoja As Boolean = True
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    Dim CarregandoTela As Boolean = True

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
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
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents txtCodigo As Controles.TextoNumerico
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView10 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView11 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView12 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView13 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView14 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColDataEntrega As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeCompraUnCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataSaida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeSaida As DevExpress.XtraGrid.Columns.GridColumn
End Class
