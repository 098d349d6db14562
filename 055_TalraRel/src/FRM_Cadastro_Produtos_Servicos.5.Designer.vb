Partial Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'O Windows Form Designer pode ser usado para modificar esse procedimento.
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Cadastro_Produtos_Servicos))
        Me.PowerButtonEspacoLivre = New Pelvatra.PowerTouch.PowerButton()
        Me.PwbOperacoes = New Pelvatra.PowerTouch.PowerButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PbMenuNovo = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCancelar = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExcluir = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuFocoPesquisa = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExportaBalanca = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuToledo = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuFilizola = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuUrano = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuReajustePreco = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuAtualizaCustoCompostos = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCopiarEstoqueLoja = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuAdicional = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuOrdenarTouch = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCaculaMargemLucro = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCaculaMargemLucro_Produto = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCaculaMargemLucro_Fixo = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PwbFim = New Pelvatra.PowerTouch.PowerButton()
        Me.panelDadosProduto = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btRestaurar = New Stimulsoft.Controls.StiButton()
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox()
        Me.txtBuscaRapida = New Controles.TextoNumerico()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblPrecoVenda = New System.Windows.Forms.Label()
        Me.btCalcularMargemLucro = New Stimulsoft.Controls.StiButton()
        Me.txtMargemLucro = New Controles.TextoNumerico()
        Me.lblFornecedor = New System.Windows.Forms.Label()
        Me.txtGrupo = New Controles.TextoNumerico()
        Me.lblCodigoReferencia = New System.Windows.Forms.Label()
        Me.txtCodigoReferencia = New Controles.TextoNumerico()
        Me.txtSubgrupo = New Controles.TextoNumerico()
        Me.txtDataAtualizacao = New System.Windows.Forms.Label()
        Me.txtOperador = New System.Windows.Forms.Label()
        Me.lblDataAtualizacao = New System.Windows.Forms.Label()
        Me.lblOperador = New System.Windows.Forms.Label()
        Me.lblGrupo = New System.Windows.Forms.Label()
        Me.lblSubgrupo = New System.Windows.Forms.Label()
        Me.lblNomeProduto = New System.Windows.Forms.Label()
        Me.txtNomeProduto = New Controles.TextoNumerico()
        Me.lblMargemLucro = New System.Windows.Forms.Label()
        Me.lblDescricaoProduto = New System.Windows.Forms.Label()
        Me.lblCodigoProduto = New System.Windows.Forms.Label()
        Me.txtPrecoVenda = New Controles.TextoNumerico()
        Me.txtPrecoCompra = New Controles.TextoNumerico()
        Me.txtDescricaoProduto = New Controles.TextoNumerico()
        Me.lblPrecoCompra = New System.Windows.Forms.Label()
        Me.cbLocalImpressao = New Stimulsoft.Controls.StiComboBox()
        Me.lblLocalImpressao = New System.Windows.Forms.Label()
        Me.txtCodigoProduto = New Controles.TextoNumerico()
        Me.txtFornecedor = New Controles.TextoNumerico()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaCodigoProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNomeProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaGrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaEstoque = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaPreco = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar()
        Me.OutlookPanelAjustaPreco = New Stimulsoft.Controls.StiOutlookPanel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtNovoPreco = New Controles.TextoNumerico()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtDataAtualizacaoPreco = New Controles.TextoNumerico()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtDataAtualizacaoNaoExibirnoCardapio = New Controles.TextoNumerico()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.chkAtualizacaoNaoExibirCardapio = New Stimulsoft.Controls.StiCheckBox()
        Me.OutlookPanelFoto = New Stimulsoft.Controls.StiOutlookPanel()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFoto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.OutlookPanelHappyHour = New Stimulsoft.Controls.StiOutlookPanel()
        Me.chkProdutoHappyHour = New Stimulsoft.Controls.StiCheckBox()
        Me.chkAbateProdutoHappyHour = New Stimulsoft.Controls.StiCheckBox()
        Me.txtCodigoHappyHour = New Controles.TextoNumerico()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.otlpnlPromocao = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtPromoHoraFim = New DevExpress.XtraEditors.TextEdit()
        Me.txtPromoHoraInicio = New DevExpress.XtraEditors.TextEdit()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtPromoDataFim = New Controles.TextoNumerico()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPromoDataInicio = New Controles.TextoNumerico()
        Me.chkPromoHabilitado = New Stimulsoft.Controls.StiCheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.chkPromoSabado = New Stimulsoft.Controls.StiCheckBox()
        Me.chkPromoSegunda = New Stimulsoft.Controls.StiCheckBox()
        Me.chkPromoTerca = New Stimulsoft.Controls.StiCheckBox()
        Me.chkPromoQuarta = New Stimulsoft.Controls.StiCheckBox()
        Me.chkPromoDomingo = New Stimulsoft.Controls.StiCheckBox()
        Me.chkPromoSexta = New Stimulsoft.Controls.StiCheckBox()
        Me.chkPromoQuinta = New Stimulsoft.Controls.StiCheckBox()
        Me.chkPromoPercentual = New Stimulsoft.Controls.StiCheckBox()
        Me.txtPromoPreco = New Controles.TextoNumerico()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.chkVenderEmPromocao = New Stimulsoft.Controls.StiCheckBox()
        Me.OutlookPanelEntrega = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtTempoEntregaAdicional = New Controles.TextoNumerico()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtnDiasProdutoMarketing = New Controles.TextoNumerico()
        Me.chkProdutoMarkentig = New Stimulsoft.Controls.StiCheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.OutlookPanelIntegracao = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtLinhaWisr = New Controles.TextoNumerico()
        Me.lblLinhaWisr = New System.Windows.Forms.Label()
        Me.chkChoppControl = New Stimulsoft.Controls.StiCheckBox()
        Me.chkDigitot = New Stimulsoft.Controls.StiCheckBox()
        Me.txtDigitotMedidor = New Controles.TextoNumerico()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.OutlookPanelSintegra = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtCfopCompra = New Controles.TextoNumerico()
        Me.lblCfopCompra = New System.Windows.Forms.Label()
        Me.cbTributoCompra = New Stimulsoft.Controls.StiComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtReducaoICMS = New Controles.TextoNumerico()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtIPI = New Controles.TextoNumerico()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCST = New Controles.TextoNumerico()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPlano1 = New Controles.TextoNumerico()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtPlano2 = New Controles.TextoNumerico()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.OutlookPanelPocket = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtTextoPocket = New Controles.TextoNumerico()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PnPrdPocket = New System.Windows.Forms.Panel()
        Me.lblQtdePocket = New System.Windows.Forms.Label()
        Me.lblPrdPocket = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.OutlookPanelTouch = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtQuantidadeMaximaAdicionais = New Controles.TextoNumerico()
        Me.chkNaoVenderAdicional = New Stimulsoft.Controls.StiCheckBox()
        Me.chkApenasUmAdicional = New Stimulsoft.Controls.StiCheckBox()
        Me.chkAdicionalApenasCascata = New Stimulsoft.Controls.StiCheckBox()
        Me.chkExibeAdicional = New Stimulsoft.Controls.StiCheckBox()
        Me.chkMaisVendido = New Stimulsoft.Controls.StiCheckBox()
        Me.txtOrdemMaisVendido = New Controles.TextoNumerico()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtOrdemSubgrupo = New Controles.TextoNumerico()
        Me.ColorEdit3 = New DevExpress.XtraEditors.ColorEdit()
        Me.ChkDescontoAutomatico = New Stimulsoft.Controls.StiCheckBox()
        Me.ChkComplemento = New Stimulsoft.Controls.StiCheckBox()
        Me.ColorEdit2 = New DevExpress.XtraEditors.ColorEdit()
        Me.ColorEdit1 = New DevExpress.XtraEditors.ColorEdit()
        Me.lblCorTouch2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PButtonTouch = New Pelvatra.PowerTouch.PowerButton()
        Me.txtTextoBotao = New Controles.TextoNumerico()
        Me.lblTextoBotaoTouch = New System.Windows.Forms.Label()
        Me.lblCorTouch1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblQuantidadeMaximaAdicionais = New System.Windows.Forms.Label()
        Me.OutlookPanelEstoqueAux = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtEstoqueTotal = New Controles.TextoNumerico()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GradeEstoqueAux = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Col_CodEstAux = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_NomeEstAux = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_QtdeAux = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.StiOutlookPanel1 = New Stimulsoft.Controls.StiOutlookPanel()
        Me.gcAdicional = New DevExpress.XtraGrid.GridControl()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcAColumCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAColumNome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAColumUnidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox4 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OutlookPanelComposicao = New Stimulsoft.Controls.StiOutlookPanel()
        Me.gcComposicao = New DevExpress.XtraGrid.GridControl()
        Me.GridViewComposicao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColQuantidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCusto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColUn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OutlookPanelBalanca = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtValidade2 = New Controles.TextoNumerico()
        Me.txtReceita = New Controles.TextoNumerico()
        Me.txtValidade1 = New Controles.TextoNumerico()
        Me.lblReceita = New System.Windows.Forms.Label()
        Me.txtSetor = New Controles.TextoNumerico()
        Me.lblSetor = New System.Windows.Forms.Label()
        Me.lblValidade1 = New System.Windows.Forms.Label()
        Me.lblValidade2 = New System.Windows.Forms.Label()
        Me.OutlookPanelFiscal = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtNCM = New Controles.TextoNumerico()
        Me.lblNCM = New System.Windows.Forms.Label()
        Me.cbIPPT = New Stimulsoft.Controls.StiComboBox()
        Me.cbIAT = New Stimulsoft.Controls.StiComboBox()
        Me.cbTributo = New Stimulsoft.Controls.StiComboBox()
        Me.txtImposto = New Controles.TextoNumerico()
        Me.lblImposto = New System.Windows.Forms.Label()
        Me.txtTextoFiscal = New Controles.TextoNumerico()
        Me.lblTextoFiscal = New System.Windows.Forms.Label()
        Me.lblTributo = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.OutlookPanelGeral = New Stimulsoft.Controls.StiOutlookPanel()
        Me.chkContabilizarTicketMedio = New Stimulsoft.Controls.StiCheckBox()
        Me.chkNaoVendavel = New Stimulsoft.Controls.StiCheckBox()
        Me.chkImprimirMonitor = New Stimulsoft.Controls.StiCheckBox()
        Me.chkBloquearPreco = New Stimulsoft.Controls.StiCheckBox()
        Me.txtPontoDesconto = New Controles.TextoNumerico()
        Me.lblPontoDesconto = New System.Windows.Forms.Label()
        Me.chkInventario = New Stimulsoft.Controls.StiCheckBox()
        Me.chkNaoEstoqueOnLine = New Stimulsoft.Controls.StiCheckBox()
        Me.chkImprimir_Ticket_1a1 = New Stimulsoft.Controls.StiCheckBox()
        Me.chkImprimir_Boqueta = New Stimulsoft.Controls.StiCheckBox()
        Me.chkPermitirVendaFracionada = New Stimulsoft.Controls.StiCheckBox()
        Me.chkAuditoria = New Stimulsoft.Controls.StiCheckBox()
        Me.chkCobrarConsumacao = New Stimulsoft.Controls.StiCheckBox()
        Me.chkCobrarServico = New Stimulsoft.Controls.StiCheckBox()
        Me.txtCreditosPromoter = New Controles.TextoNumerico()
        Me.lblCreditosPromoter = New System.Windows.Forms.Label()
        Me.txtPontosFidelidade = New Controles.TextoNumerico()
        Me.txtTeclaTerminal = New Controles.TextoNumerico()
        Me.txtQuantidadeMaximaVenda = New Controles.TextoNumerico()
        Me.lblQtdeMaxima = New System.Windows.Forms.Label()
        Me.lblTeclaTerminal = New System.Windows.Forms.Label()
        Me.lblPontosFidelidade = New System.Windows.Forms.Label()
        Me.chkExigeObservacao = New Stimulsoft.Controls.StiCheckBox()
        Me.chkMenorIdade = New Stimulsoft.Controls.StiCheckBox()
        Me.OutlookPanelEstoque = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtQuantidadeEncomendada = New Controles.TextoNumerico()
        Me.txtDataUltimaCompra = New Controles.TextoNumerico()
        Me.txtQuantidadeEstoque = New Controles.TextoNumerico()
        Me.txtQuantidadeMinima = New Controles.TextoNumerico()
        Me.lblQtdeEncomendada = New System.Windows.Forms.Label()
        Me.lblUltimaCompra = New System.Windows.Forms.Label()
        Me.lblQtdeMinimaEstoque = New System.Windows.Forms.Label()
        Me.txtUnidadeCompra = New Controles.TextoNumerico()
        Me.txtUnidadeVenda = New Controles.TextoNumerico()
        Me.txtFator = New Controles.TextoNumerico()
        Me.txtEstoque = New Controles.TextoNumerico()
        Me.lblEstoque = New System.Windows.Forms.Label()
        Me.lbUnSaida = New System.Windows.Forms.Label()
        Me.lblFator = New System.Windows.Forms.Label()
        Me.lblQtde = New System.Windows.Forms.Label()
        Me.lblUnCompra = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtPeriodicidadeInventario = New Controles.TextoNumerico()
        Me.OutlookPanelProducao = New Stimulsoft.Controls.StiOutlookPanel()
        Me.chkProcessado = New Stimulsoft.Controls.StiCheckBox()
        Me.chkProdutoComposto = New Stimulsoft.Controls.StiCheckBox()
        Me.chkPesavel = New Stimulsoft.Controls.StiCheckBox()
        Me.chkNaoExibirCardapio = New Stimulsoft.Controls.StiCheckBox()
        Me.PwbProximo = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PwbAnterior = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButton4 = New Pelvatra.PowerTouch.PowerButton()
        Me.PowerButtonMenuItem11 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButtonMenuItem12 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButtonMenuItem13 = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PwbVoltaPanels = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuCadastroFormasPgto = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCadastroPlanoContas = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCadastroContasFinanceiras = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PwbComposicao = New Pelvatra.PowerTouch.PowerButton()
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelAjustaPreco.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.OutlookPanelFoto.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelHappyHour.SuspendLayout()
        Me.otlpnlPromocao.SuspendLayout()
        CType(Me.txtPromoHoraFim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPromoHoraInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutlookPanelEntrega.SuspendLayout()
        Me.OutlookPanelIntegracao.SuspendLayout()
        Me.OutlookPanelSintegra.SuspendLayout()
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
        Me.SuspendLayout()
        '
        'PowerButtonEspacoLivre
        '
        Me.PowerButtonEspacoLivre.Active = False
        Me.PowerButtonEspacoLivre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButtonEspacoLivre.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdClassic
        Me.PowerButtonEspacoLivre.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonEspacoLivre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonEspacoLivre.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdRaisedBorder
        Me.PowerButtonEspacoLivre.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefault
        Me.PowerButtonEspacoLivre.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonEspacoLivre.DisabledGradient = True
        Me.PowerButtonEspacoLivre.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonEspacoLivre.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonEspacoLivre.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonEspacoLivre.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonEspacoLivre.DownGradient = True
        Me.PowerButtonEspacoLivre.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonEspacoLivre.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonEspacoLivre.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButtonEspacoLivre.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButtonEspacoLivre.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonEspacoLivre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButtonEspacoLivre.Gradient = True
        Me.PowerButtonEspacoLivre.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonEspacoLivre.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonEspacoLivre.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonEspacoLivre.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdBlackAndWhite
        Me.PowerButtonEspacoLivre.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightedImage
        Me.PowerButtonEspacoLivre.ImageMargins = "3;0;0;0"
        Me.PowerButtonEspacoLivre.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonEspacoLivre.Location = New System.Drawing.Point(0, 0)
        Me.PowerButtonEspacoLivre.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuComboPopup
        Me.PowerButtonEspacoLivre.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonEspacoLivre.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonEspacoLivre.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonEspacoLivre.MouseInGradient = True
        Me.PowerButtonEspacoLivre.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonEspacoLivre.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonEspacoLivre.Name = "PowerButtonEspacoLivre"
        Me.PowerButtonEspacoLivre.ShowDefaultBorder = False
        Me.PowerButtonEspacoLivre.ShowMenuButtonTriangle = False
        Me.PowerButtonEspacoLivre.Size = New System.Drawing.Size(794, 32)
        Me.PowerButtonEspacoLivre.TabIndex = 78
        Me.PowerButtonEspacoLivre.TabStop = False
        Me.PowerButtonEspacoLivre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonEspacoLivre.TextMargins = "0;0;0;0"
        Me.PowerButtonEspacoLivre.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdNormal
        '
        'PwbOperacoes
        '
        Me.PwbOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdClassic
        Me.PwbOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PwbOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdRaisedBorder
        Me.PwbOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwbOperacoes.DisabledGradient = True
        Me.PwbOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbOperacoes.DownGradient = True
        Me.PwbOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PwbOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PwbOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PwbOperacoes.Gradient = True
        Me.PwbOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbOperacoes.Image = CType(resources.GetObject("PwbOperacoes.Image"), System.Drawing.Image)
        Me.PwbOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdBlackAndWhite
        Me.PwbOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightedImage
        Me.PwbOperacoes.ImageList = Me.ImageList1
        Me.PwbOperacoes.ImageMargins = "5;4;5;5"
        Me.PwbOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PwbOperacoes.Menu = True
        Me.PwbOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuComboPopup
        Me.PwbOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PwbOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuNovo, Me.PbMenuCancelar, Me.PbMenuGravar, Me.PbMenuExcluir, Me.PbMenuFocoPesquisa, Me.PbMenuExportaBalanca, Me.PbMenuReajustePreco, Me.PbMenuAtualizaCustoCompostos, Me.PbMenuCopiarEstoqueLoja, Me.PbMenuAdicional, Me.PbMenuOrdenarTouch, Me.PbMenuCaculaMargemLucro})
        Me.PwbOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwbOperacoes.MenuSidebar = True
        Me.PwbOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwbOperacoes.MouseInGradient = True
        Me.PwbOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwbOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwbOperacoes.Name = "PwbOperacoes"
        Me.PwbOperacoes.ShowDefaultBorder = False
        Me.PwbOperacoes.Size = New System.Drawing.Size(120, 32)
        Me.PwbOperacoes.TabIndex = 69
        Me.PwbOperacoes.TabStop = False
        Me.PwbOperacoes.Text = "&Operações"
        Me.PwbOperacoes.TextMargins = "0;0;-18;0"
        Me.PwbOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdNormal
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(20, 21)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'PbMenuNovo
        '
        Me.PbMenuNovo.Index = 0
        Me.PbMenuNovo.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuNovo.Text = "Inserir Nova Ficha"
        '
        'PbMenuCancelar
        '
        Me.PbMenuCancelar.Enabled = False
        Me.PbMenuCancelar.Index = 1
        Me.PbMenuCancelar.Text = "Cancelar Operação"
        '
        'PbMenuGravar
        '
        Me.PbMenuGravar.Index = 2
        Me.PbMenuGravar.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuGravar.Text = "Gravar Dados na Ficha"
        '
        'PbMenuExcluir
        '
        Me.PbMenuExcluir.Index = 3
        Me.PbMenuExcluir.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuExcluir.Text = "Elimina Ficha"
        '
        'PbMenuFocoPesquisa
        '
        Me.PbMenuFocoPesquisa.Index = 4
        Me.PbMenuFocoPesquisa.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuFocoPesquisa.Text = "Foco Busca"
        '
        'PbMenuExportaBalanca
        '
        Me.PbMenuExportaBalanca.Index = 5
        Me.PbMenuExportaBalanca.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuToledo, Me.PbMenuFilizola, Me.PbMenuUrano})
        Me.PbMenuExportaBalanca.Text = "Exportar Cadastro para Balanças"
        '
        'PbMenuToledo
        '
        Me.PbMenuToledo.Index = 0
        Me.PbMenuToledo.Text = "Toledo"
        '
        'PbMenuFilizola
        '
        Me.PbMenuFilizola.Index = 1
        Me.PbMenuFilizola.Text = "Filizola"
        '
        'PbMenuUrano
        '
        Me.PbMenuUrano.Index = 2
        Me.PbMenuUrano.Text = "Urano"
        '
        'PbMenuReajustePreco
        '
        Me.PbMenuReajustePreco.Index = 6
        Me.PbMenuReajustePreco.Text = "Reajustar Preços"
        '
        'PbMenuAtualizaCustoCompostos
        '
        Me.PbMenuAtualizaCustoCompostos.Index = 7
        Me.PbMenuAtualizaCustoCompostos.Text = "Atualizar Custo dos Produtos Compostos"
        '
        'PbMenuCopiarEstoqueLoja
        '
        Me.PbMenuCopiarEstoqueLoja.Index = 8
        Me.PbMenuCopiarEstoqueLoja.Text = "Copiar Estoque Para Outra Loja"
        '
        'PbMenuAdicional
        '
        Me.PbMenuAdicional.Index = 9
        Me.PbMenuAdicional.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuAdicional.Text = "Produtos Especiais"
        '
        'PbMenuOrdenarTouch
        '
        Me.PbMenuOrdenarTouch.Index = 10
        Me.PbMenuOrdenarTouch.Text = "Ordenação de Produtos"
        '
        'PbMenuCaculaMargemLucro
        '
        Me.PbMenuCaculaMargemLucro.Index = 11
        Me.PbMenuCaculaMargemLucro.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCaculaMargemLucro_Produto, Me.PbMenuCaculaMargemLucro_Fixo})
        Me.PbMenuCaculaMargemLucro.Text = "Margem de Lucro"
        '
        'PbMenuCaculaMargemLucro_Produto
        '
        Me.PbMenuCaculaMargemLucro_Produto.Index = 0
        Me.PbMenuCaculaMargemLucro_Produto.Text = "por Margem Produto"
        '
        'PbMenuCaculaMargemLucro_Fixo
        '
        Me.PbMenuCaculaMargemLucro_Fixo.Index = 1
        Me.PbMenuCaculaMargemLucro_Fixo.Text = "por Margem Estipulada"
        '
        'PwbFim
        '
        Me.PwbFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwbFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdClassic
        Me.PwbFim.BackColor = System.Drawing.SystemColors.Control
        Me.PwbFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdRaisedBorder
        Me.PwbFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefault
        Me.PwbFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwbFim.DisabledGradient = True
        Me.PwbFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbFim.DownGradient = True
        Me.PwbFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PwbFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PwbFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbFim.ForeColor = System.Drawing.Color.Navy
        Me.PwbFim.Gradient = True
        Me.PwbFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbFim.Image = CType(resources.GetObject("PwbFim.Image"), System.Drawing.Image)
        Me.PwbFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdBlackAndWhite
        Me.PwbFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightedImage
        Me.PwbFim.ImageMargins = "3;0;0;0"
        Me.PwbFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbFim.Location = New System.Drawing.Point(728, 0)
        Me.PwbFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwbFim.MouseInGradient = True
        Me.PwbFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwbFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwbFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefault
        Me.PwbFim.Name = "PwbFim"
        Me.PwbFim.ShowDefaultBorder = False
        Me.PwbFim.ShowMenuButtonTriangle = False
        Me.PwbFim.Size = New System.Drawing.Size(66, 32)
        Me.PwbFim.TabIndex = 70
        Me.PwbFim.TabStop = False
        Me.PwbFim.Text = "&Fim"
        Me.PwbFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PwbFim.TextMargins = "0;0;10;0"
        Me.PwbFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdNormal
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
        Me.GroupBox2.Location = New System.Drawing.Point(10, 263)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(484, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'btRestaurar
        '
        Me.btRestaurar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btRestaurar.BackColor = System.Drawing.Color.Transparent
        Me.btRestaurar.Image = Nothing
        Me.btRestaurar.Location = New System.Drawing.Point(420, 17)
        Me.btRestaurar.Name = "btRestaurar"
        Me.btRestaurar.Size = New System.Drawing.Size(48, 22)
        Me.btRestaurar.TabIndex = 3
        Me.btRestaurar.Text = "Todos"
        Me.btRestaurar.Visible = False
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cBoxPesquisa.BackColor = System.Drawing.Color.White
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Código", "Nome Produto", "Grupo", "Subgrupo", "Estoque", "Preço Venda"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(214, 18)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(130, 21)
        Me.cBoxPesquisa.TabIndex = 1
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.BackColor = System.Drawing.Color.White
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Letras
        Me.txtBuscaRapida.Location = New System.Drawing.Point(16, 18)
        Me.txtBuscaRapida.MaxLength = 100
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(176, 21)
        Me.txtBuscaRapida.TabIndex = 0
        Me.txtBuscaRapida.Text = ""
        '
        'btFiltrar
        '
        Me.btFiltrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(364, 17)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 2
        Me.btFiltrar.Text = "Filtrar"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblPrecoVenda)
        Me.GroupBox1.Controls.Add(Me.btCalcularMargemLucro)
        Me.GroupBox1.Controls.Add(Me.txtMargemLucro)
        Me.GroupBox1.Controls.Add(Me.lblFornecedor)
        Me.GroupBox1.Controls.Add(Me.txtGrupo)
        Me.GroupBox1.Controls.Add(Me.lblCodigoReferencia)
        Me.GroupBox1.Controls.Add(Me.txtCodigoReferencia)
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
        Me.GroupBox1.Controls.Add(Me.txtFornecedor)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(484, 248)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'lblPrecoVenda
        '
        Me.lblPrecoVenda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoVenda.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrecoVenda.Location = New System.Drawing.Point(144, 120)
        Me.lblPrecoVenda.Name = "lblPrecoVenda"
        Me.lblPrecoVenda.Size = New System.Drawing.Size(80, 12)
        Me.lblPrecoVenda.TabIndex = 53
        Me.lblPrecoVenda.Text = "Preço Venda"
        Me.lblPrecoVenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btCalcularMargemLucro
        '
        Me.btCalcularMargemLucro.BackColor = System.Drawing.Color.Transparent
        Me.btCalcularMargemLucro.Image = Nothing
        Me.btCalcularMargemLucro.Location = New System.Drawing.Point(368, 133)
        Me.btCalcularMargemLucro.Name = "btCalcularMargemLucro"
        Me.btCalcularMargemLucro.Size = New System.Drawing.Size(56, 23)
        Me.btCalcularMargemLucro.TabIndex = 7
        Me.btCalcularMargemLucro.TabStop = False
        Me.btCalcularMargemLucro.Text = "Calcular"
        '
        'txtMargemLucro
        '
        Me.txtMargemLucro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMargemLucro.BackColor = System.Drawing.Color.White
        Me.txtMargemLucro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtMargemLucro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMargemLucro.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtMargemLucro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMargemLucro.ForeColor = System.Drawing.Color.Navy
        Me.txtMargemLucro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dinheiro
        Me.txtMargemLucro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Letras
        Me.txtMargemLucro.Location = New System.Drawing.Point(256, 136)
        Me.txtMargemLucro.MaxLength = 10
        Me.txtMargemLucro.Name = "txtMargemLucro"
        Me.txtMargemLucro.Size = New System.Drawing.Size(88, 20)
        Me.txtMargemLucro.TabIndex = 6
        Me.txtMargemLucro.Text = "2.000,00"
        '
        'lblFornecedor
        '
        Me.lblFornecedor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblFornecedor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFornecedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFornecedor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFornecedor.Location = New System.Drawing.Point(8, 200)
        Me.lblFornecedor.Name = "lblFornecedor"
        Me.lblFornecedor.Size = New System.Drawing.Size(66, 16)
        Me.lblFornecedor.TabIndex = 29
        Me.lblFornecedor.Text = "Fornecedor"
        '
        'txtGrupo
        '
        Me.txtGrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.BackColor = System.Drawing.Color.White
        Me.txtGrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtGrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtGrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtGrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Letras
        Me.txtGrupo.Location = New System.Drawing.Point(8, 176)
        Me.txtGrupo.MaxLength = 100
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.ReadOnly = True
        Me.txtGrupo.Size = New System.Drawing.Size(224, 20)
        Me.txtGrupo.TabIndex = 8
        Me.txtGrupo.Tag = "OBRIGATORIO"
        Me.txtGrupo.Text = ""
        '
        'lblCodigoReferencia
        '
        Me.lblCodigoReferencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoReferencia.Location = New System.Drawing.Point(256, 40)
        Me.lblCodigoReferencia.Name = "lblCodigoReferencia"
        Me.lblCodigoReferencia.Size = New System.Drawing.Size(112, 12)
        Me.lblCodigoReferencia.TabIndex = 204
        Me.lblCodigoReferencia.Text = "Código Referência"
        Me.lblCodigoReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoReferencia
        '
        Me.txtCodigoReferencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoReferencia.BackColor = System.Drawing.Color.White
        Me.txtCodigoReferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCodigoReferencia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoReferencia.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCodigoReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoReferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoReferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoReferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Letras
        Me.txtCodigoReferencia.Location = New System.Drawing.Point(256, 56)
        Me.txtCodigoReferencia.MaxLength = 100
        Me.txtCodigoReferencia.Name = "txtCodigoReferencia"
        Me.txtCodigoReferencia.Size = New System.Drawing.Size(128, 20)
        Me.txtCodigoReferencia.TabIndex = 1
        Me.txtCodigoReferencia.Tag = "OBRIGATORIO"
        Me.txtCodigoReferencia.Text = "PROD 01"
        '
        'txtSubgrupo
        '
        Me.txtSubgrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.BackColor = System.Drawing.Color.White
        Me.txtSubgrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtSubgrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtSubgrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtSubgrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Letras
        Me.txtSubgrupo.Location = New System.Drawing.Point(256, 176)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
