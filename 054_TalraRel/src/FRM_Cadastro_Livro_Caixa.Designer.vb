Partial Class FRM_Cadastro_Livro_Caixa
   Inherits DevExpress.XtraEditors.XtraForm

   Public Inserir As Boolean
   Public Gravar As Boolean
   Public Excluir As Boolean
   Private VariavelGravacao As Boolean
   Private Row As Integer
   Private CodigoNovo As String
   Private GUID As String
   Private Automatico As Boolean
   Friend WithEvents imlMenu As System.Windows.Forms.ImageList
   Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
   Friend WithEvents barMenu As DevExpress.XtraBars.Bar
   Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
   Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnMenuFocoPesquisa As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnAnterior As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnProximo As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
   Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
   Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
   Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
   Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
   Friend WithEvents cboMenuRelatorios As DevExpress.XtraBars.BarSubItem
   Friend WithEvents cboMenuCadastros As DevExpress.XtraBars.BarSubItem
   Friend WithEvents btnCompensar As DevExpress.XtraBars.BarSubItem
   Friend WithEvents btnCompensaUm As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnCompensaTodos As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnMenuDescompensar As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnMenuImprimirLista As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnMenuMovimentacao As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
   Friend WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnMenuExportarTxt As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnMenuCadastroFormaPgto As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnMenuCadastroPlanoContas As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents btnMenuCadastroContasFinanceiras As DevExpress.XtraBars.BarButtonItem
   Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
   Private AberturaTela As Boolean
   Private CodigoLojaSelecionada As String
   Private components As System.ComponentModel.IContainer
   Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
   Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
   Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
   Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
   Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
   Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
   Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
   Friend WithEvents chkCompensado As Stimulsoft.Controls.StiCheckBox
   Friend WithEvents chkTransferencia As Stimulsoft.Controls.StiCheckBox
   Friend WithEvents GBoxCadastro As System.Windows.Forms.GroupBox
   Friend WithEvents txtValorOriginal As Controles.TextoNumerico
   Friend WithEvents lblValorOriginal As System.Windows.Forms.Label
   Friend WithEvents lblNControle As System.Windows.Forms.Label
   Friend WithEvents txtCodigoBarras As Controles.TextoNumerico
   Friend WithEvents lblCodigoBarras As System.Windows.Forms.Label
   Friend WithEvents txtSaida As Controles.TextoNumerico
   Friend WithEvents lblSaida As System.Windows.Forms.Label
   Friend WithEvents txtDocumento As Controles.TextoNumerico
   Friend WithEvents lblDocumento As System.Windows.Forms.Label
   Friend WithEvents txtCheque As Controles.TextoNumerico
   Friend WithEvents lblCheque As System.Windows.Forms.Label
   Friend WithEvents txtHistorico3 As Controles.TextoNumerico
   Friend WithEvents lblHistorico3 As System.Windows.Forms.Label
   Friend WithEvents txtHistorico2 As Controles.TextoNumerico
   Friend WithEvents lblHistorico2 As System.Windows.Forms.Label
   Friend WithEvents txtHistorico1 As Controles.TextoNumerico
   Friend WithEvents lblHistorico1 As System.Windows.Forms.Label
   Friend WithEvents txtFornecedor_Credor As Controles.TextoNumerico
   Friend WithEvents lblFornecedor_Credor As System.Windows.Forms.Label
   Friend WithEvents txtPlanoContas2 As Controles.TextoNumerico
   Friend WithEvents lblPlanoContas2 As System.Windows.Forms.Label
   Friend WithEvents txtPlanoContas1 As Controles.TextoNumerico
   Friend WithEvents lblPlanoContas1 As System.Windows.Forms.Label
   Friend WithEvents txtEntrada As Controles.TextoNumerico
   Friend WithEvents lblDataEmissao As System.Windows.Forms.Label
   Friend WithEvents lblDataLancamento As System.Windows.Forms.Label
   Friend WithEvents lblEntrada As System.Windows.Forms.Label
   Friend WithEvents GBoxSaldo As System.Windows.Forms.GroupBox
   Friend WithEvents txtSaldo_Limite_Entadas_Saidas As Controles.TextoNumerico
   Friend WithEvents lblSaldo_Limite_Entadas_Saidas As System.Windows.Forms.Label
   Friend WithEvents txtSaidasAberto As Controles.TextoNumerico
   Friend WithEvents lblSaidasAberto As System.Windows.Forms.Label
   Friend WithEvents txtEntradasAberto As Controles.TextoNumerico
   Friend WithEvents lblEntradasAberto As System.Windows.Forms.Label
   Friend WithEvents lbligual As System.Windows.Forms.Label
   Friend WithEvents lblSoma As System.Windows.Forms.Label
   Friend WithEvents txtLimite As Controles.TextoNumerico
   Friend WithEvents lblLimite As System.Windows.Forms.Label
   Friend WithEvents txtSaldo_Limite As Controles.TextoNumerico
   Friend WithEvents txtSaldoAtual As Controles.TextoNumerico
   Friend WithEvents lblSaldoAtual As System.Windows.Forms.Label
   Friend WithEvents lblSaldo_Limite As System.Windows.Forms.Label
   Friend WithEvents GBoxContaSelecionada As System.Windows.Forms.GroupBox
   Friend WithEvents lblConta As System.Windows.Forms.Label
   Friend WithEvents txtAgencia As Controles.TextoNumerico
   Friend WithEvents lblAgencia As System.Windows.Forms.Label
   Friend WithEvents lblNomeConta As System.Windows.Forms.Label
   Friend WithEvents ColunaControle As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents ColunaDataEmissao As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents ColunaEntrada As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents ColunaSaida As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents ColunaHistorico As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents ColunaCompensado As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents ColunaPC1 As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents ColunaPC2 As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents ColunaNCheque As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
   Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
   Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
   Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
   Friend WithEvents GBoxLoja As System.Windows.Forms.GroupBox
   Friend WithEvents txtDataLancamento As DevExpress.XtraEditors.DateEdit
   Friend WithEvents cbNomeConta As Stimulsoft.Controls.StiComboBox
   Friend WithEvents cbLoja As Stimulsoft.Controls.StiComboBox
   Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
   Friend WithEvents txtDataBusca1 As DevExpress.XtraEditors.DateEdit
   Friend WithEvents txtDataBusca2 As DevExpress.XtraEditors.DateEdit
   Friend WithEvents lbla As System.Windows.Forms.Label
   Friend WithEvents txtDataEmissao As DevExpress.XtraEditors.DateEdit
   Friend WithEvents txtContaCorrente As Controles.TextoNumerico
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents txtControlePagamento As Controles.TextoNumerico
   Friend WithEvents txtControleRecebimento As Controles.TextoNumerico
   Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
   Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
   Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
   Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
   Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
   Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
   Friend WithEvents Col2_Controle As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents Col2_Compensado As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents Col2_DtEmissao As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents Col2_Entrada As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents Col2_Saida As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents Col2_PL1 As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents Col2_PL2 As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents Col2_Historico1 As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents Col2_Cheque As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents ColunaSaldo As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents Col2_Saldo As DevExpress.XtraGrid.Columns.GridColumn
   Friend WithEvents txtnControle As System.Windows.Forms.Label
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents txtDataEmissaoNovo As DevExpress.XtraEditors.DateEdit
End Class
