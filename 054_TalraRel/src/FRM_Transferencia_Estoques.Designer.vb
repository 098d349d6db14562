Partial Class FRM_Transferencia_Estoques
    Inherits DevExpress.XtraEditors.XtraForm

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
    Friend WithEvents StiButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboEstoque As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cboEstoqueDestino As DevExpress.XtraEditors.LookUpEdit
    Public Sub New()
        regKey = "DevExpress\XtraGrid\Layouts\MainLayout"

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtGrupo As Controles.TextoNumerico
    Friend WithEvents txtSubgrupo As Controles.TextoNumerico
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents lblSubgrupo As System.Windows.Forms.Label
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents txtPrecoCompra As Controles.TextoNumerico
    Friend WithEvents lblPrecoCompra As System.Windows.Forms.Label
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents txtUnidadeCompra As Controles.TextoNumerico
    Friend WithEvents txtFator As Controles.TextoNumerico
    Friend WithEvents lblFator As System.Windows.Forms.Label
    Friend WithEvents lblUnCompra As System.Windows.Forms.Label
    Friend WithEvents txtDataCotacao As Controles.TextoNumerico
    Friend WithEvents txtResponsavel As Controles.TextoNumerico
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents chkEncerrada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtUnidadeVenda As Controles.TextoNumerico
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoInventario As Controles.TextoNumerico
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtQtdeTransferencia As Controles.TextoNumerico
    Friend WithEvents txtQtdeOrigem As Controles.TextoNumerico
    Friend WithEvents txtQtdeDestino As Controles.TextoNumerico
    Friend WithEvents ColQtdeTransferencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
End Class
