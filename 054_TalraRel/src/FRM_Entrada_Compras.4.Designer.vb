Partial Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    'O Windows Form Designer necessita do procedimento a seguir
    'Pode ser modificado usando o Windows Form Designer.  não o
    'Modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl()
        Me.lblAguarde2 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColGrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColSubgrupo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColUnidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColQuantidadeEntregue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaFator = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColPreco = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColICMS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIPI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValorIPI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCFOP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaFornecedor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTributo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColBaseIcms = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValorIcms = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColBaseIcmsST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColValorIcmsST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAcrescimo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDesconto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColPlano1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColPlano2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCstPis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTipoCalcPis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAliqPerPis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAliqValorPis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColBaseCalcPis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCstCofins = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTipoCalcCofins = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAliqPerCofins = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColAliqValorCofins = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColBaseCalcCofins = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Calculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.VariosPagamentosRepositorio = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Calendario = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.EditaTexto = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.CFOPRepositorio = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CSTRepositorio = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CodigoRepositorio = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ProdutoRepositorio = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GBoxContaSelecionada = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkAcrescimoDescontoPorItem = New Stimulsoft.Controls.StiCheckBox()
        Me.chkImpostoPorItem = New Stimulsoft.Controls.StiCheckBox()
        Me.txtDesconto = New Controles.TextoNumerico()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtTotalNota = New Controles.TextoNumerico()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtValorIPI = New Controles.TextoNumerico()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtAcrescimo = New Controles.TextoNumerico()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtValorSeguro = New Controles.TextoNumerico()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtValorFrete = New Controles.TextoNumerico()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtTotalProdutos = New Controles.TextoNumerico()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtValorICMSST = New Controles.TextoNumerico()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtBaseICMSST = New Controles.TextoNumerico()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtValorICMS = New Controles.TextoNumerico()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtBaseICMS = New Controles.TextoNumerico()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RdTipoPedido = New DevExpress.XtraEditors.RadioGroup()
        Me.txtCodigoFornecedor = New Controles.TextoNumerico()
        Me.txtEstadoFornecedor = New Controles.TextoNumerico()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtInscricaoFornecedor = New Controles.TextoNumerico()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblFornecedor = New System.Windows.Forms.Label()
        Me.txtCNPJFornecedor = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFornecedor = New Controles.TextoNumerico()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtDataPedido = New Controles.TextoNumerico()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtCodigoLoja = New Controles.TextoNumerico()
        Me.txtLoja = New Controles.TextoNumerico()
        Me.lblLoja = New System.Windows.Forms.Label()
        Me.chkBonificado = New Stimulsoft.Controls.StiCheckBox()
        Me.txtNumeroPedidoEncomenda = New Controles.TextoNumerico()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPlano2 = New Controles.TextoNumerico()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPlano1 = New Controles.TextoNumerico()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPedido = New Controles.TextoNumerico()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDataVencimento = New Controles.TextoNumerico()
        Me.DtVencimentoVarios = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtCNPJTransportadora = New Controles.TextoNumerico()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtTransportadora = New Controles.TextoNumerico()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cbFreteporConta = New Stimulsoft.Controls.StiComboBox()
        Me.txtPlacaVeiculo = New Controles.TextoNumerico()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtEstadoTransportadora = New Controles.TextoNumerico()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtChaveNFe = New Controles.TextoNumerico()
        Me.lblChaveNFe = New System.Windows.Forms.Label()
        Me.txtDataEmissao = New Controles.TextoNumerico()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSerieNota = New Controles.TextoNumerico()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtModeloNota = New Controles.TextoNumerico()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNumeroNotaFiscal = New Controles.TextoNumerico()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDataEntrada = New Controles.TextoNumerico()
        Me.lblDataNascimento = New System.Windows.Forms.Label()
        Me.cbSituacao = New Stimulsoft.Controls.StiComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuOperacoesIniciarPedido = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesPedidosPendentes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesPedidosEntregues = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuOperacoesCancelar = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuCancelarLinha = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelarPedido = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuOperacoesNFe = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuOperacoesNFe_Importar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesNFe_Baixar = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuOperacoesNFe_Configurar = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuOperacoesNFe_Configurar_IPI = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesNFe_Configurar_IcmsST = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesNFe_Configurar_Frete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesNFe_Configurar_Acrescimo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesNFe_Configurar_Desconto = New DevExpress.XtraBars.BarButtonItem()
        Me.cboCadastros = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuCadastroLojas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastroEstoque = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastroProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastroComposicoes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastroGrupoSubgrupo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VariosPagamentosRepositorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendario.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditaTexto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CFOPRepositorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSTRepositorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodigoRepositorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProdutoRepositorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBoxContaSelecionada.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.RdTipoPedido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.DtVencimentoVarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.lblAguarde)
        Me.PanelControl2.Controls.Add(Me.lblAguarde2)
        Me.PanelControl2.Controls.Add(Me.PictureBox1)
        Me.PanelControl2.Controls.Add(Me.GridControl1)
        Me.PanelControl2.Controls.Add(Me.GBoxContaSelecionada)
        Me.PanelControl2.Location = New System.Drawing.Point(9, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1000, 635)
        Me.PanelControl2.TabIndex = 0
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde.Location = New System.Drawing.Point(304, 327)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(496, 51)
        Me.lblAguarde.TabIndex = 495
        Me.lblAguarde.Text = "Aguarde, lendo informações do arquivo..."
        Me.lblAguarde.Visible = False
        '
        'lblAguarde2
        '
        Me.lblAguarde2.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde2.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde2.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde2.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAguarde2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde2.Location = New System.Drawing.Point(304, 361)
        Me.lblAguarde2.Name = "lblAguarde2"
        Me.lblAguarde2.Size = New System.Drawing.Size(496, 51)
        Me.lblAguarde2.TabIndex = 494
        Me.lblAguarde2.Text = "Por favor, aguarde a geração do Inventário" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mensal para o SPED...."
        Me.lblAguarde2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.logotipo
        Me.PictureBox1.Location = New System.Drawing.Point(680, 376)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(298, 36)
        Me.PictureBox1.TabIndex = 446
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(8, 352)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Calculadora, Me.VariosPagamentosRepositorio, Me.Calendario, Me.EditaTexto, Me.CFOPRepositorio, Me.CSTRepositorio, Me.CodigoRepositorio, Me.ProdutoRepositorio})
        Me.GridControl1.Size = New System.Drawing.Size(984, 272)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseFont = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView2.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView2.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView2.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView2.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView2.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView2.AppearancePrint.GroupRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView2.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView2.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColGrupo, Me.ColSubgrupo, Me.ColCodigo, Me.ColProduto, Me.ColUnidade, Me.ColQuantidadeEntregue, Me.ColunaFator, Me.ColPreco, Me.ColValor, Me.ColICMS, Me.ColIPI, Me.ColValorIPI, Me.ColCFOP, Me.ColCST, Me.ColunaFornecedor, Me.ColTributo, Me.ColBaseIcms, Me.ColValorIcms, Me.ColBaseIcmsST, Me.ColValorIcmsST, Me.ColAcrescimo, Me.ColDesconto, Me.ColPlano1, Me.ColPlano2, Me.ColCstPis, Me.ColTipoCalcPis, Me.ColAliqPerPis, Me.ColAliqValorPis, Me.ColBaseCalcPis, Me.ColCstCofins, Me.ColTipoCalcCofins, Me.ColAliqPerCofins, Me.ColAliqValorCofins, Me.ColBaseCalcCofins, Me.GridColumn1})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupCount = 2
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintHorzLines = False
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsPrint.PrintVertLines = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColGrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColSubgrupo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColQuantidadeEntregue, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColGrupo
        '
        Me.ColGrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColGrupo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColGrupo.AppearanceCell.Options.UseFont = True
        Me.ColGrupo.AppearanceCell.Options.UseForeColor = True
        Me.ColGrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColGrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColGrupo.Caption = "Grupo"
        Me.ColGrupo.FieldName = "Grupo"
        Me.ColGrupo.Name = "ColGrupo"
        Me.ColGrupo.OptionsColumn.AllowEdit = False
        Me.ColGrupo.OptionsColumn.AllowFocus = False
        Me.ColGrupo.OptionsColumn.AllowMove = False
        Me.ColGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColGrupo.OptionsColumn.ReadOnly = True
        Me.ColGrupo.OptionsFilter.AllowAutoFilter = False
        Me.ColGrupo.OptionsFilter.AllowFilter = False
        Me.ColGrupo.Width = 181
        '
        'ColSubgrupo
        '
        Me.ColSubgrupo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColSubgrupo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColSubgrupo.AppearanceCell.Options.UseFont = True
        Me.ColSubgrupo.AppearanceCell.Options.UseForeColor = True
        Me.ColSubgrupo.AppearanceCell.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSubgrupo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSubgrupo.Caption = "Subgrupo"
        Me.ColSubgrupo.DisplayFormat.FormatString = "{0:n2}"
        Me.ColSubgrupo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColSubgrupo.FieldName = "Subgrupo"
        Me.ColSubgrupo.Name = "ColSubgrupo"
        Me.ColSubgrupo.OptionsColumn.AllowEdit = False
        Me.ColSubgrupo.OptionsColumn.AllowFocus = False
        Me.ColSubgrupo.OptionsColumn.AllowMove = False
        Me.ColSubgrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColSubgrupo.OptionsColumn.ReadOnly = True
        Me.ColSubgrupo.OptionsFilter.AllowAutoFilter = False
        Me.ColSubgrupo.OptionsFilter.AllowFilter = False
        Me.ColSubgrupo.Width = 138
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigo.AppearanceCell.Options.UseFont = True
        Me.ColCodigo.AppearanceCell.Options.UseForeColor = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Código"
        Me.ColCodigo.FieldName = "Código Produto"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.OptionsFilter.AllowAutoFilter = False
        Me.ColCodigo.OptionsFilter.AllowFilter = False
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 0
        Me.ColCodigo.Width = 86
        '
        'ColProduto
        '
        Me.ColProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColProduto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColProduto.AppearanceCell.Options.UseFont = True
        Me.ColProduto.AppearanceCell.Options.UseForeColor = True
        Me.ColProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColProduto.Caption = "Produto"
        Me.ColProduto.FieldName = "Nome Produto"
        Me.ColProduto.Name = "ColProduto"
        Me.ColProduto.OptionsColumn.AllowEdit = False
        Me.ColProduto.OptionsColumn.AllowFocus = False
        Me.ColProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColProduto.OptionsColumn.ReadOnly = True
        Me.ColProduto.OptionsFilter.AllowAutoFilter = False
        Me.ColProduto.OptionsFilter.AllowFilter = False
        Me.ColProduto.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Nome Produto", "Total Itens: {0:n0}")})
        Me.ColProduto.Visible = True
        Me.ColProduto.VisibleIndex = 1
        Me.ColProduto.Width = 148
        '
        'ColUnidade
        '
        Me.ColUnidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColUnidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColUnidade.AppearanceCell.Options.UseFont = True
        Me.ColUnidade.AppearanceCell.Options.UseForeColor = True
        Me.ColUnidade.Caption = "Un"
        Me.ColUnidade.FieldName = "Unidade"
        Me.ColUnidade.Name = "ColUnidade"
        Me.ColUnidade.OptionsColumn.AllowEdit = False
        Me.ColUnidade.OptionsColumn.AllowFocus = False
        Me.ColUnidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColUnidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColUnidade.OptionsColumn.ReadOnly = True
        Me.ColUnidade.OptionsFilter.AllowAutoFilter = False
        Me.ColUnidade.OptionsFilter.AllowFilter = False
        Me.ColUnidade.Visible = True
        Me.ColUnidade.VisibleIndex = 4
        Me.ColUnidade.Width = 41
        '
        'ColQuantidadeEntregue
        '
        Me.ColQuantidadeEntregue.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQuantidadeEntregue.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQuantidadeEntregue.AppearanceCell.Options.UseFont = True
        Me.ColQuantidadeEntregue.AppearanceCell.Options.UseForeColor = True
        Me.ColQuantidadeEntregue.AppearanceCell.Options.UseTextOptions = True
        Me.ColQuantidadeEntregue.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQuantidadeEntregue.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQuantidadeEntregue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQuantidadeEntregue.Caption = "Qtde"
        Me.ColQuantidadeEntregue.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQuantidadeEntregue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQuantidadeEntregue.FieldName = "Quantidade"
        Me.ColQuantidadeEntregue.Name = "ColQuantidadeEntregue"
        Me.ColQuantidadeEntregue.OptionsColumn.AllowEdit = False
        Me.ColQuantidadeEntregue.OptionsColumn.AllowFocus = False
        Me.ColQuantidadeEntregue.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColQuantidadeEntregue.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColQuantidadeEntregue.OptionsColumn.FixedWidth = True
        Me.ColQuantidadeEntregue.OptionsColumn.ReadOnly = True
        Me.ColQuantidadeEntregue.OptionsFilter.AllowAutoFilter = False
        Me.ColQuantidadeEntregue.OptionsFilter.AllowFilter = False
        Me.ColQuantidadeEntregue.Visible = True
        Me.ColQuantidadeEntregue.VisibleIndex = 5
        Me.ColQuantidadeEntregue.Width = 78
        '
        'ColunaFator
        '
        Me.ColunaFator.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaFator.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaFator.AppearanceCell.Options.UseFont = True
        Me.ColunaFator.AppearanceCell.Options.UseForeColor = True
        Me.ColunaFator.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaFator.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaFator.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaFator.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaFator.AppearanceHeader.Options.UseFont = True
        Me.ColunaFator.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaFator.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaFator.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaFator.Caption = "Fator"
        Me.ColunaFator.FieldName = "Dividido por"
        Me.ColunaFator.Name = "ColunaFator"
        Me.ColunaFator.OptionsColumn.AllowEdit = False
        Me.ColunaFator.OptionsColumn.AllowFocus = False
        Me.ColunaFator.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColunaFator.OptionsColumn.ReadOnly = True
        Me.ColunaFator.OptionsFilter.AllowAutoFilter = False
        Me.ColunaFator.OptionsFilter.AllowFilter = False
        Me.ColunaFator.Visible = True
        Me.ColunaFator.VisibleIndex = 6
        Me.ColunaFator.Width = 51
        '
        'ColPreco
        '
        Me.ColPreco.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPreco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColPreco.AppearanceCell.Options.UseFont = True
        Me.ColPreco.AppearanceCell.Options.UseForeColor = True
        Me.ColPreco.AppearanceCell.Options.UseTextOptions = True
        Me.ColPreco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPreco.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPreco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPreco.Caption = "Preço Un."
        Me.ColPreco.DisplayFormat.FormatString = "{0:n4}"
        Me.ColPreco.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColPreco.FieldName = "Preço"
        Me.ColPreco.Name = "ColPreco"
        Me.ColPreco.OptionsColumn.AllowEdit = False
        Me.ColPreco.OptionsColumn.AllowFocus = False
        Me.ColPreco.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColPreco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColPreco.OptionsColumn.ReadOnly = True
        Me.ColPreco.OptionsFilter.AllowAutoFilter = False
        Me.ColPreco.OptionsFilter.AllowFilter = False
        Me.ColPreco.Visible = True
        Me.ColPreco.VisibleIndex = 7
        Me.ColPreco.Width = 64
        '
        'ColValor
        '
        Me.ColValor.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColValor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColValor.AppearanceCell.Options.UseFont = True
        Me.ColValor.AppearanceCell.Options.UseForeColor = True
        Me.ColValor.AppearanceCell.Options.UseTextOptions = True
        Me.ColValor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColValor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColValor.Caption = "Valor"
        Me.ColValor.DisplayFormat.FormatString = "{0:n2}"
        Me.ColValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColValor.FieldName = "Valor"
        Me.ColValor.Name = "ColValor"
        Me.ColValor.OptionsColumn.AllowEdit = False
        Me.ColValor.OptionsColumn.AllowFocus = False
        Me.ColValor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        Me.ColValor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColValor.OptionsColumn.ReadOnly = True
        Me.ColValor.OptionsFilter.AllowAutoFilter = False
        Me.ColValor.OptionsFilter.AllowFilter = False
        Me.ColValor.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Valor", "{0:n2}")})
        Me.ColValor.Visible = True
        Me.ColValor.VisibleIndex = 8
        Me.ColValor.Width = 103
        '
        'ColICMS
        '
        Me.ColICMS.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColICMS.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColICMS.AppearanceCell.Options.UseFont = True
        Me.ColICMS.AppearanceCell.Options.UseForeColor = True
        Me.ColICMS.AppearanceCell.Options.UseTextOptions = True
        Me.ColICMS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColICMS.AppearanceHeader.Options.UseTextOptions = True
        Me.ColICMS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColICMS.Caption = "ICMS"
        Me.ColICMS.DisplayFormat.FormatString = "{0:n2}"
        Me.ColICMS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColICMS.FieldName = "Alíquota ICMS"
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
        Call InitializeComponentPart5()
    End Sub

End Class
