Imports System.Data.SqlClient
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports RenroNex.Utilitarios
Imports RalreTix.Models

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Vendas_Entrega))
        Me.Timer1 = New System.Timers.Timer()
        Me.pboxMesaCartaoAberto = New System.Windows.Forms.PictureBox()
        Me.pboxMesaCartaoFechado = New System.Windows.Forms.PictureBox()
        Me.pboxSemMesaCartao = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lstProduto = New System.Windows.Forms.ListView()
        Me.ColCodigo = New System.Windows.Forms.ColumnHeader()
        Me.Col_Produto = New System.Windows.Forms.ColumnHeader()
        Me.Col_Qtde = New System.Windows.Forms.ColumnHeader()
        Me.Col_Preco = New System.Windows.Forms.ColumnHeader()
        Me.Col_Valor = New System.Windows.Forms.ColumnHeader()
        Me.Col_Atentende = New System.Windows.Forms.ColumnHeader()
        Me.Col_Item = New System.Windows.Forms.ColumnHeader()
        Me.Col_Data = New System.Windows.Forms.ColumnHeader()
        Me.Col_Promotor = New System.Windows.Forms.ColumnHeader()
        Me.Col_Observacao = New System.Windows.Forms.ColumnHeader()
        Me.Col_Unidade = New System.Windows.Forms.ColumnHeader()
        Me.Col_Adicional = New System.Windows.Forms.ColumnHeader()
        Me.Col_AdicionalMin = New System.Windows.Forms.ColumnHeader()
        Me.Col_DiferencaFracionado = New System.Windows.Forms.ColumnHeader()
        Me.Col_ItemExcluido = New System.Windows.Forms.ColumnHeader()
        Me.Col_SubGrupo = New System.Windows.Forms.ColumnHeader()
        Me.Qtde_Combo = New System.Windows.Forms.ColumnHeader()
        Me.Col_QtdeRestante = New System.Windows.Forms.ColumnHeader()
        Me.Col_ControleCombo = New System.Windows.Forms.ColumnHeader()
        Me.Col_ComboAdicionado = New System.Windows.Forms.ColumnHeader()
        Me.Col_CodigoCombo = New System.Windows.Forms.ColumnHeader()
        Me.Col_Fracionado = New System.Windows.Forms.ColumnHeader()
        Me.Col_ItemECF = New System.Windows.Forms.ColumnHeader()
        Me.Col_QtdeDecimal = New System.Windows.Forms.ColumnHeader()
        Me.Col_Hora = New System.Windows.Forms.ColumnHeader()
        Me.Col_ComboCancelado = New System.Windows.Forms.ColumnHeader()
        Me.Col_EmLancamento = New System.Windows.Forms.ColumnHeader()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtInputDado = New Controles.TextoNumerico()
        Me.GBoxProdutos = New System.Windows.Forms.GroupBox()
        Me.lblHeaderUnidade = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderItens = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderValor = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderPreco = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderQtde = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderProduto = New DevExpress.XtraEditors.LabelControl()
        Me.btnHeaderCodigo = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderObs = New DevExpress.XtraEditors.LabelControl()
        Me.lblAlerta = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaxa = New System.Windows.Forms.Label()
        Me.txtObs = New Controles.TextoNumerico()
        Me.lblObs = New System.Windows.Forms.Label()
        Me.txtBairro = New Controles.TextoNumerico()
        Me.lblBairro = New System.Windows.Forms.Label()
        Me.txtCartaoCredito = New Controles.TextoNumerico()
        Me.lblCartaoCredito = New System.Windows.Forms.Label()
        Me.txtEndereco = New Controles.TextoNumerico()
        Me.lblEndereco = New System.Windows.Forms.Label()
        Me.txtNome = New Controles.TextoNumerico()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.txtCodigo = New Controles.TextoNumerico()
        Me.lblCodigo = New System.Windows.Forms.Label()
        Me.txtTelefone = New Controles.TextoNumerico()
        Me.lblTelefone = New System.Windows.Forms.Label()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaData = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCupom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaAtendente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNomeProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaQuantidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaObservacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaValorProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaContador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PControl_Cliente = New DevExpress.XtraEditors.PanelControl()
        Me.chkCpfNoCupomFiscal = New Stimulsoft.Controls.StiCheckBox()
        Me.chkFidelidadeWeb = New Stimulsoft.Controls.StiCheckBox()
        Me.cbTipoPessoa = New Stimulsoft.Controls.StiComboBox()
        Me.txtComplemento = New Controles.TextoNumerico()
        Me.lblComplemento = New System.Windows.Forms.Label()
        Me.txtNumero = New Controles.TextoNumerico()
        Me.lblNumero = New System.Windows.Forms.Label()
        Me.txtPontos = New Controles.TextoNumerico()
        Me.lblPontos = New System.Windows.Forms.Label()
        Me.txtTaxaCliente = New Controles.TextoNumerico()
        Me.txtDocumento = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDocumento = New System.Windows.Forms.Label()
        Me.txtCNPJ = New Controles.TextoNumerico()
        Me.txtCPF = New Controles.TextoNumerico()
        Me.txtTaxaReal = New Controles.TextoNumerico()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtSubtotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtTaxaEntrega = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubtotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaxaEntrega = New DevExpress.XtraEditors.LabelControl()
        Me.txtEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.lblEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtTempo = New DevExpress.XtraEditors.LabelControl()
        Me.lblTempo = New DevExpress.XtraEditors.LabelControl()
        Me.txtHoraPedido = New DevExpress.XtraEditors.LabelControl()
        Me.lbHoraPedido = New DevExpress.XtraEditors.LabelControl()
        Me.txtFormaPgto = New DevExpress.XtraEditors.LabelControl()
        Me.lblFormaPgto = New DevExpress.XtraEditors.LabelControl()
        Me.txtStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.txtPedido = New DevExpress.XtraEditors.LabelControl()
        Me.lblPedido = New DevExpress.XtraEditors.LabelControl()
        Me.lblExibicao = New DevExpress.XtraEditors.LabelControl()
        Me.lblOperacoes = New DevExpress.XtraEditors.LabelControl()
        Me.lblLogo2NFD = New DevExpress.XtraEditors.LabelControl()
        Me.txtServico = New System.Windows.Forms.Label()
        Me.txtContadorInteiros = New System.Windows.Forms.Label()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuConferencia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuNPedido = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuNPedidoCentral = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGaveta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuRepeteUltimoPedido = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuRecebimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastro_Novo_Cliente = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuListarPedidosAnteriores = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuRepetePedidoSelecionado = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuRepique = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSelecionaPrograma = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuProcura_Clientes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancela_Operacao_F8 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancela_Ultimo_Item = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancela_Todo_Pedido = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancela_Item = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelaDesconto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuRecebimentoEntregador = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuHistoricoCliente = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLancarProdutoCortesia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuColocaAtendimentoEspera = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLiquidaPontoCliente = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuStatusCaptura = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalRelatorio = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalRelatorioSintegra = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalRelatorioTipo60Mestre = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalRelatorioTipo60Analitico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalRelatorioMapaResumo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTEFADMGP = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuProdutosEspeciais = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuBNF = New DevExpress.XtraBars.BarSubItem()
        Me.btnBNF_Receber = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBNF_TEF = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMenuDispedicio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimirSaldoFidelidade = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFidelidadeWeb = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuTelaCartao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTelaMesa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTelaBalcao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTelaCartaoTouch = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTelaMesaTouch = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTelaBalcaoTouch = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCaixa = New DevExpress.XtraBars.BarSubItem()
        Me.btnMapaEntrega = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancela_Ultimo_Cupom = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualizaRecebimentos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualiza_Ultimo_Recebimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuResumo_Movimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFechamento_Caixa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuReimprimeCaixas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualiza_Produtos_Vendidos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualiza_Produtos_Vendidos_Hora = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualiza_Caixas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualiza_Cupons = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSangria = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTroco_Extra = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuControle_Entregadores = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualizaPedidos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualizaResumo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCardapio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuRetiradaCaixa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalReducaoZ = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCaixaRelatorioComissoesECF = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuInutilizarNotasNFCe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualizaEnvioPontoPendente = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuAssinadas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastros = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuCadastro_Produtos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastro_Tickets = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastro_Cartoes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastro_Funcionarios = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastro_Clientes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastro_Observacoes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastro_Motivos_Cancelamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastro_Grupo_Subgrupo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastro_Descontos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastro_Ruas_CEP = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConfiguracoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuConfiguracaoGeral = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConfiguracaoBNF = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuConfiguracaoBNFNumero = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConfiguracaoBNFDesbloqueio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConfiguracaoLicenca = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConfiguracaoSobre = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblBarraNomeProprietario = New DevExpress.XtraEditors.LabelControl()
        Me.lblRespostaTEF = New DevExpress.XtraEditors.LabelControl()
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl()
        Me.lblAguarde2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVersaoAtual = New DevExpress.XtraEditors.LabelControl()
        Me.txtHora = New DevExpress.XtraEditors.LabelControl()
        Me.txtOperador = New DevExpress.XtraEditors.LabelControl()
        Me.lblOperador = New DevExpress.XtraEditors.LabelControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Servico21 = New ClassesMisterChefNet.ServicoWebRemoto1.Servico2()
        Me.TimerBina = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxMesaCartaoAberto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxMesaCartaoFechado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxSemMesaCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBoxProdutos.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PControl_Cliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PControl_Cliente.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000.0R
        Me.Timer1.SynchronizingObject = Me
        '
        'pboxMesaCartaoAberto
        '
        Me.pboxMesaCartaoAberto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxMesaCartaoAberto.Image = CType(resources.GetObject("pboxMesaCartaoAberto.Image"), System.Drawing.Image)
        Me.pboxMesaCartaoAberto.Location = New System.Drawing.Point(869, 38)
        Me.pboxMesaCartaoAberto.Name = "pboxMesaCartaoAberto"
        Me.pboxMesaCartaoAberto.Size = New System.Drawing.Size(48, 24)
        Me.pboxMesaCartaoAberto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxMesaCartaoAberto.TabIndex = 289
        Me.pboxMesaCartaoAberto.TabStop = False
        Me.pboxMesaCartaoAberto.Visible = False
        '
        'pboxMesaCartaoFechado
        '
        Me.pboxMesaCartaoFechado.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxMesaCartaoFechado.Image = CType(resources.GetObject("pboxMesaCartaoFechado.Image"), System.Drawing.Image)
        Me.pboxMesaCartaoFechado.Location = New System.Drawing.Point(917, 38)
        Me.pboxMesaCartaoFechado.Name = "pboxMesaCartaoFechado"
        Me.pboxMesaCartaoFechado.Size = New System.Drawing.Size(48, 24)
        Me.pboxMesaCartaoFechado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxMesaCartaoFechado.TabIndex = 290
        Me.pboxMesaCartaoFechado.TabStop = False
        Me.pboxMesaCartaoFechado.Visible = False
        '
        'pboxSemMesaCartao
        '
        Me.pboxSemMesaCartao.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxSemMesaCartao.Location = New System.Drawing.Point(965, 38)
        Me.pboxSemMesaCartao.Name = "pboxSemMesaCartao"
        Me.pboxSemMesaCartao.Size = New System.Drawing.Size(48, 24)
        Me.pboxSemMesaCartao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxSemMesaCartao.TabIndex = 291
        Me.pboxSemMesaCartao.TabStop = False
        Me.pboxSemMesaCartao.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Button1.Location = New System.Drawing.Point(8, 37)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 389
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Button2.Location = New System.Drawing.Point(32, 37)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 390
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'lstProduto
        '
        Me.lstProduto.BackColor = System.Drawing.Color.LightCyan
        Me.lstProduto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstProduto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColCodigo, Me.Col_Produto, Me.Col_Qtde, Me.Col_Preco, Me.Col_Valor, Me.Col_Atentende, Me.Col_Item, Me.Col_Data, Me.Col_Promotor, Me.Col_Observacao, Me.Col_Unidade, Me.Col_Adicional, Me.Col_AdicionalMin, Me.Col_DiferencaFracionado, Me.Col_ItemExcluido, Me.Col_SubGrupo, Me.Qtde_Combo, Me.Col_QtdeRestante, Me.Col_ControleCombo, Me.Col_ComboAdicionado, Me.Col_CodigoCombo, Me.Col_Fracionado, Me.Col_ItemECF, Me.Col_QtdeDecimal, Me.Col_Hora, Me.Col_ComboCancelado, Me.Col_EmLancamento})
        Me.lstProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstProduto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProduto.ForeColor = System.Drawing.Color.FromArgb(0, 0, 64)
        Me.lstProduto.FullRowSelect = True
        Me.lstProduto.GridLines = True
        Me.lstProduto.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstProduto.HideSelection = False
        Me.lstProduto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstProduto.LargeImageList = Me.imlMenu
        Me.lstProduto.Location = New System.Drawing.Point(3, 34)
        Me.lstProduto.MultiSelect = False
        Me.lstProduto.Name = "lstProduto"
        Me.lstProduto.Size = New System.Drawing.Size(487, 99)
        Me.lstProduto.SmallImageList = Me.ImageList2
        Me.lstProduto.TabIndex = 221
        Me.lstProduto.UseCompatibleStateImageBehavior = False
        Me.lstProduto.View = System.Windows.Forms.View.Details
        '
        'ColCodigo
        '
        Me.ColCodigo.Text = "Código"
        '
        'Col_Produto
        '
        Me.Col_Produto.Text = "Produto"
        Me.Col_Produto.Width = 210
        '
        'Col_Qtde
        '
        Me.Col_Qtde.Text = "Qtde"
        Me.Col_Qtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Col_Preco
        '
        Me.Col_Preco.Text = "Preço"
        Me.Col_Preco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Preco.Width = 70
        '
        'Col_Valor
        '
        Me.Col_Valor.Text = "Valor"
        Me.Col_Valor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Valor.Width = 80
        '
        'Col_Atentende
        '
        Me.Col_Atentende.Width = 0
        '
        'Col_Item
        '
        Me.Col_Item.Text = "It."
        Me.Col_Item.Width = 40
        '
        'Col_Data
        '
        Me.Col_Data.Width = 0
        '
        'Col_Promotor
        '
        Me.Col_Promotor.Width = 0
        '
        'Col_Observacao
        '
        Me.Col_Observacao.Text = "Observação"
        Me.Col_Observacao.Width = 300
        '
        'Col_Unidade
        '
        Me.Col_Unidade.Text = "Un"
        Me.Col_Unidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Unidade.Width = 50
        '
        'Col_Adicional
        '
        Me.Col_Adicional.Width = 0
        '
        'Col_AdicionalMin
        '
        Me.Col_AdicionalMin.Width = 0
        '
        'Col_DiferencaFracionado
        '
        Me.Col_DiferencaFracionado.Width = 0
        '
        'Col_ItemExcluido
        '
        Me.Col_ItemExcluido.Width = 0
        '
        'Col_SubGrupo
        '
        Me.Col_SubGrupo.Width = 0
        '
        'Qtde_Combo
        '
        Me.Qtde_Combo.Width = 0
        '
        'Col_QtdeRestante
        '
        Me.Col_QtdeRestante.Width = 0
        '
        'Col_ControleCombo
        '
        Me.Col_ControleCombo.Width = 0
        '
        'Col_ComboAdicionado
        '
        Me.Col_ComboAdicionado.Width = 0
        '
        'Col_CodigoCombo
        '
        Me.Col_CodigoCombo.Width = 0
        '
        'Col_Fracionado
        '
        Me.Col_Fracionado.Width = 0
        '
        'Col_ItemECF
        '
        Me.Col_ItemECF.Width = 0
        '
        'Col_QtdeDecimal
        '
        Me.Col_QtdeDecimal.Width = 0
        '
        'Col_Hora
        '
        Me.Col_Hora.Width = 0
        '
        'Col_ComboCancelado
        '
        Me.Col_ComboCancelado.Text = "Col_ComboCancelado"
        '
        'Col_EmLancamento
        '
        Me.Col_EmLancamento.Text = "ColumnHeader"
        Me.Col_EmLancamento.Width = 0
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.gif")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuCaixa.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PbMenuConfiguracoes.Image.png")
        Me.imlMenu.Images.SetKeyName(4, "PbMenuAssinadas.Image.gif")
        Me.imlMenu.Images.SetKeyName(5, "PwBtCadastros.Image.png")
        Me.imlMenu.Images.SetKeyName(6, "PbMenuImpressos.Image.gif")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "cancel.png")
        '
        'txtInputDado
        '
        Me.txtInputDado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInputDado.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtInputDado.BackColor = System.Drawing.Color.White
        Me.txtInputDado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtInputDado.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtInputDado.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtInputDado.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputDado.ForeColor = System.Drawing.Color.Navy
        Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtInputDado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtInputDado.Location = New System.Drawing.Point(6, 37)
        Me.txtInputDado.MostrarMensagem = True
        Me.txtInputDado.Name = "txtInputDado"
        Me.txtInputDado.Size = New System.Drawing.Size(278, 53)
        Me.txtInputDado.TabIndex = 13
        '
        'GBoxProdutos
        '
        Me.GBoxProdutos.Controls.Add(Me.lblHeaderUnidade)
        Me.GBoxProdutos.Controls.Add(Me.lblHeaderItens)
        Me.GBoxProdutos.Controls.Add(Me.lblHeaderValor)
        Me.GBoxProdutos.Controls.Add(Me.lblHeaderPreco)
        Me.GBoxProdutos.Controls.Add(Me.lblHeaderQtde)
        Me.GBoxProdutos.Controls.Add(Me.lblHeaderProduto)
        Me.GBoxProdutos.Controls.Add(Me.btnHeaderCodigo)
        Me.GBoxProdutos.Controls.Add(Me.lstProduto)
        Me.GBoxProdutos.Controls.Add(Me.lblHeaderObs)
        Me.GBoxProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBoxProdutos.Location = New System.Drawing.Point(0, 343)
        Me.GBoxProdutos.Name = "GBoxProdutos"
        Me.GBoxProdutos.Padding = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.GBoxProdutos.Size = New System.Drawing.Size(493, 136)
        Me.GBoxProdutos.TabIndex = 0
        Me.GBoxProdutos.TabStop = False
        '
        'lblHeaderUnidade
        '
        Me.lblHeaderUnidade.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHeaderUnidade.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderUnidade.Appearance.BackColor2 = System.Drawing.Color.FromArgb(91, 123, 167)
        Me.lblHeaderUnidade.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderUnidade.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderUnidade.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderUnidade.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeaderUnidade.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderUnidade.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderUnidade.Location = New System.Drawing.Point(822, 11)
        Me.lblHeaderUnidade.Name = "lblHeaderUnidade"
        Me.lblHeaderUnidade.Size = New System.Drawing.Size(79, 22)
        Me.lblHeaderUnidade.TabIndex = 495
        Me.lblHeaderUnidade.Text = "Un"
        '
        'lblHeaderItens
        '
        Me.lblHeaderItens.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderItens.Appearance.BackColor2 = System.Drawing.Color.FromArgb(91, 123, 167)
        Me.lblHeaderItens.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderItens.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderItens.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderItens.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeaderItens.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderItens.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderItens.Location = New System.Drawing.Point(484, 11)
        Me.lblHeaderItens.Name = "lblHeaderItens"
        Me.lblHeaderItens.Size = New System.Drawing.Size(40, 22)
        Me.lblHeaderItens.TabIndex = 492
        Me.lblHeaderItens.Text = "    It."
        '
        'lblHeaderValor
        '
        Me.lblHeaderValor.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderValor.Appearance.BackColor2 = System.Drawing.Color.FromArgb(91, 123, 167)
        Me.lblHeaderValor.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderValor.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderValor.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderValor.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeaderValor.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderValor.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderValor.Location = New System.Drawing.Point(401, 11)
        Me.lblHeaderValor.Name = "lblHeaderValor"
        Me.lblHeaderValor.Size = New System.Drawing.Size(83, 22)
        Me.lblHeaderValor.TabIndex = 491
        Me.lblHeaderValor.Text = "Valor"
        '
        'lblHeaderPreco
        '
        Me.lblHeaderPreco.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderPreco.Appearance.BackColor2 = System.Drawing.Color.FromArgb(91, 123, 167)
        Me.lblHeaderPreco.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderPreco.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderPreco.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderPreco.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeaderPreco.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderPreco.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderPreco.Location = New System.Drawing.Point(329, 11)
        Me.lblHeaderPreco.Name = "lblHeaderPreco"
        Me.lblHeaderPreco.Size = New System.Drawing.Size(72, 22)
        Me.lblHeaderPreco.TabIndex = 488
        Me.lblHeaderPreco.Text = "Preço"
        '
        'lblHeaderQtde
        '
        Me.lblHeaderQtde.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderQtde.Appearance.BackColor2 = System.Drawing.Color.FromArgb(91, 123, 167)
        Me.lblHeaderQtde.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderQtde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderQtde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderQtde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblHeaderQtde.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderQtde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderQtde.Location = New System.Drawing.Point(273, 11)
        Me.lblHeaderQtde.Name = "lblHeaderQtde"
        Me.lblHeaderQtde.Size = New System.Drawing.Size(56, 22)
        Me.lblHeaderQtde.TabIndex = 487
        Me.lblHeaderQtde.Text = "Qtde"
        '
        'lblHeaderProduto
        '
        Me.lblHeaderProduto.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderProduto.Appearance.BackColor2 = System.Drawing.Color.FromArgb(91, 123, 167)
        Me.lblHeaderProduto.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderProduto.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderProduto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderProduto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeaderProduto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderProduto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderProduto.Location = New System.Drawing.Point(65, 11)
        Me.lblHeaderProduto.Name = "lblHeaderProduto"
        Me.lblHeaderProduto.Size = New System.Drawing.Size(208, 22)
        Me.lblHeaderProduto.TabIndex = 486
        Me.lblHeaderProduto.Text = "Produto"
        '
        'btnHeaderCodigo
        '
        Me.btnHeaderCodigo.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnHeaderCodigo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(91, 123, 167)
        Me.btnHeaderCodigo.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnHeaderCodigo.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnHeaderCodigo.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnHeaderCodigo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnHeaderCodigo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnHeaderCodigo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.btnHeaderCodigo.Location = New System.Drawing.Point(3, 11)
        Me.btnHeaderCodigo.Name = "btnHeaderCodigo"
        Me.btnHeaderCodigo.Size = New System.Drawing.Size(62, 22)
        Me.btnHeaderCodigo.TabIndex = 485
        Me.btnHeaderCodigo.Text = "Código"
        '
        'lblHeaderObs
        '
        Me.lblHeaderObs.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblHeaderObs.Appearance.BackColor2 = System.Drawing.Color.FromArgb(91, 123, 167)
        Me.lblHeaderObs.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblHeaderObs.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHeaderObs.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHeaderObs.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblHeaderObs.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblHeaderObs.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHeaderObs.Location = New System.Drawing.Point(523, 11)
        Me.lblHeaderObs.Name = "lblHeaderObs"
        Me.lblHeaderObs.Size = New System.Drawing.Size(300, 22)
        Me.lblHeaderObs.TabIndex = 496
        Me.lblHeaderObs.Text = "Observação"
        '
        'lblAlerta
        '
        Me.lblAlerta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAlerta.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblAlerta.Appearance.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lblAlerta.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAlerta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAlerta.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAlerta.Location = New System.Drawing.Point(9, 309)
        Me.lblAlerta.Name = "lblAlerta"
        Me.lblAlerta.Size = New System.Drawing.Size(478, 32)
        Me.lblAlerta.TabIndex = 510
        Me.lblAlerta.Text = "Tela para lançamento de itens em modo de contingência!"
        Me.lblAlerta.Visible = False
        '
        'lblTaxa
        '
        Me.lblTaxa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTaxa.BackColor = System.Drawing.Color.Transparent
        Me.lblTaxa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxa.ForeColor = System.Drawing.Color.Navy
        Me.lblTaxa.Location = New System.Drawing.Point(273, 36)
        Me.lblTaxa.Name = "lblTaxa"
        Me.lblTaxa.Size = New System.Drawing.Size(72, 20)
        Me.lblTaxa.TabIndex = 325
        Me.lblTaxa.Text = "5.Taxa"
        Me.lblTaxa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObs
        '
        Me.txtObs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObs.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtObs.BackColor = System.Drawing.Color.White
        Me.txtObs.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtObs.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtObs.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtObs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObs.ForeColor = System.Drawing.Color.Navy
        Me.txtObs.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtObs.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtObs.Location = New System.Drawing.Point(318, 121)
        Me.txtObs.MaxLength = 100
        Me.txtObs.MostrarMensagem = True
        Me.txtObs.Name = "txtObs"
        Me.txtObs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtObs.Size = New System.Drawing.Size(171, 20)
        Me.txtObs.TabIndex = 12
        Me.txtObs.Tag = "OBRIGATORIO"
        '
        'lblObs
        '
        Me.lblObs.BackColor = System.Drawing.Color.Transparent
        Me.lblObs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObs.ForeColor = System.Drawing.Color.Navy
        Me.lblObs.Location = New System.Drawing.Point(272, 120)
        Me.lblObs.Name = "lblObs"
        Me.lblObs.Size = New System.Drawing.Size(49, 20)
        Me.lblObs.TabIndex = 323
        Me.lblObs.Text = "11.Obs"
        Me.lblObs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBairro.BackColor = System.Drawing.Color.White
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBairro.Location = New System.Drawing.Point(318, 92)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.MostrarMensagem = True
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBairro.Size = New System.Drawing.Size(171, 20)
        Me.txtBairro.TabIndex = 10
        Me.txtBairro.Tag = "OBRIGATORIO"
        '
        'lblBairro
        '
        Me.lblBairro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.Color.Navy
        Me.lblBairro.Location = New System.Drawing.Point(273, 92)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(48, 20)
        Me.lblBairro.TabIndex = 321
        Me.lblBairro.Text = "9.Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCartaoCredito
        '
        Me.txtCartaoCredito.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCartaoCredito.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCartaoCredito.BackColor = System.Drawing.Color.White
        Me.txtCartaoCredito.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtCartaoCredito.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCartaoCredito.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCartaoCredito.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartaoCredito.ForeColor = System.Drawing.Color.Navy
        Me.txtCartaoCredito.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCartaoCredito.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCartaoCredito.Location = New System.Drawing.Point(318, 65)
        Me.txtCartaoCredito.MaxLength = 50
        Me.txtCartaoCredito.MostrarMensagem = True
        Me.txtCartaoCredito.Name = "txtCartaoCredito"
        Me.txtCartaoCredito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCartaoCredito.Size = New System.Drawing.Size(171, 20)
        Me.txtCartaoCredito.TabIndex = 7
        Me.txtCartaoCredito.Tag = "OBRIGATORIO"
        '
        'lblCartaoCredito
        '
        Me.lblCartaoCredito.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCartaoCredito.BackColor = System.Drawing.Color.Transparent
        Me.lblCartaoCredito.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCartaoCredito.ForeColor = System.Drawing.Color.Navy
        Me.lblCartaoCredito.Location = New System.Drawing.Point(273, 65)
        Me.lblCartaoCredito.Name = "lblCartaoCredito"
        Me.lblCartaoCredito.Size = New System.Drawing.Size(72, 20)
        Me.lblCartaoCredito.TabIndex = 319
        Me.lblCartaoCredito.Text = "7.C C"
        Me.lblCartaoCredito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtEndereco.BackColor = System.Drawing.Color.White
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtEndereco.Location = New System.Drawing.Point(79, 92)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEndereco.Size = New System.Drawing.Size(116, 20)
        Me.txtEndereco.TabIndex = 8
        Me.txtEndereco.Tag = "OBRIGATORIO"
        '
        'lblEndereco
        '
        Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.Color.Navy
        Me.lblEndereco.Location = New System.Drawing.Point(4, 92)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(72, 20)
        Me.lblEndereco.TabIndex = 317
        Me.lblEndereco.Text = "8.Endereço"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome
        '
        Me.txtNome.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNome.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome.BackColor = System.Drawing.Color.White
        Me.txtNome.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtNome.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNome.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.ForeColor = System.Drawing.Color.Navy
        Me.txtNome.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtNome.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNome.Location = New System.Drawing.Point(79, 64)
        Me.txtNome.MaxLength = 100
        Me.txtNome.MostrarMensagem = True
        Me.txtNome.Name = "txtNome"
        Me.txtNome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNome.Size = New System.Drawing.Size(192, 20)
        Me.txtNome.TabIndex = 6
        Me.txtNome.Tag = "OBRIGATORIO"
        '
        'lblNome
        '
        Me.lblNome.BackColor = System.Drawing.Color.Transparent
        Me.lblNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.ForeColor = System.Drawing.Color.Navy
        Me.lblNome.Location = New System.Drawing.Point(4, 64)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(48, 20)
        Me.lblNome.TabIndex = 315
        Me.lblNome.Text = "6.Nome"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
