Partial Class FRM_Transferencia_Estoques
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

    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtCodigoInventario As Controles.TextoNumerico
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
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

    Friend WithEvents PbMenuCadastroLojas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblUnCompra As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFator As Controles.TextoNumerico
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtGrupo As Controles.TextoNumerico
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtSubgrupo As Controles.TextoNumerico
    Friend WithEvents PbMenuImpressos As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtUnidadeVenda As Controles.TextoNumerico
    Friend WithEvents lblFator As System.Windows.Forms.Label
    Friend WithEvents PbMenuOperacoesGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PbMenuSelecionaProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesSelecionarGrupos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtUnidadeCompra As Controles.TextoNumerico
    Friend WithEvents PbMenuOperacoesSelecionarSubgrupos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesSelecionarFornecedores As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PbMenuOperacoesCancelamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesCancelamentoLinha As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesCancelamentoTotal As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroGrupoSubgrupo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtQtdeDestino As Controles.TextoNumerico
    Friend WithEvents PbMenuOperacoesSelecionarProduto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwBtCadastros As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents cbEstoqueDestino As Stimulsoft.Controls.StiComboBox
    Friend WithEvents ColQtdeTransferencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbEstoque As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtQtdeOrigem As Controles.TextoNumerico
    Friend WithEvents chkEncerrada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents txtResponsavel As Controles.TextoNumerico
    Friend WithEvents txtPrecoCompra As Controles.TextoNumerico
    Friend WithEvents txtDataCotacao As Controles.TextoNumerico
    Friend WithEvents PbMenuCadastroComposicoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents Botao_Adicionar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblPrecoCompra As System.Windows.Forms.Label
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents lblSubgrupo As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PbMenuCadastroEstoque As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtQtdeTransferencia As Controles.TextoNumerico
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl

    Private DataSet_Estoque As DataSet
    Private DataTable_Estoque As DataTable

    Private DataSet_Estoque_Destino As DataSet
    Private DataTable_Estoque_Destino As DataTable

    Private DataSet_Transferencia As DataSet
    Private DataTable_Transferencia As DataTable

    Private DataSet_Fornecedores As DataSet
    Private DataTable_Fornecedores As DataTable

    Private ItemDataRow As DataRow

    Dim regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColPreço As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StiButton1 As Stimulsoft.Controls.StiButton
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
