Partial Public Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnMenuCadastroLojas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroEstoque As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroComposicoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroGrupoSubgrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAdicionar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboEstoque As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cboEstoqueDestino As DevExpress.XtraEditors.LookUpEdit

    Public Sub New()
        regKey = "DevExpress\XtraGrid\Layouts\MainLayout"
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents lblSubgrupo As System.Windows.Forms.Label
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ColQtdeTransferencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDataTransferencia As Controles.TextoNumerico
    Friend WithEvents txtCodigoTransferencia As Controles.TextoNumerico
    Friend WithEvents gbData As System.Windows.Forms.GroupBox
    Friend WithEvents gbLojaOrigem As System.Windows.Forms.GroupBox
    Friend WithEvents txtLojaOrigem As Controles.TextoNumerico
    Friend WithEvents txtNomeOrigem As Controles.TextoNumerico
    Friend WithEvents gbLojaDestino As System.Windows.Forms.GroupBox
    Friend WithEvents txtNomeDestino As Controles.TextoNumerico
    Friend WithEvents txtLojaDestino As Controles.TextoNumerico
    Friend WithEvents gbProduto As System.Windows.Forms.GroupBox
    Friend WithEvents DtVencimentoVarios As DevExpress.XtraEditors.LookUpEdit
End Class
