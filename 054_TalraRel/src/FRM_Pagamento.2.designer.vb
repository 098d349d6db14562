Partial Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent800x600()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Pagamento))
        Me.PnNaoTouch = New Stimulsoft.Controls.StiGroupBox()
        Me.pnlInfosFidelidadeWeb = New System.Windows.Forms.Panel()
        Me.lblSaldoPontoFidelidade = New System.Windows.Forms.Label()
        Me.lblPontoFidelidadeGanhar = New System.Windows.Forms.Label()
        Me.txtSinal = New Controles.TextoNumerico()
        Me.lblSinal = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtTrocoDiferenca = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.txtServico = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubtotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubtotal = New System.Windows.Forms.Label()
        Me.lblDesconto = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ListViewCartaoTicket = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColunaValor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblClienteCortesia = New System.Windows.Forms.Label()
        Me.lblClienteAssinada = New System.Windows.Forms.Label()
        Me.txtNomeCortesia = New Controles.TextoNumerico()
        Me.txtTelefoneCortesia = New Controles.TextoNumerico()
        Me.txtTelefoneAssinada = New Controles.TextoNumerico()
        Me.txtCodigoCortesia = New System.Windows.Forms.Label()
        Me.txtNomeAssinada = New Controles.TextoNumerico()
        Me.txtCodigoAssinada = New System.Windows.Forms.Label()
        Me.lblServico = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblTrocoDiferenca = New System.Windows.Forms.Label()
        Me.txtDinheiro = New Controles.TextoNumerico()
        Me.txtAssinada = New Controles.TextoNumerico()
        Me.txtCortesia = New Controles.TextoNumerico()
        Me.txtContraVale = New Controles.TextoNumerico()
        Me.txtTicket = New Controles.TextoNumerico()
        Me.txtCartao = New Controles.TextoNumerico()
        Me.txtCheque = New Controles.TextoNumerico()
        Me.lblCheque = New System.Windows.Forms.Label()
        Me.lblCartao = New System.Windows.Forms.Label()
        Me.lblTicket = New System.Windows.Forms.Label()
        Me.lblContraVale = New System.Windows.Forms.Label()
        Me.lblCortesia = New System.Windows.Forms.Label()
        Me.lblAssinada = New System.Windows.Forms.Label()
        Me.lblDinheiro = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StiGroupBox2 = New Stimulsoft.Controls.StiGroupBox()
        Me.ControleTeclado1 = New TecladoTouch.ControleTeclado()
        Me.btnFinaliza = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnFimTouch = New DevExpress.XtraEditors.SimpleButton()
        Me.PnTouch = New Stimulsoft.Controls.StiGroupBox()
        Me.pnlInfosFidelidadeWebTouch = New System.Windows.Forms.Panel()
        Me.lblSaldoPontoFidelidadeTouch = New System.Windows.Forms.Label()
        Me.lblPontoFidelidadeGanharTouch = New System.Windows.Forms.Label()
        Me.btnCortesiaTouch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAssinadaTouch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCValeTouch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTicketTouch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTefTouch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnHiperCardTouch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCartaoTouch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnChequeTouch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDinheiroTouch = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ListaDetalhesTouch = New System.Windows.Forms.ListView()
        Me.Col_FormaPgto = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Valor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Cartao = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Ticket = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Cliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAprovacaoTEF = New DevExpress.XtraEditors.LabelControl()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuCPF_CNPJ = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGaveta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuDesconto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFuncao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuGaveta_SemImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFidelidadeWeb = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuDivideCupom = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuValetes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuNumNotaFiscal = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConferencia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTEF = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuTEFHipercard = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTEFPadrao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFidelidade = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancelaDivideCupom = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuBNF = New DevExpress.XtraBars.BarSubItem()
        Me.btnReceberBNF = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBNF_Divide = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBNF_TEF = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacaoTouch = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCalculadora = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuFiscal = New DevExpress.XtraBars.BarButtonItem()
        Me.StaticBarRetornoTouch = New DevExpress.XtraBars.BarStaticItem()
        Me.txtExibeMesa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        Me.PnNaoTouch.SuspendLayout()
        Me.pnlInfosFidelidadeWeb.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StiGroupBox2.SuspendLayout()
        Me.PnTouch.SuspendLayout()
        Me.pnlInfosFidelidadeWebTouch.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnNaoTouch
        '
        Me.PnNaoTouch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnNaoTouch.Controls.Add(Me.pnlInfosFidelidadeWeb)
        Me.PnNaoTouch.Controls.Add(Me.txtSinal)
        Me.PnNaoTouch.Controls.Add(Me.lblSinal)
        Me.PnNaoTouch.Controls.Add(Me.Panel2)
        Me.PnNaoTouch.Controls.Add(Me.txtDinheiro)
        Me.PnNaoTouch.Controls.Add(Me.txtAssinada)
        Me.PnNaoTouch.Controls.Add(Me.txtCortesia)
        Me.PnNaoTouch.Controls.Add(Me.txtContraVale)
        Me.PnNaoTouch.Controls.Add(Me.txtTicket)
        Me.PnNaoTouch.Controls.Add(Me.txtCartao)
        Me.PnNaoTouch.Controls.Add(Me.txtCheque)
        Me.PnNaoTouch.Controls.Add(Me.lblCheque)
        Me.PnNaoTouch.Controls.Add(Me.lblCartao)
        Me.PnNaoTouch.Controls.Add(Me.lblTicket)
        Me.PnNaoTouch.Controls.Add(Me.lblContraVale)
        Me.PnNaoTouch.Controls.Add(Me.lblCortesia)
        Me.PnNaoTouch.Controls.Add(Me.lblAssinada)
        Me.PnNaoTouch.Controls.Add(Me.lblDinheiro)
        Me.PnNaoTouch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.PnNaoTouch.ForeColor = System.Drawing.Color.Navy
        Me.PnNaoTouch.Location = New System.Drawing.Point(16, 46)
        Me.PnNaoTouch.Name = "PnNaoTouch"
        Me.PnNaoTouch.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.PnNaoTouch.Size = New System.Drawing.Size(760, 524)
        Me.PnNaoTouch.TabIndex = 0
        Me.PnNaoTouch.TabStop = False
        '
        'pnlInfosFidelidadeWeb
        '
        Me.pnlInfosFidelidadeWeb.Controls.Add(Me.lblSaldoPontoFidelidade)
        Me.pnlInfosFidelidadeWeb.Controls.Add(Me.lblPontoFidelidadeGanhar)
        Me.pnlInfosFidelidadeWeb.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlInfosFidelidadeWeb.Location = New System.Drawing.Point(6, 481)
        Me.pnlInfosFidelidadeWeb.Name = "pnlInfosFidelidadeWeb"
        Me.pnlInfosFidelidadeWeb.Size = New System.Drawing.Size(748, 42)
        Me.pnlInfosFidelidadeWeb.TabIndex = 374
        '
        'lblSaldoPontoFidelidade
        '
        Me.lblSaldoPontoFidelidade.BackColor = System.Drawing.Color.Transparent
        Me.lblSaldoPontoFidelidade.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldoPontoFidelidade.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblSaldoPontoFidelidade.Location = New System.Drawing.Point(420, 4)
        Me.lblSaldoPontoFidelidade.Name = "lblSaldoPontoFidelidade"
        Me.lblSaldoPontoFidelidade.Size = New System.Drawing.Size(320, 33)
        Me.lblSaldoPontoFidelidade.TabIndex = 375
        Me.lblSaldoPontoFidelidade.Text = "Saldo de Pontos:  XXXXXX"
        Me.lblSaldoPontoFidelidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSaldoPontoFidelidade.Visible = False
        '
        'lblPontoFidelidadeGanhar
        '
        Me.lblPontoFidelidadeGanhar.BackColor = System.Drawing.Color.Transparent
        Me.lblPontoFidelidadeGanhar.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPontoFidelidadeGanhar.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblPontoFidelidadeGanhar.Location = New System.Drawing.Point(1, 4)
        Me.lblPontoFidelidadeGanhar.Name = "lblPontoFidelidadeGanhar"
        Me.lblPontoFidelidadeGanhar.Size = New System.Drawing.Size(418, 33)
        Me.lblPontoFidelidadeGanhar.TabIndex = 374
        Me.lblPontoFidelidadeGanhar.Text = "Pontos Fidelidade a Ganhar:  XXXX"
        Me.lblPontoFidelidadeGanhar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPontoFidelidadeGanhar.Visible = False
        '
        'txtSinal
        '
        Me.txtSinal.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtSinal.BackColor = System.Drawing.Color.White
        Me.txtSinal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtSinal.Enabled = False
        Me.txtSinal.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSinal.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtSinal.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSinal.ForeColor = System.Drawing.Color.Navy
        Me.txtSinal.Formatacao = Controles.TextoNumerico.TipoFormatacao.TextoDecimal
        Me.txtSinal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.None
        Me.txtSinal.Location = New System.Drawing.Point(200, 480)
        Me.txtSinal.MaxLength = 8
        Me.txtSinal.MostrarMensagem = True
        Me.txtSinal.Name = "txtSinal"
        Me.txtSinal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSinal.Size = New System.Drawing.Size(208, 47)
        Me.txtSinal.TabIndex = 372
        Me.txtSinal.Visible = False
        '
        'lblSinal
        '
        Me.lblSinal.BackColor = System.Drawing.Color.Transparent
        Me.lblSinal.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSinal.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblSinal.Location = New System.Drawing.Point(16, 480)
        Me.lblSinal.Name = "lblSinal"
        Me.lblSinal.Size = New System.Drawing.Size(168, 40)
        Me.lblSinal.TabIndex = 373
        Me.lblSinal.Text = "Sinal"
        Me.lblSinal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSinal.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.txtTrocoDiferenca)
        Me.Panel2.Controls.Add(Me.txtTotal)
        Me.Panel2.Controls.Add(Me.txtDesconto)
        Me.Panel2.Controls.Add(Me.txtServico)
        Me.Panel2.Controls.Add(Me.txtSubtotal)
        Me.Panel2.Controls.Add(Me.lblSubtotal)
        Me.Panel2.Controls.Add(Me.lblDesconto)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.lblServico)
        Me.Panel2.Controls.Add(Me.lblTotal)
        Me.Panel2.Controls.Add(Me.lblTrocoDiferenca)
        Me.Panel2.Location = New System.Drawing.Point(432, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(320, 460)
        Me.Panel2.TabIndex = 369
        '
        'txtTrocoDiferenca
        '
        Me.txtTrocoDiferenca.Appearance.BackColor = System.Drawing.Color.Green
        Me.txtTrocoDiferenca.Appearance.BackColor2 = System.Drawing.Color.LimeGreen
        Me.txtTrocoDiferenca.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.txtTrocoDiferenca.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTrocoDiferenca.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTrocoDiferenca.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTrocoDiferenca.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTrocoDiferenca.Location = New System.Drawing.Point(152, 186)
        Me.txtTrocoDiferenca.Name = "txtTrocoDiferenca"
        Me.txtTrocoDiferenca.Size = New System.Drawing.Size(160, 32)
        Me.txtTrocoDiferenca.TabIndex = 385
        Me.txtTrocoDiferenca.Text = "0,00"
        '
        'txtTotal
        '
        Me.txtTotal.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.txtTotal.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.txtTotal.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTotal.Location = New System.Drawing.Point(152, 123)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(160, 40)
        Me.txtTotal.TabIndex = 384
        Me.txtTotal.Text = "0,00"
        '
        'txtDesconto
        '
        Me.txtDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDesconto.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        Me.txtDesconto.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtDesconto.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDesconto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDesconto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtDesconto.Location = New System.Drawing.Point(152, 47)
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.Size = New System.Drawing.Size(160, 32)
        Me.txtDesconto.TabIndex = 383
        Me.txtDesconto.Text = "0,00"
        '
        'txtServico
        '
        Me.txtServico.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtServico.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtServico.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtServico.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtServico.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtServico.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtServico.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtServico.Location = New System.Drawing.Point(152, 83)
        Me.txtServico.Name = "txtServico"
        Me.txtServico.Size = New System.Drawing.Size(160, 32)
        Me.txtServico.TabIndex = 382
        Me.txtServico.Text = "0,00"
        '
        'txtSubtotal
        '
        Me.txtSubtotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSubtotal.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.txtSubtotal.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtSubtotal.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtSubtotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtSubtotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSubtotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtSubtotal.Location = New System.Drawing.Point(152, 11)
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.Size = New System.Drawing.Size(160, 32)
        Me.txtSubtotal.TabIndex = 381
        Me.txtSubtotal.Text = "0,00"
        '
        'lblSubtotal
        '
        Me.lblSubtotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSubtotal.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubtotal.ForeColor = System.Drawing.Color.Navy
        Me.lblSubtotal.Location = New System.Drawing.Point(8, 16)
        Me.lblSubtotal.Name = "lblSubtotal"
        Me.lblSubtotal.Size = New System.Drawing.Size(168, 23)
        Me.lblSubtotal.TabIndex = 290
        Me.lblSubtotal.Text = "Subtotal"
        Me.lblSubtotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesconto
        '
        Me.lblDesconto.BackColor = System.Drawing.Color.Transparent
        Me.lblDesconto.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.ForeColor = System.Drawing.Color.Navy
        Me.lblDesconto.Location = New System.Drawing.Point(8, 51)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Size = New System.Drawing.Size(176, 23)
        Me.lblDesconto.TabIndex = 293
        Me.lblDesconto.Text = "Desconto"
        Me.lblDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.lblClienteCortesia)
        Me.Panel1.Controls.Add(Me.lblClienteAssinada)
        Me.Panel1.Controls.Add(Me.txtNomeCortesia)
        Me.Panel1.Controls.Add(Me.txtTelefoneCortesia)
        Me.Panel1.Controls.Add(Me.txtTelefoneAssinada)
        Me.Panel1.Controls.Add(Me.txtCodigoCortesia)
        Me.Panel1.Controls.Add(Me.txtNomeAssinada)
        Me.Panel1.Controls.Add(Me.txtCodigoAssinada)
        Me.Panel1.Location = New System.Drawing.Point(16, 239)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(296, 211)
        Me.Panel1.TabIndex = 368
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelControl2)
        Me.GroupBox1.Controls.Add(Me.ListViewCartaoTicket)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(274, 114)
        Me.GroupBox1.TabIndex = 366
        Me.GroupBox1.TabStop = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LabelControl2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(1, 7)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(271, 21)
        Me.LabelControl2.TabIndex = 380
        Me.LabelControl2.Text = "Cartões / Tickets"
        '
        'ListViewCartaoTicket
        '
        Me.ListViewCartaoTicket.BackColor = System.Drawing.Color.LightCyan
        Me.ListViewCartaoTicket.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewCartaoTicket.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColunaValor})
        Me.ListViewCartaoTicket.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewCartaoTicket.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListViewCartaoTicket.FullRowSelect = True
        Me.ListViewCartaoTicket.GridLines = True
        Me.ListViewCartaoTicket.HideSelection = False
        Me.ListViewCartaoTicket.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListViewCartaoTicket.Location = New System.Drawing.Point(1, 8)
        Me.ListViewCartaoTicket.MultiSelect = False
        Me.ListViewCartaoTicket.Name = "ListViewCartaoTicket"
        Me.ListViewCartaoTicket.Size = New System.Drawing.Size(270, 104)
        Me.ListViewCartaoTicket.TabIndex = 349
        Me.ListViewCartaoTicket.TabStop = False
        Me.ListViewCartaoTicket.UseCompatibleStateImageBehavior = False
        Me.ListViewCartaoTicket.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Mesas"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 116
        '
        'ColunaValor
        '
        Me.ColunaValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValor.Width = 70
        '
        'lblClienteCortesia
        '
        Me.lblClienteCortesia.BackColor = System.Drawing.Color.Transparent
        Me.lblClienteCortesia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClienteCortesia.ForeColor = System.Drawing.Color.Navy
        Me.lblClienteCortesia.Location = New System.Drawing.Point(11, 163)
        Me.lblClienteCortesia.Name = "lblClienteCortesia"
        Me.lblClienteCortesia.Size = New System.Drawing.Size(64, 12)
        Me.lblClienteCortesia.TabIndex = 363
        Me.lblClienteCortesia.Text = "Cortesia"
        Me.lblClienteCortesia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblClienteAssinada
        '
        Me.lblClienteAssinada.BackColor = System.Drawing.Color.Transparent
        Me.lblClienteAssinada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClienteAssinada.ForeColor = System.Drawing.Color.Navy
        Me.lblClienteAssinada.Location = New System.Drawing.Point(11, 123)
        Me.lblClienteAssinada.Name = "lblClienteAssinada"
        Me.lblClienteAssinada.Size = New System.Drawing.Size(72, 12)
        Me.lblClienteAssinada.TabIndex = 362
        Me.lblClienteAssinada.Text = "Assinada"
        Me.lblClienteAssinada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeCortesia
        '
        Me.txtNomeCortesia.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeCortesia.BackColor = System.Drawing.Color.White
        Me.txtNomeCortesia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNomeCortesia.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeCortesia.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNomeCortesia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeCortesia.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeCortesia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtNomeCortesia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.None
        Me.txtNomeCortesia.Location = New System.Drawing.Point(91, 179)
        Me.txtNomeCortesia.MaxLength = 100
        Me.txtNomeCortesia.MostrarMensagem = True
        Me.txtNomeCortesia.Name = "txtNomeCortesia"
        Me.txtNomeCortesia.ReadOnly = True
        Me.txtNomeCortesia.Size = New System.Drawing.Size(192, 20)
        Me.txtNomeCortesia.TabIndex = 352
        Me.txtNomeCortesia.TabStop = False
        Me.txtNomeCortesia.Tag = "OBRIGATORIO"
        Me.txtNomeCortesia.Text = "EMPRESA EXEMPLO"
        '
        'txtTelefoneCortesia
        '
        Me.txtTelefoneCortesia.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefoneCortesia.BackColor = System.Drawing.Color.White
        Me.txtTelefoneCortesia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTelefoneCortesia.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefoneCortesia.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTelefoneCortesia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefoneCortesia.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefoneCortesia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone
        Me.txtTelefoneCortesia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.None
        Me.txtTelefoneCortesia.Location = New System.Drawing.Point(11, 179)
        Me.txtTelefoneCortesia.MaxLength = 4
        Me.txtTelefoneCortesia.MostrarMensagem = True
        Me.txtTelefoneCortesia.Name = "txtTelefoneCortesia"
        Me.txtTelefoneCortesia.ReadOnly = True
        Me.txtTelefoneCortesia.Size = New System.Drawing.Size(72, 20)
        Me.txtTelefoneCortesia.TabIndex = 351
        Me.txtTelefoneCortesia.TabStop = False
        Me.txtTelefoneCortesia.Text = "5550100"
        '
        'txtTelefoneAssinada
        '
        Me.txtTelefoneAssinada.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefoneAssinada.BackColor = System.Drawing.Color.White
        Me.txtTelefoneAssinada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTelefoneAssinada.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefoneAssinada.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTelefoneAssinada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefoneAssinada.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefoneAssinada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone
        Me.txtTelefoneAssinada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.None
        Me.txtTelefoneAssinada.Location = New System.Drawing.Point(11, 139)
        Me.txtTelefoneAssinada.MaxLength = 4
        Me.txtTelefoneAssinada.MostrarMensagem = True
        Me.txtTelefoneAssinada.Name = "txtTelefoneAssinada"
        Me.txtTelefoneAssinada.ReadOnly = True
        Me.txtTelefoneAssinada.Size = New System.Drawing.Size(72, 20)
        Me.txtTelefoneAssinada.TabIndex = 339
        Me.txtTelefoneAssinada.TabStop = False
        Me.txtTelefoneAssinada.Text = "5550100"
        '
        'txtCodigoCortesia
        '
        Me.txtCodigoCortesia.BackColor = System.Drawing.Color.Transparent
        Me.txtCodigoCortesia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoCortesia.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoCortesia.Location = New System.Drawing.Point(91, 163)
        Me.txtCodigoCortesia.Name = "txtCodigoCortesia"
        Me.txtCodigoCortesia.Size = New System.Drawing.Size(112, 13)
        Me.txtCodigoCortesia.TabIndex = 365
        Me.txtCodigoCortesia.Text = "txtCodigoCortesia"
        Me.txtCodigoCortesia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigoCortesia.Visible = False
        '
        'txtNomeAssinada
        '
        Me.txtNomeAssinada.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeAssinada.BackColor = System.Drawing.Color.White
        Me.txtNomeAssinada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNomeAssinada.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeAssinada.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNomeAssinada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeAssinada.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeAssinada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtNomeAssinada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.None
        Me.txtNomeAssinada.Location = New System.Drawing.Point(91, 139)
        Me.txtNomeAssinada.MaxLength = 100
        Me.txtNomeAssinada.MostrarMensagem = True
        Me.txtNomeAssinada.Name = "txtNomeAssinada"
        Me.txtNomeAssinada.ReadOnly = True
        Me.txtNomeAssinada.Size = New System.Drawing.Size(192, 20)
        Me.txtNomeAssinada.TabIndex = 340
        Me.txtNomeAssinada.TabStop = False
        Me.txtNomeAssinada.Tag = "OBRIGATORIO"
        Me.txtNomeAssinada.Text = "EMPRESA EXEMPLO"
        '
        'txtCodigoAssinada
        '
        Me.txtCodigoAssinada.BackColor = System.Drawing.Color.Transparent
        Me.txtCodigoAssinada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoAssinada.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoAssinada.Location = New System.Drawing.Point(91, 123)
        Me.txtCodigoAssinada.Name = "txtCodigoAssinada"
        Me.txtCodigoAssinada.Size = New System.Drawing.Size(112, 13)
        Me.txtCodigoAssinada.TabIndex = 364
        Me.txtCodigoAssinada.Text = "txtCodigoAssinada"
        Me.txtCodigoAssinada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigoAssinada.Visible = False
        '
        'lblServico
        '
        Me.lblServico.BackColor = System.Drawing.Color.Transparent
        Me.lblServico.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServico.ForeColor = System.Drawing.Color.Navy
        Me.lblServico.Location = New System.Drawing.Point(8, 83)
        Me.lblServico.Name = "lblServico"
        Me.lblServico.Size = New System.Drawing.Size(160, 33)
        Me.lblServico.TabIndex = 292
        Me.lblServico.Text = "Serviço"
        Me.lblServico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Red
        Me.lblTotal.Location = New System.Drawing.Point(8, 125)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(152, 37)
        Me.lblTotal.TabIndex = 291
        Me.lblTotal.Text = "Total"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTrocoDiferenca
        '
        Me.lblTrocoDiferenca.BackColor = System.Drawing.Color.Transparent
        Me.lblTrocoDiferenca.Font = New System.Drawing.Font("Arial", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrocoDiferenca.ForeColor = System.Drawing.Color.Green
        Me.lblTrocoDiferenca.Location = New System.Drawing.Point(8, 191)
        Me.lblTrocoDiferenca.Name = "lblTrocoDiferenca"
        Me.lblTrocoDiferenca.Size = New System.Drawing.Size(152, 23)
        Me.lblTrocoDiferenca.TabIndex = 361
        Me.lblTrocoDiferenca.Text = "Troco/Dif."
        Me.lblTrocoDiferenca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDinheiro
        '
        Me.txtDinheiro.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDinheiro.BackColor = System.Drawing.Color.White
        Me.txtDinheiro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtDinheiro.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDinheiro.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtDinheiro.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDinheiro.ForeColor = System.Drawing.Color.Navy
        Me.txtDinheiro.Formatacao = Controles.TextoNumerico.TipoFormatacao.TextoDecimal
        Me.txtDinheiro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.None
        Me.txtDinheiro.Location = New System.Drawing.Point(200, 27)
        Me.txtDinheiro.MaxLength = 8
        Me.txtDinheiro.MostrarMensagem = True
        Me.txtDinheiro.Name = "txtDinheiro"
        Me.txtDinheiro.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDinheiro.Size = New System.Drawing.Size(208, 47)
        Me.txtDinheiro.TabIndex = 0
        '
        'txtAssinada
        '
        Me.txtAssinada.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtAssinada.BackColor = System.Drawing.Color.White
        Me.txtAssinada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtAssinada.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtAssinada.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtAssinada.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssinada.ForeColor = System.Drawing.Color.Navy
        Me.txtAssinada.Formatacao = Controles.TextoNumerico.TipoFormatacao.TextoDecimal
        Me.txtAssinada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.None
        Me.txtAssinada.Location = New System.Drawing.Point(200, 352)
        Me.txtAssinada.MaxLength = 8
        Me.txtAssinada.MostrarMensagem = True
        Me.txtAssinada.Name = "txtAssinada"
        Me.txtAssinada.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAssinada.Size = New System.Drawing.Size(208, 47)
        Me.txtAssinada.TabIndex = 5
        '
        'txtCortesia
        '
        Me.txtCortesia.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCortesia.BackColor = System.Drawing.Color.White
        Me.txtCortesia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCortesia.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCortesia.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCortesia.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCortesia.ForeColor = System.Drawing.Color.Navy
        Me.txtCortesia.Formatacao = Controles.TextoNumerico.TipoFormatacao.TextoDecimal
        Me.txtCortesia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.None
        Me.txtCortesia.Location = New System.Drawing.Point(200, 417)
        Me.txtCortesia.MaxLength = 8
        Me.txtCortesia.MostrarMensagem = True
        Me.txtCortesia.Name = "txtCortesia"
        Me.txtCortesia.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCortesia.Size = New System.Drawing.Size(208, 47)
        Me.txtCortesia.TabIndex = 6
        '
        'txtContraVale
        '
        Me.txtContraVale.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtContraVale.BackColor = System.Drawing.Color.White
        Me.txtContraVale.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtContraVale.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtContraVale.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtContraVale.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraVale.ForeColor = System.Drawing.Color.Navy
        Me.txtContraVale.Formatacao = Controles.TextoNumerico.TipoFormatacao.TextoDecimal
        Me.txtContraVale.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.None
        Me.txtContraVale.Location = New System.Drawing.Point(200, 287)
        Me.txtContraVale.MaxLength = 8
        Me.txtContraVale.MostrarMensagem = True
        Me.txtContraVale.Name = "txtContraVale"
        Me.txtContraVale.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtContraVale.Size = New System.Drawing.Size(208, 47)
        Me.txtContraVale.TabIndex = 4
        '
        'txtTicket
        '
        Me.txtTicket.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTicket.BackColor = System.Drawing.Color.White
        Me.txtTicket.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTicket.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTicket.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTicket.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicket.ForeColor = System.Drawing.Color.Navy
        Me.txtTicket.Formatacao = Controles.TextoNumerico.TipoFormatacao.TextoDecimal
        Me.txtTicket.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.None
        Me.txtTicket.Location = New System.Drawing.Point(200, 222)
        Me.txtTicket.MaxLength = 8
        Me.txtTicket.MostrarMensagem = True
        Me.txtTicket.Name = "txtTicket"
        Me.txtTicket.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTicket.Size = New System.Drawing.Size(208, 47)
        Me.txtTicket.TabIndex = 3
        '
        'txtCartao
        '
        Me.txtCartao.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCartao.BackColor = System.Drawing.Color.White
        Me.txtCartao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCartao.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCartao.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCartao.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartao.ForeColor = System.Drawing.Color.Navy
        Me.txtCartao.Formatacao = Controles.TextoNumerico.TipoFormatacao.TextoDecimal
        Me.txtCartao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.None
        Me.txtCartao.Location = New System.Drawing.Point(200, 157)
        Me.txtCartao.MaxLength = 8
        Me.txtCartao.MostrarMensagem = True
        Me.txtCartao.Name = "txtCartao"
        Me.txtCartao.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCartao.Size = New System.Drawing.Size(208, 47)
        Me.txtCartao.TabIndex = 2
        '
        'txtCheque
        '
        Me.txtCheque.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCheque.BackColor = System.Drawing.Color.White
        Me.txtCheque.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCheque.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCheque.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCheque.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque.Formatacao = Controles.TextoNumerico.TipoFormatacao.TextoDecimal
        Me.txtCheque.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.None
        Me.txtCheque.Location = New System.Drawing.Point(200, 92)
        Me.txtCheque.MaxLength = 8
        Me.txtCheque.MostrarMensagem = True
        Me.txtCheque.Name = "txtCheque"
        Me.txtCheque.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCheque.Size = New System.Drawing.Size(208, 47)
        Me.txtCheque.TabIndex = 1
        '
        'lblCheque
        '
        Me.lblCheque.BackColor = System.Drawing.Color.Transparent
        Me.lblCheque.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheque.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCheque.Location = New System.Drawing.Point(16, 92)
        Me.lblCheque.Name = "lblCheque"
        Me.lblCheque.Size = New System.Drawing.Size(200, 48)
        Me.lblCheque.TabIndex = 275
        Me.lblCheque.Text = "Cheque"
        Me.lblCheque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCartao
        '
        Me.lblCartao.BackColor = System.Drawing.Color.Transparent
        Me.lblCartao.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCartao.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCartao.Location = New System.Drawing.Point(16, 157)
        Me.lblCartao.Name = "lblCartao"
        Me.lblCartao.Size = New System.Drawing.Size(192, 48)
        Me.lblCartao.TabIndex = 274
        Me.lblCartao.Text = "Cartão"
        Me.lblCartao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTicket
        '
        Me.lblTicket.BackColor = System.Drawing.Color.Transparent
        Me.lblTicket.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTicket.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTicket.Location = New System.Drawing.Point(16, 222)
        Me.lblTicket.Name = "lblTicket"
        Me.lblTicket.Size = New System.Drawing.Size(192, 48)
        Me.lblTicket.TabIndex = 273
        Me.lblTicket.Text = "Ticket"
        Me.lblTicket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContraVale
        '
        Me.lblContraVale.BackColor = System.Drawing.Color.Transparent
        Me.lblContraVale.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContraVale.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblContraVale.Location = New System.Drawing.Point(16, 287)
        Me.lblContraVale.Name = "lblContraVale"
        Me.lblContraVale.Size = New System.Drawing.Size(192, 48)
        Me.lblContraVale.TabIndex = 272
        Me.lblContraVale.Text = "C-Vale"
        Me.lblContraVale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCortesia
        '
        Me.lblCortesia.BackColor = System.Drawing.Color.Transparent
        Me.lblCortesia.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCortesia.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCortesia.Location = New System.Drawing.Point(16, 417)
        Me.lblCortesia.Name = "lblCortesia"
        Me.lblCortesia.Size = New System.Drawing.Size(192, 40)
        Me.lblCortesia.TabIndex = 271
        Me.lblCortesia.Text = "Cortesia"
        Me.lblCortesia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAssinada
        '
        Me.lblAssinada.BackColor = System.Drawing.Color.Transparent
        Me.lblAssinada.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssinada.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblAssinada.Location = New System.Drawing.Point(16, 352)
        Me.lblAssinada.Name = "lblAssinada"
        Me.lblAssinada.Size = New System.Drawing.Size(200, 48)
        Me.lblAssinada.TabIndex = 270
        Me.lblAssinada.Text = "Assinada"
        Me.lblAssinada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDinheiro
        '
        Me.lblDinheiro.BackColor = System.Drawing.Color.Transparent
        Me.lblDinheiro.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDinheiro.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblDinheiro.Location = New System.Drawing.Point(16, 27)
        Me.lblDinheiro.Name = "lblDinheiro"
        Me.lblDinheiro.Size = New System.Drawing.Size(184, 48)
        Me.lblDinheiro.TabIndex = 269
        Me.lblDinheiro.Text = "Dinheiro"
        Me.lblDinheiro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'StiGroupBox2
        '
        Me.StiGroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupBox2.Controls.Add(Me.ControleTeclado1)
        Me.StiGroupBox2.Controls.Add(Me.btnFinaliza)
        Me.StiGroupBox2.Controls.Add(Me.BtnFimTouch)
        Me.StiGroupBox2.Location = New System.Drawing.Point(252, 23)
        Me.StiGroupBox2.Name = "StiGroupBox2"
        Me.StiGroupBox2.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox2.Size = New System.Drawing.Size(235, 406)
        Me.StiGroupBox2.TabIndex = 367
        Me.StiGroupBox2.TabStop = False
        '
        'ControleTeclado1
        '
        Me.ControleTeclado1.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ControleTeclado1.EnterAtivado = Nothing
        Me.ControleTeclado1.ExibeLeitorDigitais = ""
        Me.ControleTeclado1.ExibeValor = ""
        Me.ControleTeclado1.ExibeValor2 = ""
        Me.ControleTeclado1.ExibeValor3 = ""
        Me.ControleTeclado1.Location = New System.Drawing.Point(4, 8)
        Me.ControleTeclado1.Name = "ControleTeclado1"
        Me.ControleTeclado1.Size = New System.Drawing.Size(220, 336)
        Me.ControleTeclado1.TabIndex = 466
        '
        'btnFinaliza
        '
        Me.btnFinaliza.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFinaliza.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnFinaliza.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnFinaliza.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFinaliza.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnFinaliza.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFinaliza.Appearance.Options.UseBackColor = True
        Me.btnFinaliza.Appearance.Options.UseBorderColor = True
        Me.btnFinaliza.Appearance.Options.UseFont = True
        Me.btnFinaliza.Appearance.Options.UseForeColor = True
        Me.btnFinaliza.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFinaliza.Location = New System.Drawing.Point(87, 346)
        Me.btnFinaliza.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnFinaliza.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnFinaliza.LookAndFeel.UseWindowsXPTheme = True
        Me.btnFinaliza.Name = "btnFinaliza"
        Me.btnFinaliza.Size = New System.Drawing.Size(136, 56)
        Me.btnFinaliza.TabIndex = 473
        Me.btnFinaliza.Text = "Gaveta"
        '
        'BtnFimTouch
        '
        Me.BtnFimTouch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnFimTouch.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.BtnFimTouch.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.BtnFimTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.BtnFimTouch.Appearance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.BtnFimTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.BtnFimTouch.Appearance.Options.UseBackColor = True
        Me.BtnFimTouch.Appearance.Options.UseBorderColor = True
        Me.BtnFimTouch.Appearance.Options.UseFont = True
        Me.BtnFimTouch.Appearance.Options.UseForeColor = True
        Me.BtnFimTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.BtnFimTouch.Location = New System.Drawing.Point(16, 346)
        Me.BtnFimTouch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.BtnFimTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnFimTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.BtnFimTouch.Name = "BtnFimTouch"
        Me.BtnFimTouch.Size = New System.Drawing.Size(64, 56)
        Me.BtnFimTouch.TabIndex = 474
        Me.BtnFimTouch.Text = "Fim"
        '
        'PnTouch
        '
        Me.PnTouch.Controls.Add(Me.btnCortesiaTouch)
        Me.PnTouch.Controls.Add(Me.btnAssinadaTouch)
        Me.PnTouch.Controls.Add(Me.btnCValeTouch)
        Me.PnTouch.Controls.Add(Me.btnTicketTouch)
        Me.PnTouch.Controls.Add(Me.btnTefTouch)
        Me.PnTouch.Controls.Add(Me.btnHiperCardTouch)
        Me.PnTouch.Controls.Add(Me.btnCartaoTouch)
        Me.PnTouch.Controls.Add(Me.btnChequeTouch)
        Me.PnTouch.Controls.Add(Me.btnDinheiroTouch)
        Me.PnTouch.Controls.Add(Me.StiGroupBox2)
        Me.PnTouch.Controls.Add(Me.pnlInfosFidelidadeWebTouch)
        Me.PnTouch.Controls.Add(Me.Panel3)
        Me.PnTouch.Location = New System.Drawing.Point(1, 37)
        Me.PnTouch.Name = "PnTouch"
        Me.PnTouch.Padding = New System.Windows.Forms.Padding(3)
        Me.PnTouch.Size = New System.Drawing.Size(568, 536)
        Me.PnTouch.TabIndex = 368
        '
        'pnlInfosFidelidadeWebTouch
        '
        Me.pnlInfosFidelidadeWebTouch.Controls.Add(Me.lblSaldoPontoFidelidadeTouch)
        Me.pnlInfosFidelidadeWebTouch.Controls.Add(Me.lblPontoFidelidadeGanharTouch)
        Me.pnlInfosFidelidadeWebTouch.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlInfosFidelidadeWebTouch.Location = New System.Drawing.Point(3, 410)
        Me.pnlInfosFidelidadeWebTouch.Name = "pnlInfosFidelidadeWebTouch"
        Me.pnlInfosFidelidadeWebTouch.Size = New System.Drawing.Size(513, 42)
        Me.pnlInfosFidelidadeWebTouch.TabIndex = 486
        '
        'lblSaldoPontoFidelidadeTouch
        '
        Me.lblSaldoPontoFidelidadeTouch.BackColor = System.Drawing.Color.Transparent
        Me.lblSaldoPontoFidelidadeTouch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldoPontoFidelidadeTouch.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblSaldoPontoFidelidadeTouch.Location = New System.Drawing.Point(286, 3)
        Me.lblSaldoPontoFidelidadeTouch.Name = "lblSaldoPontoFidelidadeTouch"
        Me.lblSaldoPontoFidelidadeTouch.Size = New System.Drawing.Size(221, 33)
        Me.lblSaldoPontoFidelidadeTouch.TabIndex = 375
        Me.lblSaldoPontoFidelidadeTouch.Text = "Saldo de Pontos:  XXXXXX"
        Me.lblSaldoPontoFidelidadeTouch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSaldoPontoFidelidadeTouch.Visible = False
        '
        'lblPontoFidelidadeGanharTouch
        '
        Me.lblPontoFidelidadeGanharTouch.BackColor = System.Drawing.Color.Transparent
        Me.lblPontoFidelidadeGanharTouch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPontoFidelidadeGanharTouch.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblPontoFidelidadeGanharTouch.Location = New System.Drawing.Point(1, 4)
        Me.lblPontoFidelidadeGanharTouch.Name = "lblPontoFidelidadeGanharTouch"
        Me.lblPontoFidelidadeGanharTouch.Size = New System.Drawing.Size(296, 33)
        Me.lblPontoFidelidadeGanharTouch.TabIndex = 374
        Me.lblPontoFidelidadeGanharTouch.Text = "Pontos Fidelidade a Ganhar:  XXXX"
        Me.lblPontoFidelidadeGanharTouch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPontoFidelidadeGanharTouch.Visible = False
        '
        'btnCortesiaTouch
        '
        Me.btnCortesiaTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnCortesiaTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnCortesiaTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCortesiaTouch.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.btnCortesiaTouch.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnCortesiaTouch.Appearance.Options.UseBackColor = True
        Me.btnCortesiaTouch.Appearance.Options.UseBorderColor = True
        Me.btnCortesiaTouch.Appearance.Options.UseFont = True
        Me.btnCortesiaTouch.Appearance.Options.UseForeColor = True
        Me.btnCortesiaTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnCortesiaTouch.Location = New System.Drawing.Point(5, 388)
        Me.btnCortesiaTouch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnCortesiaTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCortesiaTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnCortesiaTouch.Name = "btnCortesiaTouch"
        Me.btnCortesiaTouch.Size = New System.Drawing.Size(235, 56)
        Me.btnCortesiaTouch.TabIndex = 482
        Me.btnCortesiaTouch.Text = "Cortesia"
        '
        'btnAssinadaTouch
        '
        Me.btnAssinadaTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnAssinadaTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnAssinadaTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnAssinadaTouch.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.btnAssinadaTouch.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnAssinadaTouch.Appearance.Options.UseBackColor = True
        Me.btnAssinadaTouch.Appearance.Options.UseBorderColor = True
        Me.btnAssinadaTouch.Appearance.Options.UseFont = True
        Me.btnAssinadaTouch.Appearance.Options.UseForeColor = True
        Me.btnAssinadaTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnAssinadaTouch.Location = New System.Drawing.Point(5, 324)
        Me.btnAssinadaTouch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnAssinadaTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnAssinadaTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnAssinadaTouch.Name = "btnAssinadaTouch"
        Me.btnAssinadaTouch.Size = New System.Drawing.Size(235, 56)
        Me.btnAssinadaTouch.TabIndex = 481
        Me.btnAssinadaTouch.Text = "Assinada"
        '
        'btnCValeTouch
        '
        Me.btnCValeTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnCValeTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnCValeTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCValeTouch.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.btnCValeTouch.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnCValeTouch.Appearance.Options.UseBackColor = True
        Me.btnCValeTouch.Appearance.Options.UseBorderColor = True
        Me.btnCValeTouch.Appearance.Options.UseFont = True
        Me.btnCValeTouch.Appearance.Options.UseForeColor = True
        Me.btnCValeTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnCValeTouch.Location = New System.Drawing.Point(5, 260)
        Me.btnCValeTouch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnCValeTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCValeTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnCValeTouch.Name = "btnCValeTouch"
        Me.btnCValeTouch.Size = New System.Drawing.Size(235, 56)
        Me.btnCValeTouch.TabIndex = 480
        Me.btnCValeTouch.Text = "Contra Vale"
        '
        'btnTicketTouch
        '
        Me.btnTicketTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnTicketTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnTicketTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnTicketTouch.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.btnTicketTouch.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnTicketTouch.Appearance.Options.UseBackColor = True
        Me.btnTicketTouch.Appearance.Options.UseBorderColor = True
        Me.btnTicketTouch.Appearance.Options.UseFont = True
        Me.btnTicketTouch.Appearance.Options.UseForeColor = True
        Me.btnTicketTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnTicketTouch.Location = New System.Drawing.Point(5, 196)
        Me.btnTicketTouch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnTicketTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTicketTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnTicketTouch.Name = "btnTicketTouch"
        Me.btnTicketTouch.Size = New System.Drawing.Size(235, 56)
        Me.btnTicketTouch.TabIndex = 479
        Me.btnTicketTouch.Text = "Ticket"
        '
        'btnTefTouch
        '
        Me.btnTefTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnTefTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnTefTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnTefTouch.Appearance.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.btnTefTouch.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnTefTouch.Appearance.Options.UseBackColor = True
        Me.btnTefTouch.Appearance.Options.UseBorderColor = True
        Me.btnTefTouch.Appearance.Options.UseFont = True
        Me.btnTefTouch.Appearance.Options.UseForeColor = True
        Me.btnTefTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnTefTouch.Location = New System.Drawing.Point(176, 132)
        Me.btnTefTouch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnTefTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTefTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnTefTouch.Name = "btnTefTouch"
        Me.btnTefTouch.Size = New System.Drawing.Size(64, 56)
        Me.btnTefTouch.TabIndex = 478
        Me.btnTefTouch.Text = "TEF"
        '
        'btnHiperCardTouch
        '
        Me.btnHiperCardTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnHiperCardTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnHiperCardTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnHiperCardTouch.Appearance.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.btnHiperCardTouch.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnHiperCardTouch.Appearance.Options.UseBackColor = True
        Me.btnHiperCardTouch.Appearance.Options.UseBorderColor = True
        Me.btnHiperCardTouch.Appearance.Options.UseFont = True
        Me.btnHiperCardTouch.Appearance.Options.UseForeColor = True
        Me.btnHiperCardTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnHiperCardTouch.Location = New System.Drawing.Point(105, 132)
        Me.btnHiperCardTouch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnHiperCardTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnHiperCardTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnHiperCardTouch.Name = "btnHiperCardTouch"
        Me.btnHiperCardTouch.Size = New System.Drawing.Size(64, 56)
        Me.btnHiperCardTouch.TabIndex = 477
        Me.btnHiperCardTouch.Text = "HC"
        '
        'btnCartaoTouch
        '
        Me.btnCartaoTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnCartaoTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnCartaoTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCartaoTouch.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.btnCartaoTouch.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnCartaoTouch.Appearance.Options.UseBackColor = True
        Me.btnCartaoTouch.Appearance.Options.UseBorderColor = True
        Me.btnCartaoTouch.Appearance.Options.UseFont = True
        Me.btnCartaoTouch.Appearance.Options.UseForeColor = True
        Me.btnCartaoTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnCartaoTouch.Location = New System.Drawing.Point(5, 132)
        Me.btnCartaoTouch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnCartaoTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCartaoTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnCartaoTouch.Name = "btnCartaoTouch"
        Me.btnCartaoTouch.Size = New System.Drawing.Size(94, 56)
        Me.btnCartaoTouch.TabIndex = 476
        Me.btnCartaoTouch.Text = "Cartão"
        '
        'btnChequeTouch
        '
        Me.btnChequeTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnChequeTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnChequeTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnChequeTouch.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.btnChequeTouch.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnChequeTouch.Appearance.Options.UseBackColor = True
        Me.btnChequeTouch.Appearance.Options.UseBorderColor = True
        Me.btnChequeTouch.Appearance.Options.UseFont = True
        Me.btnChequeTouch.Appearance.Options.UseForeColor = True
        Me.btnChequeTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnChequeTouch.Location = New System.Drawing.Point(5, 68)
        Me.btnChequeTouch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnChequeTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnChequeTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnChequeTouch.Name = "btnChequeTouch"
        Me.btnChequeTouch.Size = New System.Drawing.Size(235, 56)
        Me.btnChequeTouch.TabIndex = 475
        Me.btnChequeTouch.Text = "Cheque"
        '
        'btnDinheiroTouch
        '
        Me.btnDinheiroTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnDinheiroTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnDinheiroTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnDinheiroTouch.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.btnDinheiroTouch.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnDinheiroTouch.Appearance.Options.UseBackColor = True
        Me.btnDinheiroTouch.Appearance.Options.UseBorderColor = True
        Me.btnDinheiroTouch.Appearance.Options.UseFont = True
        Me.btnDinheiroTouch.Appearance.Options.UseForeColor = True
        Me.btnDinheiroTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnDinheiroTouch.Location = New System.Drawing.Point(4, 4)
        Me.btnDinheiroTouch.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        Me.btnDinheiroTouch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnDinheiroTouch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnDinheiroTouch.Name = "btnDinheiroTouch"
        Me.btnDinheiroTouch.Size = New System.Drawing.Size(235, 56)
        Me.btnDinheiroTouch.TabIndex = 474
        Me.btnDinheiroTouch.Text = "Dinheiro"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ListaDetalhesTouch)
        Me.Panel3.Controls.Add(Me.LabelControl1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(3, 424)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(562, 83)
        Me.Panel3.TabIndex = 485
        '
        'ListaDetalhesTouch
        '
        Me.ListaDetalhesTouch.BackColor = System.Drawing.Color.LightCyan
        Me.ListaDetalhesTouch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaDetalhesTouch.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_FormaPgto, Me.Col_Valor, Me.Col_Cartao, Me.Col_Ticket, Me.Col_Cliente})
        Me.ListaDetalhesTouch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListaDetalhesTouch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaDetalhesTouch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListaDetalhesTouch.FullRowSelect = True
        Me.ListaDetalhesTouch.GridLines = True
        Me.ListaDetalhesTouch.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListaDetalhesTouch.HideSelection = False
        Me.ListaDetalhesTouch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaDetalhesTouch.Location = New System.Drawing.Point(0, 21)
        Me.ListaDetalhesTouch.MultiSelect = False
        Me.ListaDetalhesTouch.Name = "ListaDetalhesTouch"
        Me.ListaDetalhesTouch.Size = New System.Drawing.Size(562, 62)
        Me.ListaDetalhesTouch.TabIndex = 485
        Me.ListaDetalhesTouch.TabStop = False
        Me.ListaDetalhesTouch.TileSize = New System.Drawing.Size(288, 42)
        Me.ListaDetalhesTouch.UseCompatibleStateImageBehavior = False
        Me.ListaDetalhesTouch.View = System.Windows.Forms.View.Details
        Me.ListaDetalhesTouch.LargeImageList = Me.ImageList1
        Me.ListaDetalhesTouch.SmallImageList = Me.ImageList1
        '
        'Col_FormaPgto
        '
        Me.Col_FormaPgto.Text = ""
        Me.Col_FormaPgto.Width = 200
        '
        'Col_Valor
        '
        Me.Col_Valor.Text = ""
        Me.Col_Valor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Valor.Width = 100
        '
        'Col_Cartao
        '
        Me.Col_Cartao.Text = ""
        Me.Col_Cartao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Cartao.Width = 0
        '
        'Col_Ticket
        '
        Me.Col_Ticket.Text = ""
        Me.Col_Ticket.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Ticket.Width = 0
        '
        'Col_Cliente
        '
        Me.Col_Cliente.Text = ""
        Me.Col_Cliente.Width = 216
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LabelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(562, 21)
        Me.LabelControl1.TabIndex = 486
        Me.LabelControl1.Text = "Formas de Pagamento"
        '
        'lblAprovacaoTEF
        '
        Me.lblAprovacaoTEF.Appearance.BackColor = System.Drawing.Color.Green
        Me.lblAprovacaoTEF.Appearance.BackColor2 = System.Drawing.Color.LimeGreen
        Me.lblAprovacaoTEF.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAprovacaoTEF.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAprovacaoTEF.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAprovacaoTEF.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAprovacaoTEF.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAprovacaoTEF.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblAprovacaoTEF.Location = New System.Drawing.Point(0, 507)
        Me.lblAprovacaoTEF.Name = "lblAprovacaoTEF"
        Me.lblAprovacaoTEF.Size = New System.Drawing.Size(562, 26)
        Me.lblAprovacaoTEF.TabIndex = 486
        Me.lblAprovacaoTEF.Text = "Transação Aprovada"
        Me.lblAprovacaoTEF.Visible = False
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnMenuOperacoes, Me.btnFim, Me.btnMenuGaveta, Me.btnMenuCPF_CNPJ, Me.btnMenuDesconto, Me.btnMenuFuncao, Me.btnMenuOperacaoTouch, Me.btnMenuCalculadora, Me.btnMenuGaveta_SemImprimir, Me.btnMenuFidelidadeWeb, Me.btnMenuDivideCupom, Me.btnMenuValetes, Me.btnMenuNumNotaFiscal, Me.btnMenuConferencia, Me.btnMenuTEF, Me.btnMenuTEFHipercard, Me.btnMenuTEFPadrao, Me.btnMenuFidelidade, Me.btnMenuCancelaDivideCupom, Me.StaticBarRetornoTouch, Me.txtExibeMesa, Me.btnMenuBNF, Me.btnReceberBNF, Me.btnBNF_TEF, Me.btnBNF_Divide})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 48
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacaoTouch), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCalculadora), New DevExpress.XtraBars.LinkPersistInfo(Me.StaticBarRetornoTouch), New DevExpress.XtraBars.LinkPersistInfo(Me.txtExibeMesa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 0
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.ImageIndexDisabled = 4
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCPF_CNPJ), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGaveta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDesconto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFuncao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGaveta_SemImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFidelidadeWeb), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDivideCupom), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuValetes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNumNotaFiscal), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConferencia), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTEF), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFidelidade), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelaDivideCupom), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuBNF)})
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.Image = CType(resources.GetObject("btnMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.Image"), System.Drawing.Image)
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Disabled.Options.UseImage = True
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCPF_CNPJ
        '
        Me.btnMenuCPF_CNPJ.Caption = "CPF ou CNPJ do Cliente"
        Me.btnMenuCPF_CNPJ.Id = 21
        Me.btnMenuCPF_CNPJ.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.btnMenuCPF_CNPJ.Name = "btnMenuCPF_CNPJ"
        '
        'btnMenuGaveta
        '
        Me.btnMenuGaveta.Caption = "Gaveta"
        Me.btnMenuGaveta.Id = 20
        Me.btnMenuGaveta.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuGaveta.Name = "btnMenuGaveta"
        '
        'btnMenuDesconto
        '
        Me.btnMenuDesconto.Caption = "Desconto"
        Me.btnMenuDesconto.Id = 25
        Me.btnMenuDesconto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuDesconto.Name = "btnMenuDesconto"
        '
        'btnMenuFuncao
        '
        Me.btnMenuFuncao.Caption = "Funções"
        Me.btnMenuFuncao.Id = 26
        Me.btnMenuFuncao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuFuncao.Name = "btnMenuFuncao"
        '
        'btnMenuGaveta_SemImprimir
        '
        Me.btnMenuGaveta_SemImprimir.Caption = "Gaveta (Sem Imprimir)"
        Me.btnMenuGaveta_SemImprimir.Id = 34
        Me.btnMenuGaveta_SemImprimir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGaveta_SemImprimir.Name = "btnMenuGaveta_SemImprimir"
        '
        'btnMenuFidelidadeWeb
        '
        Me.btnMenuFidelidadeWeb.Caption = "Fidelidade Web"
        Me.btnMenuFidelidadeWeb.Id = 35
        Me.btnMenuFidelidadeWeb.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuFidelidadeWeb.Name = "btnMenuFidelidadeWeb"
        '
        'btnMenuDivideCupom
        '
        Me.btnMenuDivideCupom.Caption = "Divide Nota Fiscal"
        Me.btnMenuDivideCupom.Id = 36
        Me.btnMenuDivideCupom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuDivideCupom.Name = "btnMenuDivideCupom"
        '
        'btnMenuValetes
        '
        Me.btnMenuValetes.Caption = "Serviços de Valete"
        Me.btnMenuValetes.Id = 37
        Me.btnMenuValetes.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuValetes.Name = "btnMenuValetes"
        '
        'btnMenuNumNotaFiscal
        '
        Me.btnMenuNumNotaFiscal.Caption = "Nº da Nota Fiscal"
        Me.btnMenuNumNotaFiscal.Id = 38
        Me.btnMenuNumNotaFiscal.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuNumNotaFiscal.Name = "btnMenuNumNotaFiscal"
        '
        'btnMenuConferencia
        '
        Me.btnMenuConferencia.Caption = "Conferência"
        Me.btnMenuConferencia.Id = 39
        Me.btnMenuConferencia.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnMenuConferencia.Name = "btnMenuConferencia"
        '
        'btnMenuTEF
        '
        Me.btnMenuTEF.Caption = "TEF"
        Me.btnMenuTEF.Id = 41
        Me.btnMenuTEF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTEFHipercard), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTEFPadrao)})
        Me.btnMenuTEF.Name = "btnMenuTEF"
        '
        'btnMenuTEFHipercard
        '
        Me.btnMenuTEFHipercard.Caption = "Hipercard"
        Me.btnMenuTEFHipercard.Id = 42
        Me.btnMenuTEFHipercard.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuTEFHipercard.Name = "btnMenuTEFHipercard"
        '
        'btnMenuTEFPadrao
        '
        Me.btnMenuTEFPadrao.Caption = "TEF Padrão"
        Me.btnMenuTEFPadrao.Id = 43
        Me.btnMenuTEFPadrao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnMenuTEFPadrao.Name = "btnMenuTEFPadrao"
        '
        'btnMenuFidelidade
        '
        Me.btnMenuFidelidade.Caption = "Fidelidade Cliente (-)"
        Me.btnMenuFidelidade.Id = 44
        Me.btnMenuFidelidade.Name = "btnMenuFidelidade"
        '
        'btnMenuCancelaDivideCupom
        '
        Me.btnMenuCancelaDivideCupom.Caption = "Cancela Divisão Nora Fiscal"
        Me.btnMenuCancelaDivideCupom.Id = 45
        Me.btnMenuCancelaDivideCupom.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D))
        Me.btnMenuCancelaDivideCupom.Name = "btnMenuCancelaDivideCupom"
        '
        'btnMenuBNF
        '
        Me.btnMenuBNF.Caption = "BNF"
        Me.btnMenuBNF.Id = 50
        Me.btnMenuBNF.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnReceberBNF), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBNF_Divide), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBNF_TEF)})
        Me.btnMenuBNF.Name = "btnMenuBNF"
        '
        'btnReceberBNF
        '
        Me.btnReceberBNF.Caption = "Receber BNF"
        Me.btnReceberBNF.Id = 51
        Me.btnReceberBNF.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2))
        Me.btnReceberBNF.Name = "btnReceberBNF"
        '
        'btnBNF_Divide
        '
        Me.btnBNF_Divide.Caption = "Divide Nota Fiscal"
        Me.btnBNF_Divide.Id = 53
        Me.btnBNF_Divide.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7))
        Me.btnBNF_Divide.Name = "btnBNF_Divide"
        '
        'btnBNF_TEF
        '
        Me.btnBNF_TEF.Caption = "TEF"
        Me.btnBNF_TEF.Id = 52
        Me.btnBNF_TEF.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11))
        Me.btnBNF_TEF.Name = "btnBNF_TEF"
        '
        'btnMenuOperacaoTouch
        '
        Me.btnMenuOperacaoTouch.Caption = "&Operações"
        Me.btnMenuOperacaoTouch.Id = 32
        Me.btnMenuOperacaoTouch.ImageIndex = 1
        Me.btnMenuOperacaoTouch.ImageIndexDisabled = 4
        Me.btnMenuOperacaoTouch.Name = "btnMenuOperacaoTouch"
        Me.btnMenuOperacaoTouch.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuCalculadora
        '
        Me.btnMenuCalculadora.Caption = "&Calc"
        Me.btnMenuCalculadora.Id = 33
        Me.btnMenuCalculadora.ImageIndex = 3
        Me.btnMenuCalculadora.Name = "btnMenuCalculadora"
        Me.btnMenuCalculadora.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StaticBarRetornoTouch
        '
        Me.StaticBarRetornoTouch.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.StaticBarRetornoTouch.Caption = "Retorno Touch "
        Me.StaticBarRetornoTouch.Id = 46
        Me.StaticBarRetornoTouch.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StaticBarRetornoTouch.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.StaticBarRetornoTouch.ItemAppearance.Normal.Options.UseFont = True
        Me.StaticBarRetornoTouch.ItemAppearance.Normal.Options.UseForeColor = True
        Me.StaticBarRetornoTouch.Name = "StaticBarRetornoTouch"
        Me.StaticBarRetornoTouch.TextAlignment = System.Drawing.StringAlignment.Center
        Me.StaticBarRetornoTouch.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'txtExibeMesa
        '
        Me.txtExibeMesa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.txtExibeMesa.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtExibeMesa.Caption = "|"
        Me.txtExibeMesa.Id = 47
        Me.txtExibeMesa.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtExibeMesa.ItemAppearance.Normal.Options.UseFont = True
        Me.txtExibeMesa.Name = "txtExibeMesa"
        Me.txtExibeMesa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(794, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 589)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 552)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 552)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuImpressos.Image.gif")
        Me.imlMenu.Images.SetKeyName(3, "PbMenuCalculadora.Image.jpg")
        Me.imlMenu.Images.SetKeyName(4, "PbMenuOperacoes.DisabledImage.bmp")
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
        'lblBarraRodape
        '
        Me.lblBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.None
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 566)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(794, 19)
        Me.lblBarraRodape.TabIndex = 474
        Me.lblBarraRodape.Text = "   F2 - Gaveta   |   F3 - Desconto   |   F5 - Gaveta s/ Imprimir   |   F9 - Vale" & _
            "tes   |   F11 - TEF   |   F12 - Conferência   |   + Calculadora   |   * Carrega Total" & _
            "   |   / Divide   "
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        '
        'FRM_Pagamento
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(794, 589)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAprovacaoTEF)
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.PnTouch)
        Me.Controls.Add(Me.PnNaoTouch)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Pagamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PnNaoTouch.ResumeLayout(False)
        Me.PnNaoTouch.PerformLayout()
        Me.pnlInfosFidelidadeWeb.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.StiGroupBox2.ResumeLayout(False)
        Me.PnTouch.ResumeLayout(False)
        Me.pnlInfosFidelidadeWebTouch.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
