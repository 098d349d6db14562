Partial Class FRM_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuSelecionaProdutos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesSelecionarProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesSelecionarGrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesSelecionarSubgrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesSelecionarFornecedores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAdicionar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboEstoque As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboEstoqueDestino As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboMotivo As Stimulsoft.Controls.StiComboBox
    Friend WithEvents ColMotivoDesperdicio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkMostrarOperadorDisperdicio As System.Windows.Forms.CheckBox
    Friend WithEvents chkMostrarMotivoDesperdicio As System.Windows.Forms.CheckBox
    Friend WithEvents ColIdDesperdicio As DevExpress.XtraGrid.Columns.GridColumn

    Public Sub New()
        regKey = "DevExpress\XtraGrid\Layouts\MainLayout"
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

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
    Friend WithEvents txtGrupo As Controles.TextoNumerico
    Friend WithEvents txtSubgrupo As Controles.TextoNumerico
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtResponsavel As Controles.TextoNumerico
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents chkEncerrada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtDataTransferencia As Controles.TextoNumerico
    Friend WithEvents txtCodigoTransferencia As Controles.TextoNumerico
    Friend WithEvents ColQtdeSaida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ColMotivo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkDataOntem As System.Windows.Forms.CheckBox
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents txtQtdeOrigem As Controles.TextoNumerico
    Friend WithEvents txtPrecoCompra As Controles.TextoNumerico
    Friend WithEvents txtUnidadeVenda As Controles.TextoNumerico
    Friend WithEvents txtFator As Controles.TextoNumerico
    Friend WithEvents txtUnidadeCompra As Controles.TextoNumerico
    Friend WithEvents txtQtdeTransferencia As Controles.TextoNumerico
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
End Class
