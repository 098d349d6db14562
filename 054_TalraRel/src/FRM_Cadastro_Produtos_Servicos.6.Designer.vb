Partial Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Produtos_Servicos))
        Me.ImageList1 = New System.Windows.Forms.ImageList
        Me.panelDadosProduto = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btRestaurar = New Stimulsoft.Controls.StiButton
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox
        Me.txtBuscaRapida = New Controles.TextoNumerico
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkCodigoBarras = New System.Windows.Forms.CheckBox
        Me.txtPrecoSaida = New Controles.TextoNumerico
        Me.lblPrecoVenda = New System.Windows.Forms.Label
        Me.btCalcularMargemLucro = New Stimulsoft.Controls.StiButton
        Me.txtMargemLucro = New Controles.TextoNumerico
        Me.txtGrupo = New Controles.TextoNumerico
        Me.txtSubgrupo = New Controles.TextoNumerico
        Me.txtDataAtualizacao = New System.Windows.Forms.Label
        Me.txtOperador = New System.Windows.Forms.Label
        Me.lblDataAtualizacao = New System.Windows.Forms.Label
        Me.lblOperador = New System.Windows.Forms.Label
        Me.lblGrupo = New System.Windows.Forms.Label
        Me.lblSubgrupo = New System.Windows.Forms.Label
        Me.lblNomeProduto = New System.Windows.Forms.Label
        Me.txtNomeProduto = New Controles.TextoNumerico
        Me.lblMargemLucro = New System.Windows.Forms.Label
        Me.lblDescricaoProduto = New System.Windows.Forms.Label
        Me.lblCodigoProduto = New System.Windows.Forms.Label
        Me.txtPrecoVenda = New Controles.TextoNumerico
        Me.txtPrecoCompra = New Controles.TextoNumerico
        Me.txtDescricaoProduto = New Controles.TextoNumerico
        Me.lblPrecoCompra = New System.Windows.Forms.Label
        Me.cbLocalImpressao = New Stimulsoft.Controls.StiComboBox
        Me.lblLocalImpressao = New System.Windows.Forms.Label
        Me.txtCodigoProduto = New Controles.TextoNumerico
        Me.Label3 = New System.Windows.Forms.Label
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaCodigoProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNomeProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaGrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaEstoque = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaPreco = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.lblFornecedor = New System.Windows.Forms.Label
        Me.lblCodigoReferencia = New System.Windows.Forms.Label
        Me.txtCodigoReferencia = New Controles.TextoNumerico
        Me.txtFornecedor = New Controles.TextoNumerico
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookForncedor = New Stimulsoft.Controls.StiOutlookPanel
        Me.StiButton2 = New Stimulsoft.Controls.StiButton
        Me.StiButton1 = New Stimulsoft.Controls.StiButton
        Me.gcFornecedores = New System.Windows.Forms.DataGridView
        Me.OutlookPrecoSetor = New Stimulsoft.Controls.StiOutlookPanel
        Me.btExcluirPrecoSetor = New Stimulsoft.Controls.StiButton
        Me.btInserirPrecoSetor = New Stimulsoft.Controls.StiButton
        Me.txtPorcentagemSetor = New Controles.TextoNumerico
        Me.txtPrecoSetor = New Controles.TextoNumerico
        Me.lblSetorPorcento = New System.Windows.Forms.Label
        Me.lblValorVendaSetor = New System.Windows.Forms.Label
        Me.cbSetor = New Stimulsoft.Controls.StiComboBox
        Me.lblPrecoSetor = New System.Windows.Forms.Label
        Me.GridPrecoSetores = New System.Windows.Forms.DataGridView
        Me.colunaSetor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.precovenda = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.porcentagem = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutlookPanelAjustaPreco = New Stimulsoft.Controls.StiOutlookPanel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtNovoPreco = New Controles.TextoNumerico
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtDataAtualizacaoPreco = New Controles.TextoNumerico
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtDataAtualizacaoNaoExibirnoCardapio = New Controles.TextoNumerico
        Me.Label19 = New System.Windows.Forms.Label
        Me.chkAtualizacaoNaoExibirCardapio = New Stimulsoft.Controls.StiCheckBox
        Me.OutlookPanelFoto = New Stimulsoft.Controls.StiOutlookPanel
        Me.PctProduto = New System.Windows.Forms.PictureBox
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colFoto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
        Me.OutlookPanelHappyHour = New Stimulsoft.Controls.StiOutlookPanel
        Me.gcItensHappyHour = New DevExpress.XtraGrid.GridControl
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.gcCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcDtInicio = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcDtTermino = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox5 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView10 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.chkProdutoHappyHour = New Stimulsoft.Controls.StiCheckBox
        Me.chkAbateProdutoHappyHour = New Stimulsoft.Controls.StiCheckBox
        Me.txtCodigoHappyHour = New Controles.TextoNumerico
        Me.Label11 = New System.Windows.Forms.Label
        Me.otlpnlPromocao = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtPromoHoraFim = New DevExpress.XtraEditors.TextEdit
        Me.txtPromoHoraInicio = New DevExpress.XtraEditors.TextEdit
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtPromoDataFim = New Controles.TextoNumerico
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtPromoDataInicio = New Controles.TextoNumerico
        Me.chkPromoHabilitado = New Stimulsoft.Controls.StiCheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.chkPromoSabado = New Stimulsoft.Controls.StiCheckBox
        Me.chkPromoSegunda = New Stimulsoft.Controls.StiCheckBox
        Me.chkPromoTerca = New Stimulsoft.Controls.StiCheckBox
        Me.chkPromoQuarta = New Stimulsoft.Controls.StiCheckBox
        Me.chkPromoDomingo = New Stimulsoft.Controls.StiCheckBox
        Me.chkPromoSexta = New Stimulsoft.Controls.StiCheckBox
        Me.chkPromoQuinta = New Stimulsoft.Controls.StiCheckBox
        Me.chkPromoPercentual = New Stimulsoft.Controls.StiCheckBox
        Me.txtPromoPreco = New Controles.TextoNumerico
        Me.Label29 = New System.Windows.Forms.Label
        Me.chkVenderEmPromocao = New Stimulsoft.Controls.StiCheckBox
        Me.OutlookPanelEntrega = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtTempoEntregaAdicional = New Controles.TextoNumerico
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtnDiasProdutoMarketing = New Controles.TextoNumerico
        Me.chkProdutoMarkentig = New Stimulsoft.Controls.StiCheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.OutlookPanelIntegracao = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtCodigoExportacao = New Controles.TextoNumerico
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtLinhaWisr = New Controles.TextoNumerico
        Me.lblLinhaWisr = New System.Windows.Forms.Label
        Me.chkChoppControl = New Stimulsoft.Controls.StiCheckBox
        Me.chkDigitot = New Stimulsoft.Controls.StiCheckBox
        Me.txtDigitotMedidor = New Controles.TextoNumerico
        Me.Label10 = New System.Windows.Forms.Label
        Me.OutlookPanelSintegra = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtCSOSN = New Controles.TextoNumerico
        Me.Label41 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.txtAliquotaCOFINSValorEntrada = New Controles.TextoNumerico
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.cbTipoCalculoCofinsEntrada = New Stimulsoft.Controls.StiComboBox
        Me.txtCSTCOFINSEntrada = New Controles.TextoNumerico
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtAliquotaCOFINSPerEntrada = New Controles.TextoNumerico
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.txtAliquotaPISValorEntrada = New Controles.TextoNumerico
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.cbTipoCalculoPisEntrada = New Stimulsoft.Controls.StiComboBox
        Me.txtCSTPISEntrada = New Controles.TextoNumerico
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtAliquotaPISPerEntrada = New Controles.TextoNumerico
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtCfopCompra = New Controles.TextoNumerico
        Me.lblCfopCompra = New System.Windows.Forms.Label
        Me.cbTributoCompra = New Stimulsoft.Controls.StiComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtReducaoICMS = New Controles.TextoNumerico
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtIPI = New Controles.TextoNumerico
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCST = New Controles.TextoNumerico
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPlano1 = New Controles.TextoNumerico
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtPlano2 = New Controles.TextoNumerico
        Me.Label24 = New System.Windows.Forms.Label
        Me.OutlookPanelPocket = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtTextoPocket = New Controles.TextoNumerico
        Me.Label12 = New System.Windows.Forms.Label
        Me.PnPrdPocket = New System.Windows.Forms.Panel
        Me.lblQtdePocket = New System.Windows.Forms.Label
        Me.lblPrdPocket = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.OutlookPanelTouch = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtQuantidadeMinimaAdicionais = New Controles.TextoNumerico
        Me.lblQuantidadeMinimaAdicionais = New System.Windows.Forms.Label
        Me.txtQuantidadeMaximaAdicionais = New Controles.TextoNumerico
        Me.chkNaoVenderAdicional = New Stimulsoft.Controls.StiCheckBox
        Me.chkApenasUmAdicional = New Stimulsoft.Controls.StiCheckBox
        Me.chkAdicionalApenasCascata = New Stimulsoft.Controls.StiCheckBox
        Me.chkExibeAdicional = New Stimulsoft.Controls.StiCheckBox
        Me.chkMaisVendido = New Stimulsoft.Controls.StiCheckBox
        Me.txtOrdemMaisVendido = New Controles.TextoNumerico
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtOrdemSubgrupo = New Controles.TextoNumerico
        Me.ColorEdit3 = New DevExpress.XtraEditors.ColorEdit
        Me.ChkDescontoAutomatico = New Stimulsoft.Controls.StiCheckBox
        Me.ChkComplemento = New Stimulsoft.Controls.StiCheckBox
        Me.ColorEdit2 = New DevExpress.XtraEditors.ColorEdit
        Me.ColorEdit1 = New DevExpress.XtraEditors.ColorEdit
        Me.lblCorTouch2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnTouch = New DevExpress.XtraEditors.SimpleButton
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtTextoBotao = New Controles.TextoNumerico
        Me.lblTextoBotaoTouch = New System.Windows.Forms.Label
        Me.lblCorTouch1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblQuantidadeMaximaAdicionais = New System.Windows.Forms.Label
        Me.OutlookPanelEstoqueAux = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtEstoqueTotal = New Controles.TextoNumerico
        Me.Label9 = New System.Windows.Forms.Label
        Me.GradeEstoqueAux = New DevExpress.XtraGrid.GridControl
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Col_CodEstAux = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_NomeEstAux = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_QtdeAux = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.StiOutlookPanel1 = New Stimulsoft.Controls.StiOutlookPanel
        Me.gcAdicional = New DevExpress.XtraGrid.GridControl
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.gcAColumCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcAColumNome = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcAColumUnidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox4 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.OutlookPanelComposicao = New Stimulsoft.Controls.StiOutlookPanel
        Me.gcComposicao = New DevExpress.XtraGrid.GridControl
        Me.GridViewComposicao = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColQuantidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCusto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColUn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.OutlookPanelBalanca = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtValidade2 = New Controles.TextoNumerico
        Me.txtReceita = New Controles.TextoNumerico
        Me.txtValidade1 = New Controles.TextoNumerico
        Me.lblReceita = New System.Windows.Forms.Label
        Me.txtSetor = New Controles.TextoNumerico
        Me.lblSetor = New System.Windows.Forms.Label
        Me.lblValidade1 = New System.Windows.Forms.Label
        Me.lblValidade2 = New System.Windows.Forms.Label
        Me.OutlookPanelFiscal = New Stimulsoft.Controls.StiOutlookPanel
        Me.UcDadosFiscais1 = New ucDadosFiscais
        Me.OutlookPanelGeral = New Stimulsoft.Controls.StiOutlookPanel
        Me.chkNaoVendavel = New Stimulsoft.Controls.StiCheckBox
        Me.chkMenorIdade = New Stimulsoft.Controls.StiCheckBox
        Me.chkPermitirIdentificacao = New Stimulsoft.Controls.StiCheckBox
        Me.chkContabilizarTicketMedio = New Stimulsoft.Controls.StiCheckBox
        Me.chkImprimirMonitor = New Stimulsoft.Controls.StiCheckBox
        Me.chkBloquearPreco = New Stimulsoft.Controls.StiCheckBox
        Me.txtPontoDesconto = New Controles.TextoNumerico
        Me.lblPontoDesconto = New System.Windows.Forms.Label
        Me.chkInventario = New Stimulsoft.Controls.StiCheckBox
        Me.chkNaoEstoqueOnLine = New Stimulsoft.Controls.StiCheckBox
        Me.chkImprimir_Ticket_1a1 = New Stimulsoft.Controls.StiCheckBox
        Me.chkImprimir_Boqueta = New Stimulsoft.Controls.StiCheckBox
        Me.chkPermitirVendaFracionada = New Stimulsoft.Controls.StiCheckBox
        Me.chkAuditoria = New Stimulsoft.Controls.StiCheckBox
        Me.chkCobrarConsumacao = New Stimulsoft.Controls.StiCheckBox
        Me.chkCobrarServico = New Stimulsoft.Controls.StiCheckBox
        Me.txtCreditosPromoter = New Controles.TextoNumerico
        Me.lblCreditosPromoter = New System.Windows.Forms.Label
        Me.txtPontosFidelidade = New Controles.TextoNumerico
        Me.txtTeclaTerminal = New Controles.TextoNumerico
        Me.txtQuantidadeMaximaVenda = New Controles.TextoNumerico
        Me.lblQtdeMaxima = New System.Windows.Forms.Label
        Me.lblTeclaTerminal = New System.Windows.Forms.Label
        Me.lblPontosFidelidade = New System.Windows.Forms.Label
        Me.chkExigeObservacao = New Stimulsoft.Controls.StiCheckBox
        Me.OutlookPanelEstoque = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtQuantidadeEncomendada = New Controles.TextoNumerico
        Me.txtDataUltimaCompra = New Controles.TextoNumerico
        Me.txtQuantidadeEstoque = New Controles.TextoNumerico
        Me.txtQuantidadeMinima = New Controles.TextoNumerico
        Me.lblQtdeEncomendada = New System.Windows.Forms.Label
        Me.lblUltimaCompra = New System.Windows.Forms.Label
        Me.lblQtdeMinimaEstoque = New System.Windows.Forms.Label
        Me.txtUnidadeCompra = New Controles.TextoNumerico
        Me.txtUnidadeVenda = New Controles.TextoNumerico
        Me.txtFator = New Controles.TextoNumerico
        Me.txtEstoque = New Controles.TextoNumerico
        Me.lblEstoque = New System.Windows.Forms.Label
        Me.lbUnSaida = New System.Windows.Forms.Label
        Me.lblFator = New System.Windows.Forms.Label
        Me.lblQtde = New System.Windows.Forms.Label
        Me.lblUnCompra = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtPeriodicidadeInventario = New Controles.TextoNumerico
        Me.OutlookPanelProducao = New Stimulsoft.Controls.StiOutlookPanel
        Me.chkExibirHappyHour = New Stimulsoft.Controls.StiCheckBox
        Me.chkExibiComoAdicional = New Stimulsoft.Controls.StiCheckBox
        Me.chkProcessado = New Stimulsoft.Controls.StiCheckBox
        Me.chkProdutoComposto = New Stimulsoft.Controls.StiCheckBox
        Me.chkPesavel = New Stimulsoft.Controls.StiCheckBox
        Me.chkNaoExibirCardapio = New Stimulsoft.Controls.StiCheckBox
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController
        Me.imlMenu = New System.Windows.Forms.ImageList
        Me.bmrMenu = New DevExpress.XtraBars.BarManager
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExcluir = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFocoPesquisa = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuExportaBalanca = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuToledo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFilizola = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuUrano = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuReajustePreco = New DevExpress.XtraBars.BarButtonItem
        Me.btnAtualizaCustoCompostos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCopiarEstoqueLoja = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuAdicional = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuOrdenarTouch = New DevExpress.XtraBars.BarButtonItem
        Me.btnCalculaMargemLucro = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCaculaMargemLucro_Produto = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCaculaMargemLucro_Fixo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMontarItensHappyHour = New DevExpress.XtraBars.BarButtonItem
        Me.btnFinalizarVigenciaPIS_COFINS_IPI = New DevExpress.XtraBars.BarButtonItem
        Me.btnImportarPIS_COFINS_IPI = New DevExpress.XtraBars.BarButtonItem
        Me.btnAnterior = New DevExpress.XtraBars.BarButtonItem
        Me.btnProximo = New DevExpress.XtraBars.BarButtonItem
        Me.btnComposicao = New DevExpress.XtraBars.BarButtonItem
        Me.btnIdentificadores = New DevExpress.XtraBars.BarButtonItem
        Me.btnVoltaPanels = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel
        Me.btnVoltarPaineis = New DevExpress.XtraBars.BarButtonItem
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookForncedor.SuspendLayout()
        CType(Me.gcFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPrecoSetor.SuspendLayout()
        CType(Me.GridPrecoSetores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelAjustaPreco.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.OutlookPanelFoto.SuspendLayout()
        CType(Me.PctProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelHappyHour.SuspendLayout()
        CType(Me.gcItensHappyHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.otlpnlPromocao.SuspendLayout()
        CType(Me.txtPromoHoraFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPromoHoraInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelEntrega.SuspendLayout()
        Me.OutlookPanelIntegracao.SuspendLayout()
        Me.OutlookPanelSintegra.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.OutlookPanelPocket.SuspendLayout()
        Me.PnPrdPocket.SuspendLayout()
        Me.OutlookPanelTouch.SuspendLayout()
        CType(Me.ColorEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.OutlookPanelEstoqueAux.SuspendLayout()
        CType(Me.GradeEstoqueAux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookPanel1.SuspendLayout()
        CType(Me.gcAdicional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelComposicao.SuspendLayout()
        CType(Me.gcComposicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewComposicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelBalanca.SuspendLayout()
        Me.OutlookPanelFiscal.SuspendLayout()
        Me.OutlookPanelGeral.SuspendLayout()
        Me.OutlookPanelEstoque.SuspendLayout()
        Me.OutlookPanelProducao.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox2)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Controls.Add(Me.GridControl2)
        Me.panelDadosProduto.Location = New System.Drawing.Point(5, 39)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(506, 504)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btRestaurar)
        Me.GroupBox2.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox2.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox2.Controls.Add(Me.btFiltrar)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(10, 219)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(482, 48)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'btRestaurar
        '
        Me.btRestaurar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btRestaurar.BackColor = System.Drawing.Color.Transparent
        Me.btRestaurar.Image = Nothing
        Me.btRestaurar.Location = New System.Drawing.Point(420, 20)
        Me.btRestaurar.Name = "btRestaurar"
        Me.btRestaurar.Size = New System.Drawing.Size(48, 22)
        Me.btRestaurar.TabIndex = 4
        Me.btRestaurar.Text = "Todos"
        Me.btRestaurar.UseVisualStyleBackColor = False
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cBoxPesquisa.BackColor = System.Drawing.Color.White
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Código", "Nome Produto", "Grupo", "Subgrupo", "Estoque", "Preço Venda"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(207, 20)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(153, 22)
        Me.cBoxPesquisa.TabIndex = 2
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.BackColor = System.Drawing.Color.White
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AoSair
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.Tab
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Composicao
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBuscaRapida.Location = New System.Drawing.Point(11, 21)
        Me.txtBuscaRapida.MaxLength = 100
        Me.txtBuscaRapida.MostrarMensagem = True
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(180, 21)
        Me.txtBuscaRapida.TabIndex = 1
        '
        'btFiltrar
        '
        Me.btFiltrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(366, 20)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 3
        Me.btFiltrar.Text = "Filtrar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkCodigoBarras)
        Me.GroupBox1.Controls.Add(Me.txtPrecoSaida)
        Me.GroupBox1.Controls.Add(Me.lblPrecoVenda)
        Me.GroupBox1.Controls.Add(Me.btCalcularMargemLucro)
        Me.GroupBox1.Controls.Add(Me.txtMargemLucro)
        Me.GroupBox1.Controls.Add(Me.txtGrupo)
        Me.GroupBox1.Controls.Add(Me.txtSubgrupo)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.Controls.Add(Me.lblGrupo)
        Me.GroupBox1.Controls.Add(Me.lblSubgrupo)
        Me.GroupBox1.Controls.Add(Me.lblNomeProduto)
        Me.GroupBox1.Controls.Add(Me.txtNomeProduto)
        Me.GroupBox1.Controls.Add(Me.lblMargemLucro)
        Me.GroupBox1.Controls.Add(Me.lblDescricaoProduto)
        Me.GroupBox1.Controls.Add(Me.lblCodigoProduto)
        Me.GroupBox1.Controls.Add(Me.txtPrecoVenda)
        Me.GroupBox1.Controls.Add(Me.txtPrecoCompra)
        Me.GroupBox1.Controls.Add(Me.txtDescricaoProduto)
        Me.GroupBox1.Controls.Add(Me.lblPrecoCompra)
        Me.GroupBox1.Controls.Add(Me.cbLocalImpressao)
        Me.GroupBox1.Controls.Add(Me.lblLocalImpressao)
        Me.GroupBox1.Controls.Add(Me.txtCodigoProduto)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(482, 205)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'chkCodigoBarras
        '
        Me.chkCodigoBarras.AutoSize = True
        Me.chkCodigoBarras.ForeColor = System.Drawing.Color.Navy
        Me.chkCodigoBarras.Location = New System.Drawing.Point(137, 59)
        Me.chkCodigoBarras.Name = "chkCodigoBarras"
        Me.chkCodigoBarras.Size = New System.Drawing.Size(108, 17)
        Me.chkCodigoBarras.TabIndex = 2
        Me.chkCodigoBarras.Text = "Código de Barras"
        Me.chkCodigoBarras.UseVisualStyleBackColor = True
        '
        'txtPrecoSaida
        '
        Me.txtPrecoSaida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoSaida.BackColor = System.Drawing.Color.White
        Me.txtPrecoSaida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AoSair
        Me.txtPrecoSaida.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoSaida.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtPrecoSaida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoSaida.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoSaida.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroComDuasCasasDecimais
        Me.txtPrecoSaida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPrecoSaida.Location = New System.Drawing.Point(252, 96)
        Me.txtPrecoSaida.MaxLength = 10
        Me.txtPrecoSaida.MostrarMensagem = True
        Me.txtPrecoSaida.Name = "txtPrecoSaida"
        Me.txtPrecoSaida.Size = New System.Drawing.Size(80, 20)
        Me.txtPrecoSaida.TabIndex = 5
        Me.txtPrecoSaida.Text = "1.125,00"
        '
        'lblPrecoVenda
        '
        Me.lblPrecoVenda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoVenda.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrecoVenda.Location = New System.Drawing.Point(144, 120)
        Me.lblPrecoVenda.Name = "lblPrecoVenda"
        Me.lblPrecoVenda.Size = New System.Drawing.Size(80, 12)
        Me.lblPrecoVenda.TabIndex = 10
        Me.lblPrecoVenda.Text = "Preço Venda"
        Me.lblPrecoVenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btCalcularMargemLucro
        '
        Me.btCalcularMargemLucro.BackColor = System.Drawing.Color.Transparent
        Me.btCalcularMargemLucro.Image = Nothing
        Me.btCalcularMargemLucro.Location = New System.Drawing.Point(412, 94)
        Me.btCalcularMargemLucro.Name = "btCalcularMargemLucro"
        Me.btCalcularMargemLucro.Size = New System.Drawing.Size(56, 23)
        Me.btCalcularMargemLucro.TabIndex = 6
        Me.btCalcularMargemLucro.TabStop = False
        Me.btCalcularMargemLucro.Text = "Calcular"
        Me.btCalcularMargemLucro.UseVisualStyleBackColor = False
        '
        'txtMargemLucro
        '
        Me.txtMargemLucro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMargemLucro.BackColor = System.Drawing.Color.White
        Me.txtMargemLucro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AoSair
        Me.txtMargemLucro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMargemLucro.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtMargemLucro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMargemLucro.ForeColor = System.Drawing.Color.Navy
        Me.txtMargemLucro.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroComDuasCasasDecimais
        Me.txtMargemLucro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtMargemLucro.Location = New System.Drawing.Point(340, 96)
        Me.txtMargemLucro.MaxLength = 10
        Me.txtMargemLucro.MostrarMensagem = True
        Me.txtMargemLucro.Name = "txtMargemLucro"
        Me.txtMargemLucro.Size = New System.Drawing.Size(64, 20)
        Me.txtMargemLucro.TabIndex = 6
        Me.txtMargemLucro.Text = "2.000,00"
        '
        'txtGrupo
        '
        Me.txtGrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.BackColor = System.Drawing.Color.White
        Me.txtGrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AoSair
        Me.txtGrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtGrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Composicao
        Me.txtGrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtGrupo.Location = New System.Drawing.Point(8, 176)
        Me.txtGrupo.MaxLength = 100
        Me.txtGrupo.MostrarMensagem = True
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.ReadOnly = True
        Me.txtGrupo.Size = New System.Drawing.Size(230, 20)
        Me.txtGrupo.TabIndex = 10
        Me.txtGrupo.Tag = "OBRIGATORIO"
        '
        'txtSubgrupo
        '
        Me.txtSubgrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.BackColor = System.Drawing.Color.White
        Me.txtSubgrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AoSair
        Me.txtSubgrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtSubgrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Composicao
        Me.txtSubgrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtSubgrupo.Location = New System.Drawing.Point(252, 176)
        Me.txtSubgrupo.MaxLength = 100
        Me.txtSubgrupo.MostrarMensagem = True
        Me.txtSubgrupo.Name = "txtSubgrupo"
        Me.txtSubgrupo.ReadOnly = True
        Me.txtSubgrupo.Size = New System.Drawing.Size(216, 20)
        Me.txtSubgrupo.TabIndex = 11
        Me.txtSubgrupo.Tag = "OBRIGATORIO"
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(344, 18)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(80, 12)
        Me.txtDataAtualizacao.TabIndex = 3
        Me.txtDataAtualizacao.Text = "10/06/2005"
        Me.txtDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(64, 18)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(168, 12)
        Me.txtOperador.TabIndex = 1
        Me.txtOperador.Text = "FULANO DE TAL"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(256, 18)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(104, 12)
        Me.lblDataAtualizacao.TabIndex = 2
        Me.lblDataAtualizacao.Text = "Data Atualização:"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(8, 18)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 12)
        Me.lblOperador.TabIndex = 0
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGrupo
        '
        Me.lblGrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGrupo.Location = New System.Drawing.Point(8, 160)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(56, 12)
        Me.lblGrupo.TabIndex = 12
        Me.lblGrupo.Text = "Grupo"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSubgrupo
        '
        Me.lblSubgrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubgrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubgrupo.Location = New System.Drawing.Point(252, 160)
        Me.lblSubgrupo.Name = "lblSubgrupo"
        Me.lblSubgrupo.Size = New System.Drawing.Size(64, 12)
        Me.lblSubgrupo.TabIndex = 13
        Me.lblSubgrupo.Text = "Subgrupo"
        Me.lblSubgrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeProduto
        '
        Me.lblNomeProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeProduto.Location = New System.Drawing.Point(8, 80)
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.Size = New System.Drawing.Size(80, 12)
        Me.lblNomeProduto.TabIndex = 6
        Me.lblNomeProduto.Text = "Nome Produto"
        Me.lblNomeProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeProduto
        '
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AoSair
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Composicao
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNomeProduto.Location = New System.Drawing.Point(8, 96)
        Me.txtNomeProduto.MaxLength = 100
        Me.txtNomeProduto.MostrarMensagem = True
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.Size = New System.Drawing.Size(230, 20)
        Me.txtNomeProduto.TabIndex = 4
        Me.txtNomeProduto.Tag = "OBRIGATORIO"
        Me.txtNomeProduto.Text = "PRODUTO TESTE LOJA MODELO"
        '
        'lblMargemLucro
        '
        Me.lblMargemLucro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMargemLucro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMargemLucro.Location = New System.Drawing.Point(340, 80)
        Me.lblMargemLucro.Name = "lblMargemLucro"
        Me.lblMargemLucro.Size = New System.Drawing.Size(104, 12)
        Me.lblMargemLucro.TabIndex = 8
        Me.lblMargemLucro.Text = "Margem Lucro (%)"
        Me.lblMargemLucro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescricaoProduto
        '
        Me.lblDescricaoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescricaoProduto.Location = New System.Drawing.Point(252, 40)
        Me.lblDescricaoProduto.Name = "lblDescricaoProduto"
        Me.lblDescricaoProduto.Size = New System.Drawing.Size(104, 12)
        Me.lblDescricaoProduto.TabIndex = 5
        Me.lblDescricaoProduto.Text = "Descrição Produto"
        Me.lblDescricaoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoProduto.Location = New System.Drawing.Point(8, 40)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(104, 12)
        Me.lblCodigoProduto.TabIndex = 4
        Me.lblCodigoProduto.Text = "Código"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrecoVenda
        '
        Me.txtPrecoVenda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoVenda.BackColor = System.Drawing.Color.White
        Me.txtPrecoVenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AoSair
        Me.txtPrecoVenda.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoVenda.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtPrecoVenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoVenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroComDuasCasasDecimais
        Me.txtPrecoVenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPrecoVenda.Location = New System.Drawing.Point(144, 136)
        Me.txtPrecoVenda.MaxLength = 10
        Me.txtPrecoVenda.MostrarMensagem = True
        Me.txtPrecoVenda.Name = "txtPrecoVenda"
        Me.txtPrecoVenda.Size = New System.Drawing.Size(94, 20)
        Me.txtPrecoVenda.TabIndex = 8
        Me.txtPrecoVenda.Text = "2.000,00"
        '
        'txtPrecoCompra
        '
        Me.txtPrecoCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoCompra.BackColor = System.Drawing.Color.White
        Me.txtPrecoCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AoSair
        Me.txtPrecoCompra.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtPrecoCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroComDuasCasasDecimais
        Me.txtPrecoCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPrecoCompra.Location = New System.Drawing.Point(8, 136)
        Me.txtPrecoCompra.MaxLength = 10
        Me.txtPrecoCompra.MostrarMensagem = True
        Me.txtPrecoCompra.Name = "txtPrecoCompra"
        Me.txtPrecoCompra.Size = New System.Drawing.Size(80, 20)
        Me.txtPrecoCompra.TabIndex = 7
        Me.txtPrecoCompra.Text = "1.125,00"
        '
        'txtDescricaoProduto
        '
        Me.txtDescricaoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDescricaoProduto.BackColor = System.Drawing.Color.White
        Me.txtDescricaoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AoSair
        Me.txtDescricaoProduto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDescricaoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtDescricaoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtDescricaoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Composicao
        Me.txtDescricaoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDescricaoProduto.Location = New System.Drawing.Point(252, 56)
        Me.txtDescricaoProduto.MaxLength = 100
        Me.txtDescricaoProduto.MostrarMensagem = True
        Me.txtDescricaoProduto.Name = "txtDescricaoProduto"
        Me.txtDescricaoProduto.Size = New System.Drawing.Size(216, 20)
        Me.txtDescricaoProduto.TabIndex = 3
        Me.txtDescricaoProduto.Tag = "OBRIGATORIO"
        Me.txtDescricaoProduto.Text = "PRODUTO TESTE 02"
        '
        'lblPrecoCompra
        '
        Me.lblPrecoCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
    End Sub

End Class
