Partial Class FRM_Orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Orcamento))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaxaEntrega = New DevExpress.XtraEditors.LabelControl()
        Me.txtTaxaEntrega = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.txtDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubtotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubtotal = New DevExpress.XtraEditors.LabelControl()
        Me.cbTipoNota = New Stimulsoft.Controls.StiComboBox()
        Me.txtInputDado = New Controles.TextoNumerico()
        Me.lblExibicao = New DevExpress.XtraEditors.LabelControl()
        Me.lblOperacoes = New DevExpress.XtraEditors.LabelControl()
        Me.lblLogo2NFD = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lstProduto = New System.Windows.Forms.ListView()
        Me.ColumnCodigo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColunaProduto = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColunaQtde = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColunaPreco = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColunaValor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColunaPercentDesc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColunaValorDesc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColunaTipoNota = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Sequencial = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnCancelado = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnTipoNotaId = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colBaixaOnline = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDescontoSocioTorcedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.PControl_Cliente = New DevExpress.XtraEditors.PanelControl()
        Me.lblNumDAV = New System.Windows.Forms.Label()
        Me.lblIdentificadorDAV = New System.Windows.Forms.Label()
        Me.lblEstadoPedido = New System.Windows.Forms.Label()
        Me.lblNumPedido = New System.Windows.Forms.Label()
        Me.txtObservacao = New Controles.TextoNumerico()
        Me.txtCidade = New Controles.TextoNumerico()
        Me.txtUF = New Controles.TextoNumerico()
        Me.txtBairro = New Controles.TextoNumerico()
        Me.txtComplemento = New Controles.TextoNumerico()
        Me.txtNumero = New Controles.TextoNumerico()
        Me.txtEndereco = New Controles.TextoNumerico()
        Me.txtNome = New Controles.TextoNumerico()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblIdentificacaoEstado = New System.Windows.Forms.Label()
        Me.lblIdentificadorNumero = New System.Windows.Forms.Label()
        Me.timer_Orcamento = New System.Timers.Timer()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuEnviarEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConsultarOrcamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.cboMenuFiscalDAVEmitidos = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuFiscalDAVEmitidosRelatorio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalDAVArquivo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuAprovar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGravaOrcamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelaOrcamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelaItem = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConsultaCliente = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConsultaProduto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConsultaEstoque = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTotaisPorTipo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuLimpar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCaixa = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuVisualizaRecebimentos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuVisualiza_Ultimo_Recebimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuResumo_Movimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFechamento_Caixa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuReimprimeCaixas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuSangria = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTroco_Extra = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuRetiradaCaixa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscalReducaoZ = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMenuImprime = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimeProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblBarraNomeProprietario = New DevExpress.XtraEditors.LabelControl()
        Me.txtVersaoAtual = New DevExpress.XtraEditors.LabelControl()
        Me.txtHora = New DevExpress.XtraEditors.LabelControl()
        Me.txtOperador = New DevExpress.XtraEditors.LabelControl()
        Me.lblOperador = New DevExpress.XtraEditors.LabelControl()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PControl_Cliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PControl_Cliente.SuspendLayout()
        CType(Me.timer_Orcamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.lblTotal)
        Me.Panel2.Controls.Add(Me.txtTotal)
        Me.Panel2.Controls.Add(Me.lblTaxaEntrega)
        Me.Panel2.Controls.Add(Me.txtTaxaEntrega)
        Me.Panel2.Controls.Add(Me.lblDesconto)
        Me.Panel2.Controls.Add(Me.txtDesconto)
        Me.Panel2.Controls.Add(Me.lblSubtotal)
        Me.Panel2.Controls.Add(Me.txtSubtotal)
        Me.Panel2.Controls.Add(Me.cbTipoNota)
        Me.Panel2.Controls.Add(Me.txtInputDado)
        Me.Panel2.Controls.Add(Me.lblExibicao)
        Me.Panel2.Controls.Add(Me.lblOperacoes)
        Me.Panel2.Controls.Add(Me.lblLogo2NFD)
        Me.Panel2.Location = New System.Drawing.Point(687, 68)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(336, 560)
        Me.Panel2.TabIndex = 392
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.lblTotal.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblTotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotal.Location = New System.Drawing.Point(25, 399)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(104, 48)
        Me.lblTotal.TabIndex = 510
        Me.lblTotal.Text = "Total"
        '
        'txtTotal
        '
        Me.txtTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.txtTotal.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.txtTotal.Appearance.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTotal.Location = New System.Drawing.Point(121, 399)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(192, 48)
        Me.txtTotal.TabIndex = 509
        Me.txtTotal.Text = "0,00"
        '
        'lblTaxaEntrega
        '
        Me.lblTaxaEntrega.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTaxaEntrega.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTaxaEntrega.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        Me.lblTaxaEntrega.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblTaxaEntrega.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTaxaEntrega.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblTaxaEntrega.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblTaxaEntrega.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblTaxaEntrega.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTaxaEntrega.Location = New System.Drawing.Point(25, 319)
        Me.lblTaxaEntrega.Name = "lblTaxaEntrega"
        Me.lblTaxaEntrega.Size = New System.Drawing.Size(120, 35)
        Me.lblTaxaEntrega.TabIndex = 508
        Me.lblTaxaEntrega.Text = "Entrega"
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTaxaEntrega.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTaxaEntrega.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        Me.txtTaxaEntrega.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtTaxaEntrega.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTaxaEntrega.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTaxaEntrega.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTaxaEntrega.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtTaxaEntrega.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(145, 319)
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(168, 35)
        Me.txtTaxaEntrega.TabIndex = 507
        Me.txtTaxaEntrega.Text = "0,00"
        '
        'lblDesconto
        '
        Me.lblDesconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblDesconto.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.lblDesconto.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblDesconto.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblDesconto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblDesconto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblDesconto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDesconto.Location = New System.Drawing.Point(25, 359)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Size = New System.Drawing.Size(123, 35)
        Me.lblDesconto.TabIndex = 506
        Me.lblDesconto.Text = "Desconto"
        '
        'txtDesconto
        '
        Me.txtDesconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtDesconto.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtDesconto.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtDesconto.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDesconto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDesconto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtDesconto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtDesconto.Location = New System.Drawing.Point(145, 359)
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.Size = New System.Drawing.Size(168, 35)
        Me.txtDesconto.TabIndex = 505
        Me.txtDesconto.Text = "0,00"
        '
        'lblSubtotal
        '
        Me.lblSubtotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSubtotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblSubtotal.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.lblSubtotal.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblSubtotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblSubtotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblSubtotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblSubtotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblSubtotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSubtotal.Location = New System.Drawing.Point(25, 279)
        Me.lblSubtotal.Name = "lblSubtotal"
        Me.lblSubtotal.Size = New System.Drawing.Size(120, 35)
        Me.lblSubtotal.TabIndex = 504
        Me.lblSubtotal.Text = "Subtotal"
        '
        'txtSubtotal
        '
        Me.txtSubtotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubtotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSubtotal.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtSubtotal.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtSubtotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtSubtotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtSubtotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubtotal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtSubtotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtSubtotal.Location = New System.Drawing.Point(145, 279)
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.Size = New System.Drawing.Size(168, 35)
        Me.txtSubtotal.TabIndex = 503
        Me.txtSubtotal.Text = "0,00"
        '
        'cbTipoNota
        '
        Me.cbTipoNota.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoNota.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoNota.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoNota.Location = New System.Drawing.Point(20, 52)
        Me.cbTipoNota.MaxLength = 2
        Me.cbTipoNota.Name = "cbTipoNota"
        Me.cbTipoNota.Size = New System.Drawing.Size(296, 53)
        Me.cbTipoNota.TabIndex = 453
        Me.cbTipoNota.Visible = False
        '
        'txtInputDado
        '
        Me.txtInputDado.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtInputDado.BackColor = System.Drawing.Color.White
        Me.txtInputDado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtInputDado.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtInputDado.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtInputDado.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputDado.ForeColor = System.Drawing.Color.Navy
        Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Quantidade
        Me.txtInputDado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtInputDado.Location = New System.Drawing.Point(20, 53)
        Me.txtInputDado.MaxLength = 14
        Me.txtInputDado.MostrarMensagem = True
        Me.txtInputDado.Name = "txtInputDado"
        Me.txtInputDado.Size = New System.Drawing.Size(296, 53)
        Me.txtInputDado.TabIndex = 0
        '
        'lblExibicao
        '
        Me.lblExibicao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblExibicao.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lblExibicao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblExibicao.Appearance.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblExibicao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblExibicao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblExibicao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblExibicao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblExibicao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblExibicao.Location = New System.Drawing.Point(8, 112)
        Me.lblExibicao.Name = "lblExibicao"
        Me.lblExibicao.Size = New System.Drawing.Size(320, 344)
        Me.lblExibicao.TabIndex = 484
        '
        'lblOperacoes
        '
        Me.lblOperacoes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblOperacoes.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.lblOperacoes.Appearance.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblOperacoes.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblOperacoes.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblOperacoes.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblOperacoes.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblOperacoes.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOperacoes.Location = New System.Drawing.Point(8, 10)
        Me.lblOperacoes.Name = "lblOperacoes"
        Me.lblOperacoes.Size = New System.Drawing.Size(320, 102)
        Me.lblOperacoes.TabIndex = 485
        Me.lblOperacoes.Text = "Telefone"
        '
        'lblLogo2NFD
        '
        Me.lblLogo2NFD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLogo2NFD.Appearance.BackColor = System.Drawing.Color.White
        Me.lblLogo2NFD.Appearance.BackColor2 = System.Drawing.Color.White
        Me.lblLogo2NFD.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblLogo2NFD.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblLogo2NFD.Appearance.Image = CType(resources.GetObject("lblLogo2NFD.Appearance.Image"), System.Drawing.Image)
        Me.lblLogo2NFD.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblLogo2NFD.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblLogo2NFD.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblLogo2NFD.Location = New System.Drawing.Point(3, 472)
        Me.lblLogo2NFD.Name = "lblLogo2NFD"
        Me.lblLogo2NFD.Size = New System.Drawing.Size(330, 80)
        Me.lblLogo2NFD.TabIndex = 501
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.lstProduto)
        Me.Panel1.Controls.Add(Me.PControl_Cliente)
        Me.Panel1.Location = New System.Drawing.Point(0, 68)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(688, 560)
        Me.Panel1.TabIndex = 393
        '
        'lstProduto
        '
        Me.lstProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstProduto.BackColor = System.Drawing.Color.LightCyan
        Me.lstProduto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstProduto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnCodigo, Me.ColunaProduto, Me.ColunaQtde, Me.ColunaPreco, Me.ColunaValor, Me.ColunaPercentDesc, Me.ColunaValorDesc, Me.ColunaTipoNota, Me.Sequencial, Me.ColumnCancelado, Me.ColumnTipoNotaId, Me.colBaixaOnline, Me.colDescontoSocioTorcedor})
        Me.lstProduto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProduto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lstProduto.FullRowSelect = True
        Me.lstProduto.GridLines = True
        Me.lstProduto.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstProduto.HideSelection = False
        Me.lstProduto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstProduto.LargeImageList = Me.ImageList2
        Me.lstProduto.Location = New System.Drawing.Point(8, 248)
        Me.lstProduto.MultiSelect = False
        Me.lstProduto.Name = "lstProduto"
        Me.lstProduto.Size = New System.Drawing.Size(672, 304)
        Me.lstProduto.SmallImageList = Me.ImageList2
        Me.lstProduto.TabIndex = 463
        Me.lstProduto.UseCompatibleStateImageBehavior = False
        Me.lstProduto.View = System.Windows.Forms.View.Details
        '
        'ColumnCodigo
        '
        Me.ColumnCodigo.Text = "Código"
        Me.ColumnCodigo.Width = 66
        '
        'ColunaProduto
        '
        Me.ColunaProduto.Text = "Produto"
        Me.ColunaProduto.Width = 125
        '
        'ColunaQtde
        '
        Me.ColunaQtde.Text = "Qtde"
        Me.ColunaQtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColunaPreco
        '
        Me.ColunaPreco.Text = "Preço"
        Me.ColunaPreco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaPreco.Width = 70
        '
        'ColunaValor
        '
        Me.ColunaValor.Text = "Valor"
        Me.ColunaValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValor.Width = 76
        '
        'ColunaPercentDesc
        '
        Me.ColunaPercentDesc.Text = "% Desconto"
        Me.ColunaPercentDesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaPercentDesc.Width = 84
        '
        'ColunaValorDesc
        '
        Me.ColunaValorDesc.Text = "Vlr Desconto"
        Me.ColunaValorDesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValorDesc.Width = 96
        '
        'ColunaTipoNota
        '
        Me.ColunaTipoNota.Text = "Tipo de Nota"
        Me.ColunaTipoNota.Width = 95
        '
        'Sequencial
        '
        Me.Sequencial.Width = 0
        '
        'ColumnCancelado
        '
        Me.ColumnCancelado.Width = 0
        '
        'ColumnTipoNotaId
        '
        Me.ColumnTipoNotaId.Width = 0
        '
        'colBaixaOnline
        '
        Me.colBaixaOnline.DisplayIndex = 12
        Me.colBaixaOnline.Text = ""
        Me.colBaixaOnline.Width = 0
        '
        'colDescontoSocioTorcedor
        '
        Me.colDescontoSocioTorcedor.DisplayIndex = 11
        Me.colDescontoSocioTorcedor.Text = "Desconto Socio Torcedor"
        Me.colDescontoSocioTorcedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colDescontoSocioTorcedor.Width = 0
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        '
        'PControl_Cliente
        '
        Me.PControl_Cliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PControl_Cliente.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PControl_Cliente.Appearance.Options.UseBackColor = True
        Me.PControl_Cliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.PControl_Cliente.Controls.Add(Me.lblNumDAV)
        Me.PControl_Cliente.Controls.Add(Me.lblIdentificadorDAV)
        Me.PControl_Cliente.Controls.Add(Me.lblEstadoPedido)
        Me.PControl_Cliente.Controls.Add(Me.lblNumPedido)
        Me.PControl_Cliente.Controls.Add(Me.txtObservacao)
        Me.PControl_Cliente.Controls.Add(Me.txtCidade)
        Me.PControl_Cliente.Controls.Add(Me.txtUF)
        Me.PControl_Cliente.Controls.Add(Me.txtBairro)
        Me.PControl_Cliente.Controls.Add(Me.txtComplemento)
        Me.PControl_Cliente.Controls.Add(Me.txtNumero)
        Me.PControl_Cliente.Controls.Add(Me.txtEndereco)
        Me.PControl_Cliente.Controls.Add(Me.txtNome)
        Me.PControl_Cliente.Controls.Add(Me.Label8)
        Me.PControl_Cliente.Controls.Add(Me.Label7)
        Me.PControl_Cliente.Controls.Add(Me.Label6)
        Me.PControl_Cliente.Controls.Add(Me.Label5)
        Me.PControl_Cliente.Controls.Add(Me.Label4)
        Me.PControl_Cliente.Controls.Add(Me.Label3)
        Me.PControl_Cliente.Controls.Add(Me.Label2)
        Me.PControl_Cliente.Controls.Add(Me.Label1)
        Me.PControl_Cliente.Controls.Add(Me.lblIdentificacaoEstado)
        Me.PControl_Cliente.Controls.Add(Me.lblIdentificadorNumero)
        Me.PControl_Cliente.Location = New System.Drawing.Point(8, 8)
        Me.PControl_Cliente.Name = "PControl_Cliente"
        Me.PControl_Cliente.Size = New System.Drawing.Size(672, 232)
        Me.PControl_Cliente.TabIndex = 1
        '
        'lblNumDAV
        '
        Me.lblNumDAV.AutoSize = True
        Me.lblNumDAV.BackColor = System.Drawing.Color.Transparent
        Me.lblNumDAV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNumDAV.ForeColor = System.Drawing.Color.Black
        Me.lblNumDAV.Location = New System.Drawing.Point(245, 49)
        Me.lblNumDAV.Name = "lblNumDAV"
        Me.lblNumDAV.Size = New System.Drawing.Size(50, 16)
        Me.lblNumDAV.TabIndex = 348
        Me.lblNumDAV.Text = "000000"
        Me.lblNumDAV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdentificadorDAV
        '
        Me.lblIdentificadorDAV.AutoSize = True
        Me.lblIdentificadorDAV.BackColor = System.Drawing.Color.Transparent
        Me.lblIdentificadorDAV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblIdentificadorDAV.ForeColor = System.Drawing.Color.Navy
        Me.lblIdentificadorDAV.Location = New System.Drawing.Point(8, 49)
        Me.lblIdentificadorDAV.Name = "lblIdentificadorDAV"
        Me.lblIdentificadorDAV.Size = New System.Drawing.Size(172, 16)
        Me.lblIdentificadorDAV.TabIndex = 347
        Me.lblIdentificadorDAV.Text = "Nº da Cotação de Vendas:"
        Me.lblIdentificadorDAV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEstadoPedido
        '
        Me.lblEstadoPedido.AutoSize = True
        Me.lblEstadoPedido.BackColor = System.Drawing.Color.Transparent
        Me.lblEstadoPedido.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblEstadoPedido.ForeColor = System.Drawing.Color.Black
        Me.lblEstadoPedido.Location = New System.Drawing.Point(245, 28)
        Me.lblEstadoPedido.Name = "lblEstadoPedido"
        Me.lblEstadoPedido.Size = New System.Drawing.Size(50, 16)
        Me.lblEstadoPedido.TabIndex = 346
        Me.lblEstadoPedido.Text = "Estado"
        Me.lblEstadoPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumPedido
        '
        Me.lblNumPedido.AutoSize = True
        Me.lblNumPedido.BackColor = System.Drawing.Color.Transparent
        Me.lblNumPedido.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNumPedido.ForeColor = System.Drawing.Color.Black
        Me.lblNumPedido.Location = New System.Drawing.Point(245, 7)
        Me.lblNumPedido.Name = "lblNumPedido"
        Me.lblNumPedido.Size = New System.Drawing.Size(50, 16)
        Me.lblNumPedido.TabIndex = 345
        Me.lblNumPedido.Text = "000000"
        Me.lblNumPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObservacao
        '
        Me.txtObservacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObservacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.BackColor = System.Drawing.Color.White
        Me.txtObservacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtObservacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtObservacao.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtObservacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtObservacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtObservacao.Location = New System.Drawing.Point(8, 207)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.MostrarMensagem = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.ReadOnly = True
        Me.txtObservacao.Size = New System.Drawing.Size(648, 20)
        Me.txtObservacao.TabIndex = 344
        Me.txtObservacao.Tag = "OBRIGATORIO"
        '
        'txtCidade
        '
        Me.txtCidade.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCidade.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidade.BackColor = System.Drawing.Color.White
        Me.txtCidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCidade.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCidade.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCidade.ForeColor = System.Drawing.Color.Navy
        Me.txtCidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtCidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCidade.Location = New System.Drawing.Point(452, 166)
        Me.txtCidade.MaxLength = 100
        Me.txtCidade.MostrarMensagem = True
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.ReadOnly = True
        Me.txtCidade.Size = New System.Drawing.Size(204, 20)
        Me.txtCidade.TabIndex = 343
        Me.txtCidade.Tag = "OBRIGATORIO"
        '
        'txtUF
        '
        Me.txtUF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUF.BackColor = System.Drawing.Color.White
        Me.txtUF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUF.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtUF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUF.ForeColor = System.Drawing.Color.Navy
        Me.txtUF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Quantidade
        Me.txtUF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtUF.Location = New System.Drawing.Point(392, 166)
        Me.txtUF.MaxLength = 100
        Me.txtUF.MostrarMensagem = True
        Me.txtUF.Name = "txtUF"
        Me.txtUF.ReadOnly = True
        Me.txtUF.Size = New System.Drawing.Size(52, 20)
        Me.txtUF.TabIndex = 342
        Me.txtUF.Tag = "OBRIGATORIO"
        '
        'txtBairro
        '
        Me.txtBairro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.BackColor = System.Drawing.Color.White
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBairro.Location = New System.Drawing.Point(452, 127)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.MostrarMensagem = True
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.ReadOnly = True
        Me.txtBairro.Size = New System.Drawing.Size(204, 20)
        Me.txtBairro.TabIndex = 341
        Me.txtBairro.Tag = "OBRIGATORIO"
        '
        'txtComplemento
        '
        Me.txtComplemento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.BackColor = System.Drawing.Color.White
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtComplemento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtComplemento.Location = New System.Drawing.Point(8, 166)
        Me.txtComplemento.MaxLength = 50
        Me.txtComplemento.MostrarMensagem = True
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.ReadOnly = True
        Me.txtComplemento.Size = New System.Drawing.Size(376, 20)
        Me.txtComplemento.TabIndex = 340
        Me.txtComplemento.Tag = "OBRIGATORIO"
        '
        'txtNumero
        '
        Me.txtNumero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumero.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.BackColor = System.Drawing.Color.White
        Me.txtNumero.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNumero.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.ForeColor = System.Drawing.Color.Navy
        Me.txtNumero.Formatacao = Controles.TextoNumerico.TipoFormatacao.Quantidade
        Me.txtNumero.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNumero.Location = New System.Drawing.Point(392, 127)
        Me.txtNumero.MaxLength = 100
        Me.txtNumero.MostrarMensagem = True
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.ReadOnly = True
        Me.txtNumero.Size = New System.Drawing.Size(52, 20)
        Me.txtNumero.TabIndex = 339
        Me.txtNumero.Tag = "OBRIGATORIO"
        '
        'txtEndereco
        '
        Me.txtEndereco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.BackColor = System.Drawing.Color.White
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtEndereco.Location = New System.Drawing.Point(8, 127)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.ReadOnly = True
        Me.txtEndereco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEndereco.Size = New System.Drawing.Size(376, 20)
        Me.txtEndereco.TabIndex = 338
        Me.txtEndereco.Tag = "OBRIGATORIO"
        '
        'txtNome
        '
        Me.txtNome.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNome.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.BackColor = System.Drawing.Color.White
        Me.txtNome.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.ForeColor = System.Drawing.Color.Navy
        Me.txtNome.Formatacao = Controles.TextoNumerico.TipoFormatacao.nenhum
        Me.txtNome.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNome.Location = New System.Drawing.Point(8, 88)
        Me.txtNome.MaxLength = 100
        Me.txtNome.MostrarMensagem = True
        Me.txtNome.Name = "txtNome"
        Me.txtNome.ReadOnly = True
        Me.txtNome.Size = New System.Drawing.Size(648, 20)
        Me.txtNome.TabIndex = 337
        Me.txtNome.Tag = "OBRIGATORIO"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(8, 191)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 14)
        Me.Label8.TabIndex = 336
        Me.Label8.Text = "Observacão"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(8, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 14)
        Me.Label7.TabIndex = 335
        Me.Label7.Text = "Endereço"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(392, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 14)
        Me.Label6.TabIndex = 334
        Me.Label6.Text = "Número"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(8, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 14)
        Me.Label5.TabIndex = 333
        Me.Label5.Text = "Complemento"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(452, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 14)
        Me.Label4.TabIndex = 332
        Me.Label4.Text = "Bairro"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(392, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 14)
        Me.Label3.TabIndex = 331
        Me.Label3.Text = "UF"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(452, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 14)
        Me.Label2.TabIndex = 330
        Me.Label2.Text = "Cidade"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(8, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 14)
        Me.Label1.TabIndex = 329
        Me.Label1.Text = "Nome"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdentificacaoEstado
        '
        Me.lblIdentificacaoEstado.AutoSize = True
        Me.lblIdentificacaoEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblIdentificacaoEstado.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblIdentificacaoEstado.ForeColor = System.Drawing.Color.Navy
        Me.lblIdentificacaoEstado.Location = New System.Drawing.Point(8, 28)
        Me.lblIdentificacaoEstado.Name = "lblIdentificacaoEstado"
        Me.lblIdentificacaoEstado.Size = New System.Drawing.Size(148, 16)
        Me.lblIdentificacaoEstado.TabIndex = 327
        Me.lblIdentificacaoEstado.Text = "Estado do Orçamento:"
        Me.lblIdentificacaoEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIdentificadorNumero
        '
        Me.lblIdentificadorNumero.AutoSize = True
        Me.lblIdentificadorNumero.BackColor = System.Drawing.Color.Transparent
        Me.lblIdentificadorNumero.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblIdentificadorNumero.ForeColor = System.Drawing.Color.Navy
        Me.lblIdentificadorNumero.Location = New System.Drawing.Point(8, 7)
        Me.lblIdentificadorNumero.Name = "lblIdentificadorNumero"
        Me.lblIdentificadorNumero.Size = New System.Drawing.Size(120, 16)
        Me.lblIdentificadorNumero.TabIndex = 326
        Me.lblIdentificadorNumero.Text = "Nº do Orçamento:"
        Me.lblIdentificadorNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timer_Orcamento
        '
        Me.timer_Orcamento.Enabled = True
        Me.timer_Orcamento.Interval = 1000.0R
        Me.timer_Orcamento.SynchronizingObject = Me
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuImprime, Me.btnMenuImprimeProdutos, Me.btnMenuOperacoes, Me.btnMenuCaixa, Me.btnMenuVisualizaRecebimentos, Me.btnMenuVisualiza_Ultimo_Recebimento, Me.btnMenuResumo_Movimento, Me.btnMenuFechamento_Caixa, Me.btnMenuReimprimeCaixas, Me.btnMenuSangria, Me.btnMenuTroco_Extra, Me.btnMenuRetiradaCaixa, Me.btnMenuFiscalReducaoZ, Me.btnMenuEnviarEmail, Me.btnMenuConsultarOrcamento, Me.btnMenuImprimir, Me.btnMenuAprovar, Me.btnMenuGravaOrcamento, Me.btnMenuCancelaOrcamento, Me.btnMenuCancelaItem, Me.btnMenuConsultaCliente, Me.btnMenuConsultaProduto, Me.btnMenuConsultaEstoque, Me.btnTotaisPorTipo, Me.btnMenuLimpar, Me.cboMenuFiscalDAVEmitidos, Me.btnMenuFiscalDAVEmitidosRelatorio, Me.btnMenuFiscalDAVArquivo})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 63
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit3})
        Me.bmrMenu.ShowCloseButton = True
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCaixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 36
        Me.btnMenuOperacoes.ImageIndex = 0
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuEnviarEmail), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConsultarOrcamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuFiscalDAVEmitidos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAprovar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravaOrcamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelaOrcamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelaItem), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConsultaCliente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConsultaProduto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConsultaEstoque), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTotaisPorTipo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuLimpar)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuEnviarEmail
        '
        Me.btnMenuEnviarEmail.Caption = "Enviar Cotação de Vendas por E-mail"
        Me.btnMenuEnviarEmail.Id = 48
        Me.btnMenuEnviarEmail.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.btnMenuEnviarEmail.Name = "btnMenuEnviarEmail"
        '
        'btnMenuConsultarOrcamento
        '
        Me.btnMenuConsultarOrcamento.Caption = "Consultar Orçamentos"
        Me.btnMenuConsultarOrcamento.Id = 49
        Me.btnMenuConsultarOrcamento.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuConsultarOrcamento.Name = "btnMenuConsultarOrcamento"
        '
        'btnMenuImprimir
        '
        Me.btnMenuImprimir.Caption = "Imprimir Cotação de Vendas"
        Me.btnMenuImprimir.Id = 50
        Me.btnMenuImprimir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuImprimir.Name = "btnMenuImprimir"
        '
        'cboMenuFiscalDAVEmitidos
        '
        Me.cboMenuFiscalDAVEmitidos.Caption = "Cotação de Vendas Emitidos"
        Me.cboMenuFiscalDAVEmitidos.Id = 60
        Me.cboMenuFiscalDAVEmitidos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalDAVEmitidosRelatorio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalDAVArquivo)})
        Me.cboMenuFiscalDAVEmitidos.Name = "cboMenuFiscalDAVEmitidos"
        '
        'btnMenuFiscalDAVEmitidosRelatorio
        '
        Me.btnMenuFiscalDAVEmitidosRelatorio.Caption = "Relatório Gerencial"
        Me.btnMenuFiscalDAVEmitidosRelatorio.Id = 61
        Me.btnMenuFiscalDAVEmitidosRelatorio.Name = "btnMenuFiscalDAVEmitidosRelatorio"
        '
        'btnMenuFiscalDAVArquivo
        '
        Me.btnMenuFiscalDAVArquivo.Caption = "Arquivo Eletrônico"
        Me.btnMenuFiscalDAVArquivo.Id = 62
        Me.btnMenuFiscalDAVArquivo.Name = "btnMenuFiscalDAVArquivo"
        '
        'btnMenuAprovar
        '
        Me.btnMenuAprovar.Caption = "Aprovar"
        Me.btnMenuAprovar.Id = 51
        Me.btnMenuAprovar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuAprovar.Name = "btnMenuAprovar"
        '
        'btnMenuGravaOrcamento
        '
        Me.btnMenuGravaOrcamento.Caption = "Gravar Orçamento"
        Me.btnMenuGravaOrcamento.Id = 52
        Me.btnMenuGravaOrcamento.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravaOrcamento.Name = "btnMenuGravaOrcamento"
        '
        'btnMenuCancelaOrcamento
        '
        Me.btnMenuCancelaOrcamento.Caption = "Cancelar Orçamento"
        Me.btnMenuCancelaOrcamento.Id = 53
        Me.btnMenuCancelaOrcamento.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuCancelaOrcamento.Name = "btnMenuCancelaOrcamento"
        '
        'btnMenuCancelaItem
        '
        Me.btnMenuCancelaItem.Caption = "Cancelar Item"
        Me.btnMenuCancelaItem.Id = 54
        Me.btnMenuCancelaItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuCancelaItem.Name = "btnMenuCancelaItem"
        '
        'btnMenuConsultaCliente
        '
        Me.btnMenuConsultaCliente.Caption = "Consultar Cliente"
        Me.btnMenuConsultaCliente.Id = 55
        Me.btnMenuConsultaCliente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuConsultaCliente.Name = "btnMenuConsultaCliente"
        '
        'btnMenuConsultaProduto
        '
        Me.btnMenuConsultaProduto.Caption = "Consultar Produto"
        Me.btnMenuConsultaProduto.Id = 56
        Me.btnMenuConsultaProduto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuConsultaProduto.Name = "btnMenuConsultaProduto"
        '
        'btnMenuConsultaEstoque
        '
        Me.btnMenuConsultaEstoque.Caption = "Consultar Estoque"
        Me.btnMenuConsultaEstoque.Id = 57
        Me.btnMenuConsultaEstoque.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuConsultaEstoque.Name = "btnMenuConsultaEstoque"
        '
        'btnTotaisPorTipo
        '
        Me.btnTotaisPorTipo.Caption = "Consultar Totais por Tipo de Nota"
        Me.btnTotaisPorTipo.Id = 58
        Me.btnTotaisPorTipo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnTotaisPorTipo.Name = "btnTotaisPorTipo"
        '
        'btnMenuLimpar
        '
        Me.btnMenuLimpar.Caption = "Limpar"
        Me.btnMenuLimpar.Id = 59
        Me.btnMenuLimpar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys))
        Me.btnMenuLimpar.Name = "btnMenuLimpar"
        '
        'btnMenuCaixa
        '
        Me.btnMenuCaixa.Caption = "&Caixa"
        Me.btnMenuCaixa.Id = 38
        Me.btnMenuCaixa.ImageIndex = 2
        Me.btnMenuCaixa.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualizaRecebimentos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuVisualiza_Ultimo_Recebimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuResumo_Movimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFechamento_Caixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuReimprimeCaixas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSangria), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTroco_Extra), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuRetiradaCaixa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFiscalReducaoZ)})
        Me.btnMenuCaixa.Name = "btnMenuCaixa"
        Me.btnMenuCaixa.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuVisualizaRecebimentos
        '
        Me.btnMenuVisualizaRecebimentos.Caption = "Visualiza Todos os Recebimentos no Caixa"
        Me.btnMenuVisualizaRecebimentos.Id = 39
        Me.btnMenuVisualizaRecebimentos.Name = "btnMenuVisualizaRecebimentos"
        Me.btnMenuVisualizaRecebimentos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuVisualiza_Ultimo_Recebimento
        '
        Me.btnMenuVisualiza_Ultimo_Recebimento.Caption = "Visualiza Último Recebimento"
        Me.btnMenuVisualiza_Ultimo_Recebimento.Id = 40
        Me.btnMenuVisualiza_Ultimo_Recebimento.Name = "btnMenuVisualiza_Ultimo_Recebimento"
        Me.btnMenuVisualiza_Ultimo_Recebimento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuResumo_Movimento
        '
        Me.btnMenuResumo_Movimento.Caption = "Resumo de Movimento (Mesas em Aberto)"
        Me.btnMenuResumo_Movimento.Id = 41
        Me.btnMenuResumo_Movimento.Name = "btnMenuResumo_Movimento"
        Me.btnMenuResumo_Movimento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuFechamento_Caixa
        '
        Me.btnMenuFechamento_Caixa.Caption = "Fechamento de Caixa"
        Me.btnMenuFechamento_Caixa.Id = 42
        Me.btnMenuFechamento_Caixa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys))
        Me.btnMenuFechamento_Caixa.Name = "btnMenuFechamento_Caixa"
        '
        'btnMenuReimprimeCaixas
        '
        Me.btnMenuReimprimeCaixas.Caption = "Reimprime Fechamentos Antigos"
        Me.btnMenuReimprimeCaixas.Id = 43
        Me.btnMenuReimprimeCaixas.Name = "btnMenuReimprimeCaixas"
        Me.btnMenuReimprimeCaixas.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuSangria
        '
        Me.btnMenuSangria.Caption = "Sangria"
        Me.btnMenuSangria.Id = 44
        Me.btnMenuSangria.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.btnMenuSangria.Name = "btnMenuSangria"
        Me.btnMenuSangria.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuTroco_Extra
        '
        Me.btnMenuTroco_Extra.Caption = "Troco Extra"
        Me.btnMenuTroco_Extra.Id = 45
        Me.btnMenuTroco_Extra.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys))
        Me.btnMenuTroco_Extra.Name = "btnMenuTroco_Extra"
        Me.btnMenuTroco_Extra.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuRetiradaCaixa
        '
        Me.btnMenuRetiradaCaixa.Caption = "Retirada de Caixa"
        Me.btnMenuRetiradaCaixa.Id = 46
        Me.btnMenuRetiradaCaixa.Name = "btnMenuRetiradaCaixa"
        Me.btnMenuRetiradaCaixa.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnMenuFiscalReducaoZ
        '
        Me.btnMenuFiscalReducaoZ.Caption = "Redução Z"
        Me.btnMenuFiscalReducaoZ.Id = 47
        Me.btnMenuFiscalReducaoZ.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys))
        Me.btnMenuFiscalReducaoZ.Name = "btnMenuFiscalReducaoZ"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(1024, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 644)
        Me.BarDockControl2.Size = New System.Drawing.Size(1024, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 607)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1024, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 607)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "1247.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuCaixa.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PbMenuImpressos.Image.gif")
        '
        'btnMenuImprime
        '
        Me.btnMenuImprime.Caption = "&Imprime Creditos"
        Me.btnMenuImprime.Id = 33
        Me.btnMenuImprime.Name = "btnMenuImprime"
        '
        'btnMenuImprimeProdutos
        '
        Me.btnMenuImprimeProdutos.Caption = "Imprime &Produtos do Promoter"
        Me.btnMenuImprimeProdutos.Id = 34
        Me.btnMenuImprimeProdutos.Name = "btnMenuImprimeProdutos"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'lblBarraNomeProprietario
        '
        Me.lblBarraNomeProprietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBarraNomeProprietario.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraNomeProprietario.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraNomeProprietario.Appearance.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarraNomeProprietario.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraNomeProprietario.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraNomeProprietario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblBarraNomeProprietario.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblBarraNomeProprietario.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraNomeProprietario.Location = New System.Drawing.Point(0, 32)
        Me.lblBarraNomeProprietario.Name = "lblBarraNomeProprietario"
        Me.lblBarraNomeProprietario.Size = New System.Drawing.Size(1024, 36)
        Me.lblBarraNomeProprietario.TabIndex = 479
        Me.lblBarraNomeProprietario.Text = "NOME DO PROPRIETÁRIO"
        '
        'txtVersaoAtual
        '
        Me.txtVersaoAtual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVersaoAtual.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVersaoAtual.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtVersaoAtual.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtVersaoAtual.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.txtVersaoAtual.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtVersaoAtual.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtVersaoAtual.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtVersaoAtual.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtVersaoAtual.Location = New System.Drawing.Point(-1, 628)
        Me.txtVersaoAtual.Name = "txtVersaoAtual"
        Me.txtVersaoAtual.Size = New System.Drawing.Size(772, 18)
        Me.txtVersaoAtual.TabIndex = 518
        Me.txtVersaoAtual.Text = "F3 - Imprime  |  F4 - Aprovar Orçamento  |  F5 - Gravar Orçamento  |  F8 - Consu" & _
            "ltar Cliente"
        '
        'txtHora
        '
        Me.txtHora.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHora.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtHora.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtHora.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtHora.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.txtHora.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtHora.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHora.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtHora.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtHora.Location = New System.Drawing.Point(920, 628)
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Size = New System.Drawing.Size(104, 18)
        Me.txtHora.TabIndex = 523
        Me.txtHora.Text = "Hora"
        '
        'txtOperador
        '
        Me.txtOperador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtOperador.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.txtOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtOperador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOperador.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtOperador.Location = New System.Drawing.Point(808, 628)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(144, 18)
        Me.txtOperador.TabIndex = 522
        Me.txtOperador.Text = "USUARIO MASTER"
        '
        'lblOperador
        '
        Me.lblOperador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOperador.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.lblOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblOperador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblOperador.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOperador.Location = New System.Drawing.Point(768, 628)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(40, 18)
        Me.lblOperador.TabIndex = 521
        Me.lblOperador.Text = "Op.:  "
        '
        'FRM_Orcamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1024, 644)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtHora)
        Me.Controls.Add(Me.lblOperador)
        Me.Controls.Add(Me.txtOperador)
        Me.Controls.Add(Me.txtVersaoAtual)
        Me.Controls.Add(Me.lblBarraNomeProprietario)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Orcamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mister Chef - Orçamento"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PControl_Cliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PControl_Cliente.ResumeLayout(False)
        Me.PControl_Cliente.PerformLayout()
        CType(Me.timer_Orcamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
