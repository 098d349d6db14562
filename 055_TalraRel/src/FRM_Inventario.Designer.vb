Partial Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private dsE As System.Data.DataSet
    Private dtE As System.Data.DataTable
    Private dsI As System.Data.DataSet
    Private dtI As System.Data.DataTable
    Private dr As System.Data.DataRow
    Private regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"
    Private Pergunta_Imp_Exp_Contagem As Boolean
    Private InventarioAtual As String

    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColFornecedor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuCadastroGrupoSubgrupo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Botao_Adicionar As Stimulsoft.Controls.StiButton
    Friend WithEvents txtDataCotacao As Controles.TextoNumerico
    Friend WithEvents PbMenuCadastroProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwBtCadastros As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtResponsavel As Controles.TextoNumerico
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastroLojas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtFator As Controles.TextoNumerico
    Friend WithEvents chkEncerrada As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents txtUnidadeVenda As Controles.TextoNumerico
    Friend WithEvents PbMenuCadastroEstoque As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUnidadeCompra As Controles.TextoNumerico
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColInventarioQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbEstoque As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtPeriodicidade As Controles.TextoNumerico
    Friend WithEvents txtSubgrupo As Controles.TextoNumerico
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PbMenuOperacoesSelecionarPeriodicidade As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtPrecoCompra As Controles.TextoNumerico
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtGrupo As Controles.TextoNumerico
    Friend WithEvents PbMenuOperacoesSelecionaInventarioPendente As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesSalvar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ColUnidade_2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblPrecoCompra As System.Windows.Forms.Label
    Friend WithEvents ColPrecoCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gbProduto As System.Windows.Forms.GroupBox
    Friend WithEvents chkPorUNDCompra As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ColPorUnidadeCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents ColPrecoUnitario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents lblSubgrupo As System.Windows.Forms.Label
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuOperacoesCancelamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents ColFator As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkDataOntem As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigoTransferencia As Controles.TextoNumerico
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblUnCompra As System.Windows.Forms.Label
    Friend WithEvents PbMenuImpressos As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoesSelecionarProduto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents gbData As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodigoInventario As System.Windows.Forms.Label
    Friend WithEvents lblFator As System.Windows.Forms.Label
    Friend WithEvents PbMenuOperacoesGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuSelecionaProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblFornecedor As System.Windows.Forms.Label
    Friend WithEvents cbMotivoInventario As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtFornecedor As Controles.TextoNumerico
    Friend WithEvents PbMenuCadastroComposicoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesCancelamentoTotal As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PbMenuOperacoesSelecionarGrupos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesSelecionarSubgrupos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtQuantidadeAtual As Controles.TextoNumerico
    Friend WithEvents txtQuantidadeContada As Controles.TextoNumerico
    Friend WithEvents ColDiferenca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeAtual As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuOperacoesCancelamentoLinha As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesSelecionarFornecedores As Pelvatra.PowerTouch.PowerButtonMenuItem
End Class
