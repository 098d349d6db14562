Partial Class FRM_Configuracoes_Comandas
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Configuracoes_Comandas))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cbSetor = New Stimulsoft.Controls.StiComboBox
        Me.tbControl = New DevExpress.XtraTab.XtraTabControl
        Me.tpx64 = New DevExpress.XtraTab.XtraTabPage
        Me.StiGroupBox4 = New Stimulsoft.Controls.StiGroupBox
        Me.txtRFFinal = New Controles.TextoNumerico
        Me.txtRFInicial = New Controles.TextoNumerico
        Me.Label17 = New System.Windows.Forms.Label
        Me.chkConferencia = New DevExpress.XtraEditors.CheckEdit
        Me.cbVenda = New Stimulsoft.Controls.StiComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtLicenca = New Controles.TextoNumerico
        Me.cbPortaX64 = New Stimulsoft.Controls.StiComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.chk2500 = New DevExpress.XtraEditors.CheckEdit
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.tpImpressora = New DevExpress.XtraTab.XtraTabPage
        Me.StiGroupBox15 = New Stimulsoft.Controls.StiGroupBox
        Me.TxtNomePontoProducao = New Controles.TextoNumerico
        Me.Label22 = New System.Windows.Forms.Label
        Me.StiGroupBox1 = New Stimulsoft.Controls.StiGroupBox
        Me.chkExpandido = New DevExpress.XtraEditors.CheckEdit
        Me.cbPadraoAvanco = New Stimulsoft.Controls.StiComboBox
        Me.cbPadraoTentativas = New Stimulsoft.Controls.StiComboBox
        Me.cbPadraoChecagem = New Stimulsoft.Controls.StiComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbPadraoCorte = New Stimulsoft.Controls.StiComboBox
        Me.CbPadraoImpressora = New Stimulsoft.Controls.StiComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LBL_IPouPC = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.CbPadraoPorta = New Stimulsoft.Controls.StiComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtIP = New Controles.TextoNumerico
        Me.CbPadraoComputador = New Stimulsoft.Controls.StiComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CbImpressoraSelecionada = New Stimulsoft.Controls.StiComboBox
        Me.StiGroupBox3 = New Stimulsoft.Controls.StiGroupBox
        Me.lblIP = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblDominio = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblComputador = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.StiGroupBox2 = New Stimulsoft.Controls.StiGroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.LBL_IPouPCaUX = New System.Windows.Forms.Label
        Me.CbAuxiliarImpressora = New Stimulsoft.Controls.StiComboBox
        Me.CbAuxiliarPorta = New Stimulsoft.Controls.StiComboBox
        Me.chkAuxiliar = New DevExpress.XtraEditors.CheckEdit
        Me.CbAuxiliarComputador = New Stimulsoft.Controls.StiComboBox
        Me.txtIPAux = New Controles.TextoNumerico
        Me.CbNome = New Stimulsoft.Controls.StiComboBox
        Me.lblTopo = New System.Windows.Forms.Label
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuTestaSelecionada = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTesteGeral = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuTestaSelecionada = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuConfigSerialPadrao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuConfigSerialAuxiliar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCadastroSetores = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl6 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl7 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl8 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl9 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbControl.SuspendLayout()
        Me.tpx64.SuspendLayout()
        Me.StiGroupBox4.SuspendLayout()
        CType(Me.chkConferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk2500.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpImpressora.SuspendLayout()
        Me.StiGroupBox15.SuspendLayout()
        Me.StiGroupBox1.SuspendLayout()
        CType(Me.chkExpandido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiGroupBox3.SuspendLayout()
        Me.StiGroupBox2.SuspendLayout()
        CType(Me.chkAuxiliar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(680, 256)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(72, 192)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 81
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(24, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 23)
        Me.Label14.TabIndex = 77
        Me.Label14.Text = "Setor:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbSetor
        '
        Me.cbSetor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSetor.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbSetor.ForeColor = System.Drawing.Color.Navy
        Me.cbSetor.Items.AddRange(New Object() {"Venda", "Saída Entregador"})
        Me.cbSetor.Location = New System.Drawing.Point(79, 40)
        Me.cbSetor.Name = "cbSetor"
        Me.cbSetor.Size = New System.Drawing.Size(161, 23)
        Me.cbSetor.TabIndex = 0
        '
        'tbControl
        '
        Me.tbControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbControl.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbControl.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.tbControl.Appearance.Options.UseBackColor = True
        Me.tbControl.Appearance.Options.UseForeColor = True
        Me.tbControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.tbControl.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        Me.tbControl.Location = New System.Drawing.Point(-1, 72)
        Me.tbControl.Name = "tbControl"
        Me.tbControl.PaintStyleName = "Office2003"
        Me.tbControl.SelectedTabPage = Me.tpx64
        Me.tbControl.Size = New System.Drawing.Size(794, 496)
        Me.tbControl.TabIndex = 1
        Me.tbControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpImpressora, Me.tpx64})
        '
        'tpx64
        '
        Me.tpx64.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.tpx64.Appearance.Header.Options.UseForeColor = True
        Me.tpx64.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpx64.Appearance.PageClient.ForeColor = System.Drawing.Color.Navy
        Me.tpx64.Appearance.PageClient.Options.UseBackColor = True
        Me.tpx64.Appearance.PageClient.Options.UseForeColor = True
        Me.tpx64.Controls.Add(Me.StiGroupBox4)
        Me.tpx64.Name = "tpx64"
        Me.tpx64.Size = New System.Drawing.Size(792, 472)
        Me.tpx64.Text = "&X64"
        '
        'StiGroupBox4
        '
        Me.StiGroupBox4.Controls.Add(Me.txtRFFinal)
        Me.StiGroupBox4.Controls.Add(Me.txtRFInicial)
        Me.StiGroupBox4.Controls.Add(Me.Label17)
        Me.StiGroupBox4.Controls.Add(Me.chkConferencia)
        Me.StiGroupBox4.Controls.Add(Me.cbVenda)
        Me.StiGroupBox4.Controls.Add(Me.Label3)
        Me.StiGroupBox4.Controls.Add(Me.txtLicenca)
        Me.StiGroupBox4.Controls.Add(Me.cbPortaX64)
        Me.StiGroupBox4.Controls.Add(Me.Label21)
        Me.StiGroupBox4.Controls.Add(Me.chk2500)
        Me.StiGroupBox4.Controls.Add(Me.PictureBox1)
        Me.StiGroupBox4.Controls.Add(Me.Label19)
        Me.StiGroupBox4.Controls.Add(Me.Label20)
        Me.StiGroupBox4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.StiGroupBox4.Name = "StiGroupBox4"
        Me.StiGroupBox4.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox4.Size = New System.Drawing.Size(776, 456)
        Me.StiGroupBox4.TabIndex = 0
        Me.StiGroupBox4.TabStop = False
        '
        'txtRFFinal
        '
        Me.txtRFFinal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtRFFinal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.[Default]
        Me.txtRFFinal.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtRFFinal.Foco = Controles.TextoNumerico.TipoGotFocus.[Default]
        Me.txtRFFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRFFinal.ForeColor = System.Drawing.Color.Navy
        Me.txtRFFinal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numeros
        Me.txtRFFinal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.[Default]
        Me.txtRFFinal.Location = New System.Drawing.Point(408, 51)
        Me.txtRFFinal.MaxLength = 9
        Me.txtRFFinal.MostrarMensagem = True
        Me.txtRFFinal.Name = "txtRFFinal"
        Me.txtRFFinal.Size = New System.Drawing.Size(40, 20)
        Me.txtRFFinal.TabIndex = 3
        Me.txtRFFinal.Tag = "OBRIGATORIO"
        Me.txtRFFinal.Text = "1"
        '
        'txtRFInicial
        '
        Me.txtRFInicial.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtRFInicial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.[Default]
        Me.txtRFInicial.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtRFInicial.Foco = Controles.TextoNumerico.TipoGotFocus.[Default]
        Me.txtRFInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRFInicial.ForeColor = System.Drawing.Color.Navy
        Me.txtRFInicial.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numeros
        Me.txtRFInicial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.[Default]
        Me.txtRFInicial.Location = New System.Drawing.Point(288, 51)
        Me.txtRFInicial.MaxLength = 9
        Me.txtRFInicial.MostrarMensagem = True
        Me.txtRFInicial.Name = "txtRFInicial"
        Me.txtRFInicial.Size = New System.Drawing.Size(40, 20)
        Me.txtRFInicial.TabIndex = 2
        Me.txtRFInicial.Tag = "OBRIGATORIO"
        Me.txtRFInicial.Text = "1"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(224, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 23)
        Me.Label17.TabIndex = 88
        Me.Label17.Text = "RF Inicial"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkConferencia
        '
        Me.chkConferencia.Location = New System.Drawing.Point(16, 152)
        Me.chkConferencia.Name = "chkConferencia"
        Me.chkConferencia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkConferencia.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConferencia.Properties.Appearance.Options.UseFont = True
        Me.chkConferencia.Properties.Appearance.Options.UseForeColor = True
        Me.chkConferencia.Properties.Caption = "Enviar Conferência"
        Me.chkConferencia.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkConferencia.Size = New System.Drawing.Size(176, 22)
        Me.chkConferencia.TabIndex = 6
        Me.chkConferencia.ToolTip = "Permite usar produtos com códigos ate 2500"
        Me.chkConferencia.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'cbVenda
        '
        Me.cbVenda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVenda.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbVenda.ForeColor = System.Drawing.Color.Navy
        Me.cbVenda.Items.AddRange(New Object() {"MESA", "CARTAO"})
        Me.cbVenda.Location = New System.Drawing.Point(120, 80)
        Me.cbVenda.Name = "cbVenda"
        Me.cbVenda.Size = New System.Drawing.Size(88, 23)
        Me.cbVenda.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 23)
        Me.Label3.TabIndex = 86
        Me.Label3.Text = "Tipo de Venda:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLicenca
        '
        Me.txtLicenca.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLicenca.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.[Default]
        Me.txtLicenca.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLicenca.Foco = Controles.TextoNumerico.TipoGotFocus.[Default]
        Me.txtLicenca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicenca.ForeColor = System.Drawing.Color.Navy
        Me.txtLicenca.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numeros
        Me.txtLicenca.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.[Default]
        Me.txtLicenca.Location = New System.Drawing.Point(120, 51)
        Me.txtLicenca.MaxLength = 9
        Me.txtLicenca.MostrarMensagem = True
        Me.txtLicenca.Name = "txtLicenca"
        Me.txtLicenca.Size = New System.Drawing.Size(88, 20)
        Me.txtLicenca.TabIndex = 1
        Me.txtLicenca.Tag = "OBRIGATORIO"
        Me.txtLicenca.Text = "30000"
        '
        'cbPortaX64
        '
        Me.cbPortaX64.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPortaX64.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbPortaX64.ForeColor = System.Drawing.Color.Navy
        Me.cbPortaX64.Location = New System.Drawing.Point(120, 16)
        Me.cbPortaX64.Name = "cbPortaX64"
        Me.cbPortaX64.Size = New System.Drawing.Size(88, 23)
        Me.cbPortaX64.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(16, 48)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 23)
        Me.Label21.TabIndex = 83
        Me.Label21.Text = "Licença"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk2500
        '
        Me.chk2500.Location = New System.Drawing.Point(16, 120)
        Me.chk2500.Name = "chk2500"
        Me.chk2500.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chk2500.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chk2500.Properties.Appearance.Options.UseFont = True
        Me.chk2500.Properties.Appearance.Options.UseForeColor = True
        Me.chk2500.Properties.Caption = "Produtos 2500"
        Me.chk2500.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chk2500.Size = New System.Drawing.Size(128, 22)
        Me.chk2500.TabIndex = 5
        Me.chk2500.ToolTip = "Permite usar produtos com códigos ate 2500"
        Me.chk2500.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(16, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 23)
        Me.Label19.TabIndex = 75
        Me.Label19.Text = "Porta Serial:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(344, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 23)
        Me.Label20.TabIndex = 90
        Me.Label20.Text = "RF Final"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpImpressora
        '
        Me.tpImpressora.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.tpImpressora.Appearance.Header.Options.UseForeColor = True
        Me.tpImpressora.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tpImpressora.Appearance.HeaderActive.Options.UseForeColor = True
        Me.tpImpressora.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpImpressora.Appearance.PageClient.ForeColor = System.Drawing.Color.Navy
        Me.tpImpressora.Appearance.PageClient.Options.UseBackColor = True
        Me.tpImpressora.Appearance.PageClient.Options.UseForeColor = True
        Me.tpImpressora.Controls.Add(Me.StiGroupBox15)
        Me.tpImpressora.Name = "tpImpressora"
        Me.tpImpressora.Size = New System.Drawing.Size(792, 472)
        Me.tpImpressora.Text = "&Impressoras"
        '
        'StiGroupBox15
        '
        Me.StiGroupBox15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupBox15.Controls.Add(Me.TxtNomePontoProducao)
        Me.StiGroupBox15.Controls.Add(Me.Label22)
        Me.StiGroupBox15.Controls.Add(Me.StiGroupBox1)
        Me.StiGroupBox15.Controls.Add(Me.Label9)
        Me.StiGroupBox15.Controls.Add(Me.CbImpressoraSelecionada)
        Me.StiGroupBox15.Controls.Add(Me.StiGroupBox3)
        Me.StiGroupBox15.Controls.Add(Me.StiGroupBox2)
        Me.StiGroupBox15.Location = New System.Drawing.Point(8, 8)
        Me.StiGroupBox15.Name = "StiGroupBox15"
        Me.StiGroupBox15.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox15.Size = New System.Drawing.Size(776, 456)
        Me.StiGroupBox15.TabIndex = 0
        Me.StiGroupBox15.TabStop = False
        '
        'TxtNomePontoProducao
        '
        Me.TxtNomePontoProducao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.TxtNomePontoProducao.BackColor = System.Drawing.Color.White
        Me.TxtNomePontoProducao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.[Default]
        Me.TxtNomePontoProducao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.TxtNomePontoProducao.Foco = Controles.TextoNumerico.TipoGotFocus.[Default]
        Me.TxtNomePontoProducao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomePontoProducao.ForeColor = System.Drawing.Color.Navy
        Me.TxtNomePontoProducao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.TxtNomePontoProducao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.[Default]
        Me.TxtNomePontoProducao.Location = New System.Drawing.Point(536, 18)
        Me.TxtNomePontoProducao.MaxLength = 20
        Me.TxtNomePontoProducao.MostrarMensagem = True
        Me.TxtNomePontoProducao.Name = "TxtNomePontoProducao"
        Me.TxtNomePontoProducao.Size = New System.Drawing.Size(160, 20)
        Me.TxtNomePontoProducao.TabIndex = 1
        Me.TxtNomePontoProducao.Tag = "OBRIGATORIO"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(392, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(152, 20)
        Me.Label22.TabIndex = 78
        Me.Label22.Text = "Nome Ponto Produção:"
        '
        'StiGroupBox1
        '
        Me.StiGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupBox1.Controls.Add(Me.PictureBox2)
        Me.StiGroupBox1.Controls.Add(Me.chkExpandido)
        Me.StiGroupBox1.Controls.Add(Me.cbPadraoAvanco)
        Me.StiGroupBox1.Controls.Add(Me.cbPadraoTentativas)
        Me.StiGroupBox1.Controls.Add(Me.cbPadraoChecagem)
        Me.StiGroupBox1.Controls.Add(Me.Label2)
        Me.StiGroupBox1.Controls.Add(Me.cbPadraoCorte)
        Me.StiGroupBox1.Controls.Add(Me.CbPadraoImpressora)
        Me.StiGroupBox1.Controls.Add(Me.Label12)
        Me.StiGroupBox1.Controls.Add(Me.Label1)
        Me.StiGroupBox1.Controls.Add(Me.LBL_IPouPC)
        Me.StiGroupBox1.Controls.Add(Me.Label6)
        Me.StiGroupBox1.Controls.Add(Me.Label7)
        Me.StiGroupBox1.Controls.Add(Me.CbPadraoPorta)
        Me.StiGroupBox1.Controls.Add(Me.Label4)
        Me.StiGroupBox1.Controls.Add(Me.txtIP)
        Me.StiGroupBox1.Controls.Add(Me.CbPadraoComputador)
        Me.StiGroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StiGroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox1.Location = New System.Drawing.Point(18, 48)
        Me.StiGroupBox1.Name = "StiGroupBox1"
        Me.StiGroupBox1.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox1.Size = New System.Drawing.Size(740, 168)
        Me.StiGroupBox1.TabIndex = 1
        Me.StiGroupBox1.TabStop = False
        Me.StiGroupBox1.Text = "Impressora Padrão"
        '
        'chkExpandido
        '
        Me.chkExpandido.Location = New System.Drawing.Point(152, 80)
        Me.chkExpandido.Name = "chkExpandido"
        Me.chkExpandido.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkExpandido.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkExpandido.Properties.Appearance.Options.UseFont = True
        Me.chkExpandido.Properties.Appearance.Options.UseForeColor = True
        Me.chkExpandido.Properties.Caption = "Expandido"
        Me.chkExpandido.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkExpandido.Size = New System.Drawing.Size(96, 22)
        Me.chkExpandido.TabIndex = 8
        Me.chkExpandido.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'cbPadraoAvanco
        '
        Me.cbPadraoAvanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPadraoAvanco.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbPadraoAvanco.ForeColor = System.Drawing.Color.Navy
        Me.cbPadraoAvanco.Location = New System.Drawing.Point(416, 130)
        Me.cbPadraoAvanco.Name = "cbPadraoAvanco"
        Me.cbPadraoAvanco.Size = New System.Drawing.Size(72, 23)
        Me.cbPadraoAvanco.TabIndex = 3
        '
        'cbPadraoTentativas
        '
        Me.cbPadraoTentativas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPadraoTentativas.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbPadraoTentativas.ForeColor = System.Drawing.Color.Navy
        Me.cbPadraoTentativas.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cbPadraoTentativas.Location = New System.Drawing.Point(496, 130)
        Me.cbPadraoTentativas.Name = "cbPadraoTentativas"
        Me.cbPadraoTentativas.Size = New System.Drawing.Size(72, 23)
        Me.cbPadraoTentativas.TabIndex = 4
        '
        'cbPadraoChecagem
        '
        Me.cbPadraoChecagem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPadraoChecagem.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbPadraoChecagem.ForeColor = System.Drawing.Color.Navy
        Me.cbPadraoChecagem.Items.AddRange(New Object() {"Sim", "Não"})
        Me.cbPadraoChecagem.Location = New System.Drawing.Point(656, 130)
        Me.cbPadraoChecagem.Name = "cbPadraoChecagem"
        Me.cbPadraoChecagem.Size = New System.Drawing.Size(72, 23)
        Me.cbPadraoChecagem.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(496, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 16)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "Tentativas"
        '
        'cbPadraoCorte
        '
        Me.cbPadraoCorte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPadraoCorte.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbPadraoCorte.ForeColor = System.Drawing.Color.Navy
        Me.cbPadraoCorte.Items.AddRange(New Object() {"Sim", "Não"})
        Me.cbPadraoCorte.Location = New System.Drawing.Point(576, 130)
        Me.cbPadraoCorte.Name = "cbPadraoCorte"
        Me.cbPadraoCorte.Size = New System.Drawing.Size(72, 23)
        Me.cbPadraoCorte.TabIndex = 5
        '
        'CbPadraoImpressora
        '
        Me.CbPadraoImpressora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbPadraoImpressora.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CbPadraoImpressora.ForeColor = System.Drawing.Color.Navy
        Me.CbPadraoImpressora.Location = New System.Drawing.Point(248, 130)
        Me.CbPadraoImpressora.Name = "CbPadraoImpressora"
        Me.CbPadraoImpressora.Size = New System.Drawing.Size(160, 23)
        Me.CbPadraoImpressora.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(656, 114)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 80
        Me.Label12.Text = "Checagem"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(416, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 14)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Qtde Avanço"
        '
        'LBL_IPouPC
        '
        Me.LBL_IPouPC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LBL_IPouPC.ForeColor = System.Drawing.Color.Navy
        Me.LBL_IPouPC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBL_IPouPC.Location = New System.Drawing.Point(112, 114)
        Me.LBL_IPouPC.Name = "LBL_IPouPC"
        Me.LBL_IPouPC.Size = New System.Drawing.Size(100, 16)
        Me.LBL_IPouPC.TabIndex = 28
        Me.LBL_IPouPC.Text = "Computador"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(576, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "Corte"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(248, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 16)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Modelo da Impressora"
        '
        'CbPadraoPorta
        '
        Me.CbPadraoPorta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbPadraoPorta.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CbPadraoPorta.ForeColor = System.Drawing.Color.Navy
        Me.CbPadraoPorta.Location = New System.Drawing.Point(16, 130)
        Me.CbPadraoPorta.Name = "CbPadraoPorta"
        Me.CbPadraoPorta.Size = New System.Drawing.Size(88, 23)
        Me.CbPadraoPorta.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(16, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Porta"
        '
        'txtIP
        '
        Me.txtIP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIP.BackColor = System.Drawing.Color.White
        Me.txtIP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.[Default]
        Me.txtIP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIP.Foco = Controles.TextoNumerico.TipoGotFocus.[Default]
        Me.txtIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP.ForeColor = System.Drawing.Color.Navy
        Me.txtIP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtIP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.[Default]
        Me.txtIP.Location = New System.Drawing.Point(112, 130)
        Me.txtIP.MaxLength = 20
        Me.txtIP.MostrarMensagem = True
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(128, 23)
        Me.txtIP.TabIndex = 1
        Me.txtIP.Tag = "OBRIGATORIO"
        '
        'CbPadraoComputador
        '
        Me.CbPadraoComputador.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CbPadraoComputador.ForeColor = System.Drawing.Color.Navy
        Me.CbPadraoComputador.Location = New System.Drawing.Point(112, 130)
        Me.CbPadraoComputador.Name = "CbPadraoComputador"
        Me.CbPadraoComputador.Size = New System.Drawing.Size(128, 23)
        Me.CbPadraoComputador.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(24, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 23)
        Me.Label9.TabIndex = 72
        Me.Label9.Text = "Impressora Selecionada:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CbImpressoraSelecionada
        '
        Me.CbImpressoraSelecionada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbImpressoraSelecionada.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CbImpressoraSelecionada.ForeColor = System.Drawing.Color.Navy
        Me.CbImpressoraSelecionada.Items.AddRange(New Object() {"COZINHA", "BAR", "COPA", "COPA 2", "COPA 3", "COPA 4", "COPA 5", "COPA 6", "COPA 7", "COPA 8", "COPA 9", "COPA 10", "CAIXA", "BOQUETA", "ENTREGAS", "VALETES"})
        Me.CbImpressoraSelecionada.Location = New System.Drawing.Point(184, 16)
        Me.CbImpressoraSelecionada.Name = "CbImpressoraSelecionada"
        Me.CbImpressoraSelecionada.Size = New System.Drawing.Size(160, 23)
        Me.CbImpressoraSelecionada.TabIndex = 0
        '
        'StiGroupBox3
        '
        Me.StiGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupBox3.Controls.Add(Me.lblIP)
        Me.StiGroupBox3.Controls.Add(Me.Label18)
        Me.StiGroupBox3.Controls.Add(Me.lblDominio)
        Me.StiGroupBox3.Controls.Add(Me.Label15)
        Me.StiGroupBox3.Controls.Add(Me.lblComputador)
        Me.StiGroupBox3.Controls.Add(Me.Label16)
        Me.StiGroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.StiGroupBox3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox3.Location = New System.Drawing.Point(18, 400)
        Me.StiGroupBox3.Name = "StiGroupBox3"
        Me.StiGroupBox3.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox3.Size = New System.Drawing.Size(740, 48)
        Me.StiGroupBox3.TabIndex = 4
        Me.StiGroupBox3.TabStop = False
        Me.StiGroupBox3.Text = "Infomações deste computador"
        '
        'lblIP
        '
        Me.lblIP.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIP.ForeColor = System.Drawing.Color.Navy
        Me.lblIP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIP.Location = New System.Drawing.Point(552, 23)
        Me.lblIP.Name = "lblIP"
        Me.lblIP.Size = New System.Drawing.Size(122, 16)
        Me.lblIP.TabIndex = 38
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(528, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 16)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "IP:"
        '
        'lblDominio
        '
        Me.lblDominio.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDominio.ForeColor = System.Drawing.Color.Navy
        Me.lblDominio.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDominio.Location = New System.Drawing.Point(376, 23)
        Me.lblDominio.Name = "lblDominio"
        Me.lblDominio.Size = New System.Drawing.Size(112, 16)
        Me.lblDominio.TabIndex = 36
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(312, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Domínio:"
        '
        'lblComputador
        '
        Me.lblComputador.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblComputador.ForeColor = System.Drawing.Color.Navy
        Me.lblComputador.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblComputador.Location = New System.Drawing.Point(152, 23)
        Me.lblComputador.Name = "lblComputador"
        Me.lblComputador.Size = New System.Drawing.Size(136, 16)
        Me.lblComputador.TabIndex = 34
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(16, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(136, 16)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Nome do computador:"
        '
        'StiGroupBox2
        '
        Me.StiGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupBox2.Controls.Add(Me.PictureBox3)
        Me.StiGroupBox2.Controls.Add(Me.Label10)
        Me.StiGroupBox2.Controls.Add(Me.Label11)
        Me.StiGroupBox2.Controls.Add(Me.LBL_IPouPCaUX)
        Me.StiGroupBox2.Controls.Add(Me.CbAuxiliarImpressora)
        Me.StiGroupBox2.Controls.Add(Me.CbAuxiliarPorta)
        Me.StiGroupBox2.Controls.Add(Me.chkAuxiliar)
        Me.StiGroupBox2.Controls.Add(Me.CbAuxiliarComputador)
        Me.StiGroupBox2.Controls.Add(Me.txtIPAux)
        Me.StiGroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.StiGroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox2.Location = New System.Drawing.Point(19, 224)
        Me.StiGroupBox2.Name = "StiGroupBox2"
        Me.StiGroupBox2.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox2.Size = New System.Drawing.Size(739, 168)
        Me.StiGroupBox2.TabIndex = 2
        Me.StiGroupBox2.TabStop = False
        Me.StiGroupBox2.Text = "Impressora Auxiliar"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(136, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "Porta"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(464, 114)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(156, 16)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "Modelo da Impressora"
        '
        'LBL_IPouPCaUX
        '
        Me.LBL_IPouPCaUX.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LBL_IPouPCaUX.ForeColor = System.Drawing.Color.Navy
        Me.LBL_IPouPCaUX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBL_IPouPCaUX.Location = New System.Drawing.Point(264, 114)
        Me.LBL_IPouPCaUX.Name = "LBL_IPouPCaUX"
        Me.LBL_IPouPCaUX.Size = New System.Drawing.Size(100, 16)
        Me.LBL_IPouPCaUX.TabIndex = 28
        Me.LBL_IPouPCaUX.Text = "Computador"
        '
        'CbAuxiliarImpressora
        '
        Me.CbAuxiliarImpressora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAuxiliarImpressora.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CbAuxiliarImpressora.ForeColor = System.Drawing.Color.Navy
        Me.CbAuxiliarImpressora.Location = New System.Drawing.Point(464, 130)
        Me.CbAuxiliarImpressora.Name = "CbAuxiliarImpressora"
        Me.CbAuxiliarImpressora.Size = New System.Drawing.Size(160, 23)
        Me.CbAuxiliarImpressora.TabIndex = 4
        '
        'CbAuxiliarPorta
        '
        Me.CbAuxiliarPorta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAuxiliarPorta.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CbAuxiliarPorta.ForeColor = System.Drawing.Color.Navy
        Me.CbAuxiliarPorta.Location = New System.Drawing.Point(136, 130)
        Me.CbAuxiliarPorta.Name = "CbAuxiliarPorta"
        Me.CbAuxiliarPorta.Size = New System.Drawing.Size(88, 23)
        Me.CbAuxiliarPorta.TabIndex = 2
        '
        'chkAuxiliar
        '
        Me.chkAuxiliar.Location = New System.Drawing.Point(16, 130)
        Me.chkAuxiliar.Name = "chkAuxiliar"
        Me.chkAuxiliar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkAuxiliar.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkAuxiliar.Properties.Appearance.Options.UseFont = True
        Me.chkAuxiliar.Properties.Appearance.Options.UseForeColor = True
        Me.chkAuxiliar.Properties.Caption = "Usar Auxiliar"
        Me.chkAuxiliar.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkAuxiliar.Size = New System.Drawing.Size(112, 22)
        Me.chkAuxiliar.TabIndex = 1
        Me.chkAuxiliar.ToolTip = "Permite configurar uma segunda impressora para o caso de erro na impressão da pri" & _
            "meira"
        Me.chkAuxiliar.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'CbAuxiliarComputador
        '
        Me.CbAuxiliarComputador.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CbAuxiliarComputador.ForeColor = System.Drawing.Color.Navy
        Me.CbAuxiliarComputador.Location = New System.Drawing.Point(264, 130)
        Me.CbAuxiliarComputador.Name = "CbAuxiliarComputador"
        Me.CbAuxiliarComputador.Size = New System.Drawing.Size(168, 23)
        Me.CbAuxiliarComputador.TabIndex = 3
        '
        'txtIPAux
        '
        Me.txtIPAux.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIPAux.BackColor = System.Drawing.Color.White
        Me.txtIPAux.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.[Default]
        Me.txtIPAux.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIPAux.Foco = Controles.TextoNumerico.TipoGotFocus.[Default]
        Me.txtIPAux.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIPAux.ForeColor = System.Drawing.Color.Navy
        Me.txtIPAux.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtIPAux.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.[Default]
        Me.txtIPAux.Location = New System.Drawing.Point(264, 130)
        Me.txtIPAux.MaxLength = 20
        Me.txtIPAux.MostrarMensagem = True
        Me.txtIPAux.Name = "txtIPAux"
        Me.txtIPAux.Size = New System.Drawing.Size(168, 23)
        Me.txtIPAux.TabIndex = 35
        Me.txtIPAux.Tag = "OBRIGATORIO"
        '
        'CbNome
        '
        Me.CbNome.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CbNome.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbNome.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CbNome.ForeColor = System.Drawing.Color.Navy
        Me.CbNome.Location = New System.Drawing.Point(617, 41)
        Me.CbNome.Name = "CbNome"
        Me.CbNome.Size = New System.Drawing.Size(168, 23)
        Me.CbNome.TabIndex = 344
        '
        'lblTopo
        '
        Me.lblTopo.AutoSize = True
        Me.lblTopo.BackColor = System.Drawing.Color.Transparent
        Me.lblTopo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTopo.ForeColor = System.Drawing.Color.Navy
        Me.lblTopo.Location = New System.Drawing.Point(526, 45)
        Me.lblTopo.Name = "lblTopo"
        Me.lblTopo.Size = New System.Drawing.Size(80, 15)
        Me.lblTopo.TabIndex = 346
        Me.lblTopo.Text = "Computador:"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl6)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl7)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl8)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl9)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuTestaSelecionada, Me.btnMenuGravar, Me.btnMenuTesteGeral, Me.btnMenuTestaSelecionada, Me.btnMenuConfigSerialPadrao, Me.btnMenuConfigSerialAuxiliar, Me.btnMenuCadastroSetores, Me.btnFim})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 14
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuTestaSelecionada), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboMenuTestaSelecionada
        '
        Me.cboMenuTestaSelecionada.Caption = "&Operações"
        Me.cboMenuTestaSelecionada.Id = 0
        Me.cboMenuTestaSelecionada.ImageIndex = 0
        Me.cboMenuTestaSelecionada.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuTestaSelecionada.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuTestaSelecionada.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboMenuTestaSelecionada.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuTestaSelecionada.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuTestaSelecionada.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuTestaSelecionada.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuTestaSelecionada.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuTestaSelecionada.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuTestaSelecionada.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuTestaSelecionada.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboMenuTestaSelecionada.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuTestaSelecionada.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuTestaSelecionada.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuTestaSelecionada.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuTestaSelecionada.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuTestaSelecionada.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuTestaSelecionada.LargeImageIndex = 0
        Me.cboMenuTestaSelecionada.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTesteGeral), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTestaSelecionada), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfigSerialPadrao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfigSerialAuxiliar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroSetores)})
        Me.cboMenuTestaSelecionada.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuTestaSelecionada.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuTestaSelecionada.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuTestaSelecionada.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuTestaSelecionada.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuTestaSelecionada.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuTestaSelecionada.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuTestaSelecionada.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuTestaSelecionada.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuTestaSelecionada.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuTestaSelecionada.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuTestaSelecionada.MenuAppearance.SideStrip.Options.UseBorderColor = True
        Me.cboMenuTestaSelecionada.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuTestaSelecionada.Name = "cboMenuTestaSelecionada"
        Me.cboMenuTestaSelecionada.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuGravar
        '
        Me.btnMenuGravar.Caption = "Gravar"
        Me.btnMenuGravar.Id = 6
        Me.btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravar.Name = "btnMenuGravar"
        '
        'btnMenuTesteGeral
        '
        Me.btnMenuTesteGeral.Caption = "Testar Todas as Impressoras"
        Me.btnMenuTesteGeral.Id = 7
        Me.btnMenuTesteGeral.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuTesteGeral.Name = "btnMenuTesteGeral"
        '
        'btnMenuTestaSelecionada
        '
        Me.btnMenuTestaSelecionada.Caption = "Testar Impressora Selecionada"
        Me.btnMenuTestaSelecionada.Id = 8
        Me.btnMenuTestaSelecionada.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuTestaSelecionada.Name = "btnMenuTestaSelecionada"
        '
        'btnMenuConfigSerialPadrao
        '
        Me.btnMenuConfigSerialPadrao.Caption = "Configura Serial Padrão (Windows)"
        Me.btnMenuConfigSerialPadrao.Id = 9
        Me.btnMenuConfigSerialPadrao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuConfigSerialPadrao.Name = "btnMenuConfigSerialPadrao"
        '
        'btnMenuConfigSerialAuxiliar
        '
        Me.btnMenuConfigSerialAuxiliar.Caption = "Configura Serial Auxiliar (Windows)"
        Me.btnMenuConfigSerialAuxiliar.Id = 10
        Me.btnMenuConfigSerialAuxiliar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnMenuConfigSerialAuxiliar.Name = "btnMenuConfigSerialAuxiliar"
        '
        'btnMenuCadastroSetores
        '
        Me.btnMenuCadastroSetores.Caption = "Cadastro de Setores"
        Me.btnMenuCadastroSetores.Id = 11
        Me.btnMenuCadastroSetores.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnMenuCadastroSetores.Name = "btnMenuCadastroSetores"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 13
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl6
        '
        Me.BarDockControl6.CausesValidation = False
        Me.BarDockControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl6.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl6.Size = New System.Drawing.Size(792, 37)
        '
        'BarDockControl7
        '
        Me.BarDockControl7.CausesValidation = False
        Me.BarDockControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl7.Location = New System.Drawing.Point(0, 566)
        Me.BarDockControl7.Size = New System.Drawing.Size(792, 0)
        '
        'BarDockControl8
        '
        Me.BarDockControl8.CausesValidation = False
        Me.BarDockControl8.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl8.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl8.Size = New System.Drawing.Size(0, 529)
        '
        'BarDockControl9
        '
        Me.BarDockControl9.CausesValidation = False
        Me.BarDockControl9.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl9.Location = New System.Drawing.Point(792, 37)
        Me.BarDockControl9.Size = New System.Drawing.Size(0, 529)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "1247.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(16, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 80)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 81
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(16, 50)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(100, 80)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 82
        Me.PictureBox3.TabStop = False
        '
        'FRM_Configuracoes_Comandas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTopo)
        Me.Controls.Add(Me.CbNome)
        Me.Controls.Add(Me.tbControl)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cbSetor)
        Me.Controls.Add(Me.BarDockControl8)
        Me.Controls.Add(Me.BarDockControl9)
        Me.Controls.Add(Me.BarDockControl7)
        Me.Controls.Add(Me.BarDockControl6)
        Me.Name = "FRM_Configuracoes_Comandas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".:Configuração de Comandas sem Fio:."
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbControl.ResumeLayout(False)
        Me.tpx64.ResumeLayout(False)
        Me.StiGroupBox4.ResumeLayout(False)
        Me.StiGroupBox4.PerformLayout()
        CType(Me.chkConferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk2500.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpImpressora.ResumeLayout(False)
        Me.StiGroupBox15.ResumeLayout(False)
        Me.StiGroupBox15.PerformLayout()
        Me.StiGroupBox1.ResumeLayout(False)
        Me.StiGroupBox1.PerformLayout()
        CType(Me.chkExpandido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox3.ResumeLayout(False)
        Me.StiGroupBox2.ResumeLayout(False)
        Me.StiGroupBox2.PerformLayout()
        CType(Me.chkAuxiliar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
