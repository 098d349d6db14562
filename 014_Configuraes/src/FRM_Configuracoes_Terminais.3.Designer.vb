Partial Class FRM_Configuracoes_Terminais
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Configuracoes_Terminais))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cbTerminal = New Stimulsoft.Controls.StiComboBox()
        Me.txtTempoDelay = New Controles.TextoNumerico()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtEnderecoParalela = New Controles.TextoNumerico()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.chkFechaConta = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTransferir = New DevExpress.XtraEditors.CheckEdit()
        Me.chkConferencia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSenha = New DevExpress.XtraEditors.CheckEdit()
        Me.xtabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.tpGeral = New DevExpress.XtraTab.XtraTabPage()
        Me.StiGroupBox4 = New Stimulsoft.Controls.StiGroupBox()
        Me.chkConferenciaFinalizacao = New DevExpress.XtraEditors.CheckEdit()
        Me.chk14DigitoMesa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEntregarMesaZero = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAtalhoSemQuantidade = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAberturaTablita = New DevExpress.XtraEditors.CheckEdit()
        Me.txtMTFinal = New Controles.TextoNumerico()
        Me.txtMTInicial = New Controles.TextoNumerico()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ChkPausaQtde = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkAtendente = New DevExpress.XtraEditors.CheckEdit()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cbVenda = New Stimulsoft.Controls.StiComboBox()
        Me.cbOperacao = New Stimulsoft.Controls.StiComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tbImpressora = New DevExpress.XtraTab.XtraTabPage()
        Me.StiGroupBox15 = New Stimulsoft.Controls.StiGroupBox()
        Me.TxtNomePontoProducao = New Controles.TextoNumerico()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.StiGroupBox1 = New Stimulsoft.Controls.StiGroupBox()
        Me.chkExpandido = New DevExpress.XtraEditors.CheckEdit()
        Me.cbPadraoAvanco = New Stimulsoft.Controls.StiComboBox()
        Me.cbPadraoTentativas = New Stimulsoft.Controls.StiComboBox()
        Me.cbPadraoChecagem = New Stimulsoft.Controls.StiComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbPadraoCorte = New Stimulsoft.Controls.StiComboBox()
        Me.CbPadraoImpressora = New Stimulsoft.Controls.StiComboBox()
        Me.CbPadraoPorta = New Stimulsoft.Controls.StiComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LBL_IPouPC = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CbPadraoComputador = New Stimulsoft.Controls.StiComboBox()
        Me.txtIP = New Controles.TextoNumerico()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CbImpressoraSelecionada = New Stimulsoft.Controls.StiComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblContador = New System.Windows.Forms.Label()
        Me.StiGroupBox3 = New Stimulsoft.Controls.StiGroupBox()
        Me.lblIP = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblDominio = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblComputador = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.StiGroupBox2 = New Stimulsoft.Controls.StiGroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LBL_IPouPCAux = New System.Windows.Forms.Label()
        Me.CbAuxiliarImpressora = New Stimulsoft.Controls.StiComboBox()
        Me.CbAuxiliarPorta = New Stimulsoft.Controls.StiComboBox()
        Me.chkAuxiliar = New DevExpress.XtraEditors.CheckEdit()
        Me.CbAuxiliarComputador = New Stimulsoft.Controls.StiComboBox()
        Me.txtIPAux = New Controles.TextoNumerico()
        Me.tpAtalho = New DevExpress.XtraTab.XtraTabPage()
        Me.StiGroupBox5 = New Stimulsoft.Controls.StiGroupBox()
        Me.btnZ = New DevExpress.XtraEditors.SimpleButton()
        Me.btnY = New DevExpress.XtraEditors.SimpleButton()
        Me.btnX = New DevExpress.XtraEditors.SimpleButton()
        Me.btnV = New DevExpress.XtraEditors.SimpleButton()
        Me.btnS = New DevExpress.XtraEditors.SimpleButton()
        Me.btnR = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQ = New DevExpress.XtraEditors.SimpleButton()
        Me.btnP = New DevExpress.XtraEditors.SimpleButton()
        Me.btnO = New DevExpress.XtraEditors.SimpleButton()
        Me.btnL = New DevExpress.XtraEditors.SimpleButton()
        Me.btnK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnJ = New DevExpress.XtraEditors.SimpleButton()
        Me.btnI = New DevExpress.XtraEditors.SimpleButton()
        Me.btnH = New DevExpress.XtraEditors.SimpleButton()
        Me.btnE = New DevExpress.XtraEditors.SimpleButton()
        Me.btnD = New DevExpress.XtraEditors.SimpleButton()
        Me.btnC = New DevExpress.XtraEditors.SimpleButton()
        Me.btnB = New DevExpress.XtraEditors.SimpleButton()
        Me.btnW = New DevExpress.XtraEditors.SimpleButton()
        Me.btnA = New DevExpress.XtraEditors.SimpleButton()
        Me.cbModeloMT = New Stimulsoft.Controls.StiComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbCanais = New Stimulsoft.Controls.StiComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cbPortaColleter = New Stimulsoft.Controls.StiComboBox()
        Me.CbNome = New Stimulsoft.Controls.StiComboBox()
        Me.pbTop = New System.Windows.Forms.Label()
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTesteGeral = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuTestaSelecionada = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPMenuConfigSerialPadrao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConfigSerialAuxiliar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuConfigPadrao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCopiaAtalhos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastroIPS = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.Btn_MenuConfigPadrao = New DevExpress.XtraBars.BarButtonItem()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.picImagemPadrao = New System.Windows.Forms.PictureBox()
        Me.picImagemAuxiliar = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFechaConta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTransferir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtabControl.SuspendLayout()
        Me.tpGeral.SuspendLayout()
        Me.StiGroupBox4.SuspendLayout()
        CType(Me.chkConferenciaFinalizacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk14DigitoMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEntregarMesaZero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtalhoSemQuantidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAberturaTablita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPausaQtde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAtendente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbImpressora.SuspendLayout()
        Me.StiGroupBox15.SuspendLayout()
        Me.StiGroupBox1.SuspendLayout()
        CType(Me.chkExpandido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiGroupBox3.SuspendLayout()
        Me.StiGroupBox2.SuspendLayout()
        CType(Me.chkAuxiliar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAtalho.SuspendLayout()
        Me.StiGroupBox5.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImagemPadrao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImagemAuxiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(632, 352)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 88)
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
        Me.Label14.Location = New System.Drawing.Point(223, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 23)
        Me.Label14.TabIndex = 77
        Me.Label14.Text = "Terminal:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTerminal
        '
        Me.cbTerminal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTerminal.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbTerminal.ForeColor = System.Drawing.Color.Navy
        Me.cbTerminal.Items.AddRange(New Object() {"Venda", "Saída Entregador"})
        Me.cbTerminal.Location = New System.Drawing.Point(287, 40)
        Me.cbTerminal.Name = "cbTerminal"
        Me.cbTerminal.Size = New System.Drawing.Size(88, 23)
        Me.cbTerminal.TabIndex = 1
        '
        'txtTempoDelay
        '
        Me.txtTempoDelay.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTempoDelay.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTempoDelay.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtTempoDelay.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtTempoDelay.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTempoDelay.ForeColor = System.Drawing.Color.Navy
        Me.txtTempoDelay.Formatacao = Controles.TextoNumerico.TipoFormatacao.TodosNumerosInteiros
        Me.txtTempoDelay.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier_New
        Me.txtTempoDelay.Location = New System.Drawing.Point(696, 40)
        Me.txtTempoDelay.MaxLength = 5
        Me.txtTempoDelay.MostrarMensagem = True
        Me.txtTempoDelay.Name = "txtTempoDelay"
        Me.txtTempoDelay.Size = New System.Drawing.Size(80, 23)
        Me.txtTempoDelay.TabIndex = 5
        Me.txtTempoDelay.Tag = "OBRIGATORIO"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Location = New System.Drawing.Point(608, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 23)
        Me.Label17.TabIndex = 340
        Me.Label17.Text = "Tempo delay:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEnderecoParalela
        '
        Me.txtEnderecoParalela.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEnderecoParalela.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtEnderecoParalela.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEnderecoParalela.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtEnderecoParalela.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtEnderecoParalela.ForeColor = System.Drawing.Color.Navy
        Me.txtEnderecoParalela.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtEnderecoParalela.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier_New
        Me.txtEnderecoParalela.Location = New System.Drawing.Point(504, 40)
        Me.txtEnderecoParalela.MaxLength = 5
        Me.txtEnderecoParalela.MostrarMensagem = True
        Me.txtEnderecoParalela.Name = "txtEnderecoParalela"
        Me.txtEnderecoParalela.Size = New System.Drawing.Size(80, 23)
        Me.txtEnderecoParalela.TabIndex = 3
        Me.txtEnderecoParalela.Tag = "OBRIGATORIO"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Navy
        Me.Label40.Location = New System.Drawing.Point(381, 40)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(120, 23)
        Me.Label40.TabIndex = 338
        Me.Label40.Text = "Endereço paralela:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkFechaConta
        '
        Me.chkFechaConta.Location = New System.Drawing.Point(16, 88)
        Me.chkFechaConta.Name = "chkFechaConta"
        Me.chkFechaConta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkFechaConta.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkFechaConta.Properties.Appearance.Options.UseFont = True
        Me.chkFechaConta.Properties.Appearance.Options.UseForeColor = True
        Me.chkFechaConta.Properties.Caption = "Fechar Conta"
        Me.chkFechaConta.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkFechaConta.Size = New System.Drawing.Size(128, 22)
        Me.chkFechaConta.TabIndex = 2
        Me.chkFechaConta.ToolTip = "Permite fechar conta por esse terminal"
        Me.chkFechaConta.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkTransferir
        '
        Me.chkTransferir.Location = New System.Drawing.Point(16, 112)
        Me.chkTransferir.Name = "chkTransferir"
        Me.chkTransferir.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkTransferir.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkTransferir.Properties.Appearance.Options.UseFont = True
        Me.chkTransferir.Properties.Appearance.Options.UseForeColor = True
        Me.chkTransferir.Properties.Caption = "Transferência"
        Me.chkTransferir.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkTransferir.Size = New System.Drawing.Size(128, 22)
        Me.chkTransferir.TabIndex = 3
        Me.chkTransferir.ToolTip = "Permite fazer transferência por esse terminal"
        Me.chkTransferir.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkConferencia
        '
        Me.chkConferencia.Location = New System.Drawing.Point(16, 136)
        Me.chkConferencia.Name = "chkConferencia"
        Me.chkConferencia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkConferencia.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConferencia.Properties.Appearance.Options.UseFont = True
        Me.chkConferencia.Properties.Appearance.Options.UseForeColor = True
        Me.chkConferencia.Properties.Caption = "Imprime Conferência"
        Me.chkConferencia.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkConferencia.Size = New System.Drawing.Size(176, 22)
        Me.chkConferencia.TabIndex = 4
        Me.chkConferencia.ToolTip = "Permite imprimir conferência por esse terminal"
        Me.chkConferencia.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkSenha
        '
        Me.chkSenha.Location = New System.Drawing.Point(16, 184)
        Me.chkSenha.Name = "chkSenha"
        Me.chkSenha.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkSenha.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkSenha.Properties.Appearance.Options.UseFont = True
        Me.chkSenha.Properties.Appearance.Options.UseForeColor = True
        Me.chkSenha.Properties.Caption = "Pede Senha para o Atendente"
        Me.chkSenha.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkSenha.Size = New System.Drawing.Size(216, 22)
        Me.chkSenha.TabIndex = 6
        Me.chkSenha.ToolTip = "Solicita que o atendente digite a sua senha, além do código."
        Me.chkSenha.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'xtabControl
        '
        Me.xtabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xtabControl.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.xtabControl.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.xtabControl.Appearance.Options.UseBackColor = True
        Me.xtabControl.Appearance.Options.UseForeColor = True
        Me.xtabControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.xtabControl.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom
        Me.xtabControl.Location = New System.Drawing.Point(-1, 72)
        Me.xtabControl.Name = "xtabControl"
        Me.xtabControl.PaintStyleName = "Office2003"
        Me.xtabControl.SelectedTabPage = Me.tpGeral
        Me.xtabControl.Size = New System.Drawing.Size(794, 496)
        Me.xtabControl.TabIndex = 6
        Me.xtabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpGeral, Me.tbImpressora, Me.tpAtalho})
        '
        'tpGeral
        '
        Me.tpGeral.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.tpGeral.Appearance.Header.Options.UseForeColor = True
        Me.tpGeral.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpGeral.Appearance.PageClient.ForeColor = System.Drawing.Color.Navy
        Me.tpGeral.Appearance.PageClient.Options.UseBackColor = True
        Me.tpGeral.Appearance.PageClient.Options.UseForeColor = True
        Me.tpGeral.Controls.Add(Me.StiGroupBox4)
        Me.tpGeral.Name = "tpGeral"
        Me.tpGeral.Size = New System.Drawing.Size(792, 472)
        Me.tpGeral.Text = "&Geral"
        '
        'StiGroupBox4
        '
        Me.StiGroupBox4.Controls.Add(Me.chkConferenciaFinalizacao)
        Me.StiGroupBox4.Controls.Add(Me.chk14DigitoMesa)
        Me.StiGroupBox4.Controls.Add(Me.chkEntregarMesaZero)
        Me.StiGroupBox4.Controls.Add(Me.chkAtalhoSemQuantidade)
        Me.StiGroupBox4.Controls.Add(Me.chkAberturaTablita)
        Me.StiGroupBox4.Controls.Add(Me.txtMTFinal)
        Me.StiGroupBox4.Controls.Add(Me.txtMTInicial)
        Me.StiGroupBox4.Controls.Add(Me.Label23)
        Me.StiGroupBox4.Controls.Add(Me.Label24)
        Me.StiGroupBox4.Controls.Add(Me.ChkPausaQtde)
        Me.StiGroupBox4.Controls.Add(Me.ChkAtendente)
        Me.StiGroupBox4.Controls.Add(Me.Label21)
        Me.StiGroupBox4.Controls.Add(Me.cbVenda)
        Me.StiGroupBox4.Controls.Add(Me.chkFechaConta)
        Me.StiGroupBox4.Controls.Add(Me.chkTransferir)
        Me.StiGroupBox4.Controls.Add(Me.chkConferencia)
        Me.StiGroupBox4.Controls.Add(Me.chkSenha)
        Me.StiGroupBox4.Controls.Add(Me.PictureBox1)
        Me.StiGroupBox4.Controls.Add(Me.cbOperacao)
        Me.StiGroupBox4.Controls.Add(Me.Label19)
        Me.StiGroupBox4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.StiGroupBox4.Name = "StiGroupBox4"
        Me.StiGroupBox4.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox4.Size = New System.Drawing.Size(776, 456)
        Me.StiGroupBox4.TabIndex = 0
        Me.StiGroupBox4.TabStop = False
        '
        'chkConferenciaFinalizacao
        '
        Me.chkConferenciaFinalizacao.Location = New System.Drawing.Point(16, 368)
        Me.chkConferenciaFinalizacao.Name = "chkConferenciaFinalizacao"
        Me.chkConferenciaFinalizacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkConferenciaFinalizacao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkConferenciaFinalizacao.Properties.Appearance.Options.UseFont = True
        Me.chkConferenciaFinalizacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkConferenciaFinalizacao.Properties.Caption = "Imprime Conferência de Produtos na Finalização do Pedido"
        Me.chkConferenciaFinalizacao.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkConferenciaFinalizacao.Size = New System.Drawing.Size(384, 22)
        Me.chkConferenciaFinalizacao.TabIndex = 14
        Me.chkConferenciaFinalizacao.ToolTip = "Imprime um conferência com os produtos consumidos pelo cliente e o valor de subtot" & _
            "al na impressora de caixa do MT."
        Me.chkConferenciaFinalizacao.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chk14DigitoMesa
        '
        Me.chk14DigitoMesa.Location = New System.Drawing.Point(16, 344)
        Me.chk14DigitoMesa.Name = "chk14DigitoMesa"
        Me.chk14DigitoMesa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chk14DigitoMesa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chk14DigitoMesa.Properties.Appearance.Options.UseFont = True
        Me.chk14DigitoMesa.Properties.Appearance.Options.UseForeColor = True
        Me.chk14DigitoMesa.Properties.Caption = "14 Digitos para Mesa ou Cartao (Todos os Micro Terminais)"
        Me.chk14DigitoMesa.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chk14DigitoMesa.Size = New System.Drawing.Size(360, 22)
        Me.chk14DigitoMesa.TabIndex = 13
        Me.chk14DigitoMesa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkEntregarMesaZero
        '
        Me.chkEntregarMesaZero.Location = New System.Drawing.Point(16, 320)
        Me.chkEntregarMesaZero.Name = "chkEntregarMesaZero"
        Me.chkEntregarMesaZero.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkEntregarMesaZero.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEntregarMesaZero.Properties.Appearance.Options.UseFont = True
        Me.chkEntregarMesaZero.Properties.Appearance.Options.UseForeColor = True
        Me.chkEntregarMesaZero.Properties.Caption = "Entregar na Mesa Zero"
        Me.chkEntregarMesaZero.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkEntregarMesaZero.Size = New System.Drawing.Size(168, 22)
        Me.chkEntregarMesaZero.TabIndex = 12
        Me.chkEntregarMesaZero.ToolTip = "Caso esteja configurado para entregar na mesa, com essa configuração ativada acei" & _
            "ta mesa zero ou em branco."
        Me.chkEntregarMesaZero.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkAtalhoSemQuantidade
        '
        Me.chkAtalhoSemQuantidade.Location = New System.Drawing.Point(16, 256)
        Me.chkAtalhoSemQuantidade.Name = "chkAtalhoSemQuantidade"
        Me.chkAtalhoSemQuantidade.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkAtalhoSemQuantidade.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkAtalhoSemQuantidade.Properties.Appearance.Options.UseFont = True
        Me.chkAtalhoSemQuantidade.Properties.Appearance.Options.UseForeColor = True
        Me.chkAtalhoSemQuantidade.Properties.Caption = "Atalhos sem Quantidade"
        Me.chkAtalhoSemQuantidade.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkAtalhoSemQuantidade.Size = New System.Drawing.Size(184, 22)
        Me.chkAtalhoSemQuantidade.TabIndex = 9
        Me.chkAtalhoSemQuantidade.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkAberturaTablita
        '
        Me.chkAberturaTablita.Location = New System.Drawing.Point(16, 232)
        Me.chkAberturaTablita.Name = "chkAberturaTablita"
        Me.chkAberturaTablita.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkAberturaTablita.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkAberturaTablita.Properties.Appearance.Options.UseFont = True
        Me.chkAberturaTablita.Properties.Appearance.Options.UseForeColor = True
        Me.chkAberturaTablita.Properties.Caption = "Abertura de Mesa com Tablita"
        Me.chkAberturaTablita.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkAberturaTablita.Size = New System.Drawing.Size(216, 22)
        Me.chkAberturaTablita.TabIndex = 8
        Me.chkAberturaTablita.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtMTFinal
        '
        Me.txtMTFinal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMTFinal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtMTFinal.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMTFinal.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtMTFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMTFinal.ForeColor = System.Drawing.Color.Navy
        Me.txtMTFinal.Formatacao = Controles.TextoNumerico.TipoFormatacao.TodosNumerosInteiros
        Me.txtMTFinal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier_New
        Me.txtMTFinal.Location = New System.Drawing.Point(192, 288)
        Me.txtMTFinal.MaxLength = 9
        Me.txtMTFinal.MostrarMensagem = True
        Me.txtMTFinal.Name = "txtMTFinal"
        Me.txtMTFinal.Size = New System.Drawing.Size(40, 20)
        Me.txtMTFinal.TabIndex = 11
        Me.txtMTFinal.Tag = "OBRIGATORIO"
        Me.txtMTFinal.Text = "1"
        '
        'txtMTInicial
        '
        Me.txtMTInicial.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMTInicial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtMTInicial.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMTInicial.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtMTInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMTInicial.ForeColor = System.Drawing.Color.Navy
        Me.txtMTInicial.Formatacao = Controles.TextoNumerico.TipoFormatacao.TodosNumerosInteiros
        Me.txtMTInicial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier_New
        Me.txtMTInicial.Location = New System.Drawing.Point(80, 288)
        Me.txtMTInicial.MaxLength = 9
        Me.txtMTInicial.MostrarMensagem = True
        Me.txtMTInicial.Name = "txtMTInicial"
        Me.txtMTInicial.Size = New System.Drawing.Size(40, 20)
        Me.txtMTInicial.TabIndex = 10
        Me.txtMTInicial.Tag = "OBRIGATORIO"
        Me.txtMTInicial.Text = "1"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.Navy
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(16, 288)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 23)
        Me.Label23.TabIndex = 93
        Me.Label23.Text = "MT Inicial"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(136, 288)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 23)
        Me.Label24.TabIndex = 94
        Me.Label24.Text = "MT Final"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkPausaQtde
        '
        Me.ChkPausaQtde.Location = New System.Drawing.Point(16, 208)
        Me.ChkPausaQtde.Name = "ChkPausaQtde"
        Me.ChkPausaQtde.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ChkPausaQtde.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkPausaQtde.Properties.Appearance.Options.UseFont = True
        Me.ChkPausaQtde.Properties.Appearance.Options.UseForeColor = True
        Me.ChkPausaQtde.Properties.Caption = "Pausa na Leitura de Balança"
        Me.ChkPausaQtde.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.ChkPausaQtde.Size = New System.Drawing.Size(216, 22)
        Me.ChkPausaQtde.TabIndex = 7
        Me.ChkPausaQtde.ToolTip = "Faz uma parada aguandando enter na leitura de balaças (só vale para terminais Wil" & _
            "bor/Gradual)"
        Me.ChkPausaQtde.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'ChkAtendente
        '
        Me.ChkAtendente.Location = New System.Drawing.Point(16, 160)
        Me.ChkAtendente.Name = "ChkAtendente"
        Me.ChkAtendente.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ChkAtendente.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.ChkAtendente.Properties.Appearance.Options.UseFont = True
        Me.ChkAtendente.Properties.Appearance.Options.UseForeColor = True
        Me.ChkAtendente.Properties.Caption = "Pede Atendente"
        Me.ChkAtendente.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.ChkAtendente.Size = New System.Drawing.Size(216, 22)
        Me.ChkAtendente.TabIndex = 5
        Me.ChkAtendente.ToolTip = "Solicita o atendente a cada digitação de pedido"
        Me.ChkAtendente.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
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
        Me.Label21.Text = "Tipo de Venda:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbVenda
        '
        Me.cbVenda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVenda.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbVenda.ForeColor = System.Drawing.Color.Navy
        Me.cbVenda.Items.AddRange(New Object() {"MESA", "CARTAO"})
        Me.cbVenda.Location = New System.Drawing.Point(128, 48)
        Me.cbVenda.Name = "cbVenda"
        Me.cbVenda.Size = New System.Drawing.Size(124, 23)
        Me.cbVenda.TabIndex = 1
        '
        'cbOperacao
        '
        Me.cbOperacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOperacao.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbOperacao.ForeColor = System.Drawing.Color.Navy
        Me.cbOperacao.Items.AddRange(New Object() {"Venda", "Saída Entregador"})
        Me.cbOperacao.Location = New System.Drawing.Point(128, 16)
        Me.cbOperacao.Name = "cbOperacao"
        Me.cbOperacao.Size = New System.Drawing.Size(224, 23)
        Me.cbOperacao.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(16, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(116, 23)
        Me.Label19.TabIndex = 75
        Me.Label19.Text = "Tipo de Operação:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbImpressora
        '
        Me.tbImpressora.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.tbImpressora.Appearance.Header.Options.UseForeColor = True
        Me.tbImpressora.Appearance.HeaderActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tbImpressora.Appearance.HeaderActive.Options.UseForeColor = True
        Me.tbImpressora.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbImpressora.Appearance.PageClient.ForeColor = System.Drawing.Color.Navy
        Me.tbImpressora.Appearance.PageClient.Options.UseBackColor = True
        Me.tbImpressora.Appearance.PageClient.Options.UseForeColor = True
        Me.tbImpressora.Controls.Add(Me.StiGroupBox15)
        Me.tbImpressora.Name = "tbImpressora"
        Me.tbImpressora.Size = New System.Drawing.Size(792, 472)
        Me.tbImpressora.Text = "&Impressoras"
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
        Me.StiGroupBox15.Controls.Add(Me.Label8)
        Me.StiGroupBox15.Controls.Add(Me.lblContador)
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
        Me.TxtNomePontoProducao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.TxtNomePontoProducao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.TxtNomePontoProducao.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.TxtNomePontoProducao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomePontoProducao.ForeColor = System.Drawing.Color.Navy
        Me.TxtNomePontoProducao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.TxtNomePontoProducao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier_New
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
        Me.Label22.TabIndex = 76
        Me.Label22.Text = "Nome Ponto Produção:"
        '
        'StiGroupBox1
        '
        Me.StiGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupBox1.Controls.Add(Me.picImagemPadrao)
        Me.StiGroupBox1.Controls.Add(Me.chkExpandido)
        Me.StiGroupBox1.Controls.Add(Me.cbPadraoAvanco)
        Me.StiGroupBox1.Controls.Add(Me.cbPadraoTentativas)
        Me.StiGroupBox1.Controls.Add(Me.cbPadraoChecagem)
        Me.StiGroupBox1.Controls.Add(Me.Label2)
        Me.StiGroupBox1.Controls.Add(Me.cbPadraoCorte)
        Me.StiGroupBox1.Controls.Add(Me.CbPadraoImpressora)
        Me.StiGroupBox1.Controls.Add(Me.CbPadraoPorta)
        Me.StiGroupBox1.Controls.Add(Me.Label12)
        Me.StiGroupBox1.Controls.Add(Me.Label1)
        Me.StiGroupBox1.Controls.Add(Me.LBL_IPouPC)
        Me.StiGroupBox1.Controls.Add(Me.Label6)
        Me.StiGroupBox1.Controls.Add(Me.Label4)
        Me.StiGroupBox1.Controls.Add(Me.Label7)
        Me.StiGroupBox1.Controls.Add(Me.CbPadraoComputador)
        Me.StiGroupBox1.Controls.Add(Me.txtIP)
        Me.StiGroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StiGroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox1.Location = New System.Drawing.Point(18, 48)
        Me.StiGroupBox1.Name = "StiGroupBox1"
        Me.StiGroupBox1.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox1.Size = New System.Drawing.Size(740, 168)
        Me.StiGroupBox1.TabIndex = 2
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
        Me.cbPadraoAvanco.TabIndex = 4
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
        Me.cbPadraoTentativas.TabIndex = 5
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
        Me.cbPadraoChecagem.TabIndex = 7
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
        Me.cbPadraoCorte.TabIndex = 6
        '
        'CbPadraoImpressora
        '
        Me.CbPadraoImpressora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbPadraoImpressora.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CbPadraoImpressora.ForeColor = System.Drawing.Color.Navy
        Me.CbPadraoImpressora.Location = New System.Drawing.Point(248, 130)
        Me.CbPadraoImpressora.Name = "CbPadraoImpressora"
        Me.CbPadraoImpressora.Size = New System.Drawing.Size(160, 23)
        Me.CbPadraoImpressora.TabIndex = 3
        '
        'CbPadraoPorta
        '
        Me.CbPadraoPorta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbPadraoPorta.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CbPadraoPorta.ForeColor = System.Drawing.Color.Navy
        Me.CbPadraoPorta.Location = New System.Drawing.Point(16, 130)
        Me.CbPadraoPorta.Name = "CbPadraoPorta"
        Me.CbPadraoPorta.Size = New System.Drawing.Size(88, 23)
        Me.CbPadraoPorta.TabIndex = 1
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
        'CbPadraoComputador
        '
        Me.CbPadraoComputador.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CbPadraoComputador.ForeColor = System.Drawing.Color.Navy
        Me.CbPadraoComputador.Location = New System.Drawing.Point(112, 130)
        Me.CbPadraoComputador.Name = "CbPadraoComputador"
        Me.CbPadraoComputador.Size = New System.Drawing.Size(128, 23)
        Me.CbPadraoComputador.TabIndex = 2
        '
        'txtIP
        '
        Me.txtIP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIP.BackColor = System.Drawing.Color.White
        Me.txtIP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtIP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIP.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP.ForeColor = System.Drawing.Color.Navy
        Me.txtIP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtIP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier_New
        Me.txtIP.Location = New System.Drawing.Point(112, 130)
        Me.txtIP.MaxLength = 20
        Me.txtIP.MostrarMensagem = True
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(128, 23)
        Me.txtIP.TabIndex = 2
        Me.txtIP.Tag = "OBRIGATORIO"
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
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(664, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "Contador:"
        Me.Label8.Visible = False
        '
        'lblContador
        '
        Me.lblContador.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblContador.ForeColor = System.Drawing.Color.Navy
        Me.lblContador.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblContador.Location = New System.Drawing.Point(736, 8)
        Me.lblContador.Name = "lblContador"
        Me.lblContador.Size = New System.Drawing.Size(32, 16)
        Me.lblContador.TabIndex = 50
        Me.lblContador.Text = "0"
        Me.lblContador.Visible = False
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
        Me.StiGroupBox2.Controls.Add(Me.picImagemAuxiliar)
        Me.StiGroupBox2.Controls.Add(Me.Label10)
        Me.StiGroupBox2.Controls.Add(Me.Label11)
        Me.StiGroupBox2.Controls.Add(Me.LBL_IPouPCAux)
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
        Me.StiGroupBox2.TabIndex = 3
        Me.StiGroupBox2.TabStop = False
        Me.StiGroupBox2.Text = "Impressora Auxiliar"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(144, 112)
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
        'LBL_IPouPCAux
        '
        Me.LBL_IPouPCAux.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LBL_IPouPCAux.ForeColor = System.Drawing.Color.Navy
        Me.LBL_IPouPCAux.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBL_IPouPCAux.Location = New System.Drawing.Point(264, 114)
        Me.LBL_IPouPCAux.Name = "LBL_IPouPCAux"
        Me.LBL_IPouPCAux.Size = New System.Drawing.Size(100, 16)
        Me.LBL_IPouPCAux.TabIndex = 28
        Me.LBL_IPouPCAux.Text = "Computador"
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
        Me.CbAuxiliarPorta.Location = New System.Drawing.Point(144, 128)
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
        Me.txtIPAux.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtIPAux.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIPAux.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtIPAux.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIPAux.ForeColor = System.Drawing.Color.Navy
        Me.txtIPAux.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtIPAux.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Courier_New
        Me.txtIPAux.Location = New System.Drawing.Point(264, 130)
        Me.txtIPAux.MaxLength = 20
        Me.txtIPAux.MostrarMensagem = True
        Me.txtIPAux.Name = "txtIPAux"
        Me.txtIPAux.Size = New System.Drawing.Size(168, 23)
        Me.txtIPAux.TabIndex = 3
        Me.txtIPAux.Tag = "OBRIGATORIO"
        '
        'tpAtalho
        '
        Me.tpAtalho.Appearance.Header.ForeColor = System.Drawing.Color.Navy
        Me.tpAtalho.Appearance.Header.Options.UseForeColor = True
        Me.tpAtalho.Appearance.HeaderHotTracked.ForeColor = System.Drawing.Color.Navy
        Me.tpAtalho.Appearance.HeaderHotTracked.Options.UseForeColor = True
        Me.tpAtalho.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpAtalho.Appearance.PageClient.ForeColor = System.Drawing.Color.Navy
        Me.tpAtalho.Appearance.PageClient.Options.UseBackColor = True
        Me.tpAtalho.Appearance.PageClient.Options.UseForeColor = True
        Me.tpAtalho.Controls.Add(Me.StiGroupBox5)
        Me.tpAtalho.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpAtalho.Name = "tpAtalho"
        Me.tpAtalho.Size = New System.Drawing.Size(792, 472)
        Me.tpAtalho.Text = "&Atalhos"
        '
        'StiGroupBox5
        '
        Me.StiGroupBox5.Controls.Add(Me.btnZ)
        Me.StiGroupBox5.Controls.Add(Me.btnY)
        Me.StiGroupBox5.Controls.Add(Me.btnX)
        Me.StiGroupBox5.Controls.Add(Me.btnV)
        Me.StiGroupBox5.Controls.Add(Me.btnS)
        Me.StiGroupBox5.Controls.Add(Me.btnR)
        Me.StiGroupBox5.Controls.Add(Me.btnQ)
        Me.StiGroupBox5.Controls.Add(Me.btnP)
        Me.StiGroupBox5.Controls.Add(Me.btnO)
        Me.StiGroupBox5.Controls.Add(Me.btnL)
        Me.StiGroupBox5.Controls.Add(Me.btnK)
        Me.StiGroupBox5.Controls.Add(Me.btnJ)
        Me.StiGroupBox5.Controls.Add(Me.btnI)
        Me.StiGroupBox5.Controls.Add(Me.btnH)
        Me.StiGroupBox5.Controls.Add(Me.btnE)
        Me.StiGroupBox5.Controls.Add(Me.btnD)
        Me.StiGroupBox5.Controls.Add(Me.btnC)
        Me.StiGroupBox5.Controls.Add(Me.btnB)
        Me.StiGroupBox5.Controls.Add(Me.btnW)
        Me.StiGroupBox5.Controls.Add(Me.btnA)
        Me.StiGroupBox5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.StiGroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.StiGroupBox5.Name = "StiGroupBox5"
        Me.StiGroupBox5.Padding = New System.Windows.Forms.Padding(6, 16, 6, 6)
        Me.StiGroupBox5.Size = New System.Drawing.Size(776, 456)
        Me.StiGroupBox5.TabIndex = 0
        Me.StiGroupBox5.TabStop = False
        '
        'btnZ
        '
        Me.btnZ.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnZ.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnZ.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnZ.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZ.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnZ.Appearance.Options.UseBackColor = True
        Me.btnZ.Appearance.Options.UseBorderColor = True
        Me.btnZ.Appearance.Options.UseFont = True
        Me.btnZ.Appearance.Options.UseForeColor = True
        Me.btnZ.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnZ.Location = New System.Drawing.Point(636, 343)
        Me.btnZ.Name = "btnZ"
        Me.btnZ.Size = New System.Drawing.Size(104, 96)
        Me.btnZ.TabIndex = 19
        Me.btnZ.Text = "Z"
        '
        'btnY
        '
        Me.btnY.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnY.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnY.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnY.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnY.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnY.Appearance.Options.UseBackColor = True
        Me.btnY.Appearance.Options.UseBorderColor = True
        Me.btnY.Appearance.Options.UseFont = True
        Me.btnY.Appearance.Options.UseForeColor = True
        Me.btnY.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnY.Location = New System.Drawing.Point(485, 344)
        Me.btnY.Name = "btnY"
        Me.btnY.Size = New System.Drawing.Size(104, 96)
        Me.btnY.TabIndex = 18
        Me.btnY.Text = "Y"
        '
        'btnX
        '
        Me.btnX.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnX.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnX.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnX.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnX.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnX.Appearance.Options.UseBackColor = True
        Me.btnX.Appearance.Options.UseBorderColor = True
        Me.btnX.Appearance.Options.UseFont = True
        Me.btnX.Appearance.Options.UseForeColor = True
        Me.btnX.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnX.Location = New System.Drawing.Point(334, 344)
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(104, 96)
        Me.btnX.TabIndex = 17
        Me.btnX.Text = "X"
        '
        'btnV
        '
        Me.btnV.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnV.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnV.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnV.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnV.Appearance.Options.UseBackColor = True
        Me.btnV.Appearance.Options.UseBorderColor = True
        Me.btnV.Appearance.Options.UseFont = True
        Me.btnV.Appearance.Options.UseForeColor = True
        Me.btnV.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnV.Location = New System.Drawing.Point(32, 344)
        Me.btnV.Name = "btnV"
        Me.btnV.Size = New System.Drawing.Size(104, 96)
        Me.btnV.TabIndex = 15
        Me.btnV.Text = "V"
        '
        'btnS
        '
        Me.btnS.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnS.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnS.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnS.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnS.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnS.Appearance.Options.UseBackColor = True
        Me.btnS.Appearance.Options.UseBorderColor = True
        Me.btnS.Appearance.Options.UseFont = True
        Me.btnS.Appearance.Options.UseForeColor = True
        Me.btnS.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnS.Location = New System.Drawing.Point(637, 234)
        Me.btnS.Name = "btnS"
        Me.btnS.Size = New System.Drawing.Size(104, 96)
        Me.btnS.TabIndex = 14
        Me.btnS.Text = "S"
        '
        'btnR
        '
        Me.btnR.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnR.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnR.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnR.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnR.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnR.Appearance.Options.UseBackColor = True
        Me.btnR.Appearance.Options.UseBorderColor = True
        Me.btnR.Appearance.Options.UseFont = True
        Me.btnR.Appearance.Options.UseForeColor = True
        Me.btnR.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnR.Location = New System.Drawing.Point(485, 234)
        Me.btnR.Name = "btnR"
        Me.btnR.Size = New System.Drawing.Size(104, 96)
        Me.btnR.TabIndex = 13
        Me.btnR.Text = "R"
        '
        'btnQ
        '
        Me.btnQ.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnQ.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnQ.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnQ.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQ.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnQ.Appearance.Options.UseBackColor = True
        Me.btnQ.Appearance.Options.UseBorderColor = True
        Me.btnQ.Appearance.Options.UseFont = True
        Me.btnQ.Appearance.Options.UseForeColor = True
        Me.btnQ.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnQ.Location = New System.Drawing.Point(334, 234)
        Me.btnQ.Name = "btnQ"
        Me.btnQ.Size = New System.Drawing.Size(104, 96)
        Me.btnQ.TabIndex = 12
        Me.btnQ.Text = "Q"
        '
        'btnP
        '
        Me.btnP.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnP.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnP.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnP.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnP.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnP.Appearance.Options.UseBackColor = True
        Me.btnP.Appearance.Options.UseBorderColor = True
        Me.btnP.Appearance.Options.UseFont = True
        Me.btnP.Appearance.Options.UseForeColor = True
        Me.btnP.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnP.Location = New System.Drawing.Point(183, 234)
        Me.btnP.Name = "btnP"
        Me.btnP.Size = New System.Drawing.Size(104, 96)
        Me.btnP.TabIndex = 11
        Me.btnP.Text = "P"
        '
        'btnO
        '
        Me.btnO.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnO.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnO.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnO.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnO.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnO.Appearance.Options.UseBackColor = True
        Me.btnO.Appearance.Options.UseBorderColor = True
        Me.btnO.Appearance.Options.UseFont = True
        Me.btnO.Appearance.Options.UseForeColor = True
        Me.btnO.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnO.Location = New System.Drawing.Point(32, 234)
        Me.btnO.Name = "btnO"
        Me.btnO.Size = New System.Drawing.Size(104, 96)
        Me.btnO.TabIndex = 10
        Me.btnO.Text = "O"
        '
        'btnL
        '
        Me.btnL.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnL.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnL.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnL.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnL.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnL.Appearance.Options.UseBackColor = True
        Me.btnL.Appearance.Options.UseBorderColor = True
        Me.btnL.Appearance.Options.UseFont = True
        Me.btnL.Appearance.Options.UseForeColor = True
        Me.btnL.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnL.Location = New System.Drawing.Point(637, 125)
        Me.btnL.Name = "btnL"
        Me.btnL.Size = New System.Drawing.Size(104, 96)
        Me.btnL.TabIndex = 9
        Me.btnL.Text = "L"
        '
        'btnK
        '
        Me.btnK.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnK.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnK.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnK.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnK.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnK.Appearance.Options.UseBackColor = True
        Me.btnK.Appearance.Options.UseBorderColor = True
        Me.btnK.Appearance.Options.UseFont = True
        Me.btnK.Appearance.Options.UseForeColor = True
        Me.btnK.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnK.Location = New System.Drawing.Point(485, 125)
        Me.btnK.Name = "btnK"
        Me.btnK.Size = New System.Drawing.Size(104, 96)
        Me.btnK.TabIndex = 8
        Me.btnK.Text = "K"
        '
        'btnJ
        '
        Me.btnJ.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnJ.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnJ.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnJ.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJ.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnJ.Appearance.Options.UseBackColor = True
        Me.btnJ.Appearance.Options.UseBorderColor = True
        Me.btnJ.Appearance.Options.UseFont = True
        Me.btnJ.Appearance.Options.UseForeColor = True
        Me.btnJ.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnJ.Location = New System.Drawing.Point(334, 125)
        Me.btnJ.Name = "btnJ"
        Me.btnJ.Size = New System.Drawing.Size(104, 96)
        Me.btnJ.TabIndex = 7
        Me.btnJ.Text = "J"
        '
        'btnI
        '
        Me.btnI.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnI.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnI.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnI.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnI.Appearance.Options.UseBackColor = True
        Me.btnI.Appearance.Options.UseBorderColor = True
        Me.btnI.Appearance.Options.UseFont = True
        Me.btnI.Appearance.Options.UseForeColor = True
        Me.btnI.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnI.Location = New System.Drawing.Point(183, 125)
        Me.btnI.Name = "btnI"
        Me.btnI.Size = New System.Drawing.Size(104, 96)
        Me.btnI.TabIndex = 6
        Me.btnI.Text = "I"
        '
        'btnH
        '
        Me.btnH.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnH.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnH.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnH.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnH.Appearance.Options.UseBackColor = True
        Me.btnH.Appearance.Options.UseBorderColor = True
        Me.btnH.Appearance.Options.UseFont = True
        Me.btnH.Appearance.Options.UseForeColor = True
        Me.btnH.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnH.Location = New System.Drawing.Point(32, 125)
        Me.btnH.Name = "btnH"
        Me.btnH.Size = New System.Drawing.Size(104, 96)
        Me.btnH.TabIndex = 5
        Me.btnH.Text = "H"
        '
        'btnE
        '
        Me.btnE.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnE.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnE.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnE.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnE.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnE.Appearance.Options.UseBackColor = True
        Me.btnE.Appearance.Options.UseBorderColor = True
        Me.btnE.Appearance.Options.UseFont = True
        Me.btnE.Appearance.Options.UseForeColor = True
        Me.btnE.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnE.Location = New System.Drawing.Point(637, 16)
        Me.btnE.Name = "btnE"
        Me.btnE.Size = New System.Drawing.Size(104, 96)
        Me.btnE.TabIndex = 4
        Me.btnE.Text = "E"
        '
        'btnD
        '
        Me.btnD.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnD.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnD.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnD.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnD.Appearance.Options.UseBackColor = True
        Me.btnD.Appearance.Options.UseBorderColor = True
        Me.btnD.Appearance.Options.UseFont = True
        Me.btnD.Appearance.Options.UseForeColor = True
        Me.btnD.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnD.Location = New System.Drawing.Point(485, 16)
        Me.btnD.Name = "btnD"
        Me.btnD.Size = New System.Drawing.Size(104, 96)
        Me.btnD.TabIndex = 3
        Me.btnD.Text = "D"
        '
        'btnC
        '
        Me.btnC.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnC.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnC.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnC.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnC.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnC.Appearance.Options.UseBackColor = True
        Me.btnC.Appearance.Options.UseBorderColor = True
        Me.btnC.Appearance.Options.UseFont = True
        Me.btnC.Appearance.Options.UseForeColor = True
        Me.btnC.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnC.Location = New System.Drawing.Point(334, 16)
        Me.btnC.Name = "btnC"
        Me.btnC.Size = New System.Drawing.Size(104, 96)
        Me.btnC.TabIndex = 2
        Me.btnC.Text = "C"
        '
        'btnB
        '
        Me.btnB.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnB.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnB.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnB.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnB.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnB.Appearance.Options.UseBackColor = True
        Me.btnB.Appearance.Options.UseBorderColor = True
        Me.btnB.Appearance.Options.UseFont = True
        Me.btnB.Appearance.Options.UseForeColor = True
        Me.btnB.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnB.Location = New System.Drawing.Point(183, 16)
        Me.btnB.Name = "btnB"
        Me.btnB.Size = New System.Drawing.Size(104, 96)
        Me.btnB.TabIndex = 1
        Me.btnB.Text = "B"
        '
        'btnW
        '
        Me.btnW.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnW.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnW.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnW.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnW.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnW.Appearance.Options.UseBackColor = True
        Me.btnW.Appearance.Options.UseBorderColor = True
        Me.btnW.Appearance.Options.UseFont = True
        Me.btnW.Appearance.Options.UseForeColor = True
        Me.btnW.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnW.Location = New System.Drawing.Point(183, 344)
        Me.btnW.Name = "btnW"
        Me.btnW.Size = New System.Drawing.Size(104, 96)
        Me.btnW.TabIndex = 16
        Me.btnW.Text = "W"
        '
        'btnA
        '
        Me.btnA.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnA.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btnA.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnA.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnA.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnA.Appearance.Options.UseBackColor = True
        Me.btnA.Appearance.Options.UseBorderColor = True
        Me.btnA.Appearance.Options.UseFont = True
        Me.btnA.Appearance.Options.UseForeColor = True
        Me.btnA.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnA.Location = New System.Drawing.Point(32, 16)
        Me.btnA.Name = "btnA"
        Me.btnA.Size = New System.Drawing.Size(104, 96)
        Me.btnA.TabIndex = 0
        Me.btnA.Text = "A"
        '
        'cbModeloMT
        '
        Me.cbModeloMT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbModeloMT.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbModeloMT.ForeColor = System.Drawing.Color.Navy
        Me.cbModeloMT.Items.AddRange(New Object() {"BEMATECH FIT", "COLLETER", "GRADUAL", "GRADUAL TCP/IP"})
        Me.cbModeloMT.Location = New System.Drawing.Point(64, 40)
        Me.cbModeloMT.Name = "cbModeloMT"
        Me.cbModeloMT.Size = New System.Drawing.Size(152, 23)
        Me.cbModeloMT.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(8, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 23)
        Me.Label3.TabIndex = 83
        Me.Label3.Text = "Modelo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCanais
        '
        Me.cbCanais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCanais.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbCanais.ForeColor = System.Drawing.Color.Navy
        Me.cbCanais.Location = New System.Drawing.Point(688, 40)
        Me.cbCanais.Name = "cbCanais"
        Me.cbCanais.Size = New System.Drawing.Size(88, 23)
        Me.cbCanais.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.Location = New System.Drawing.Point(640, 40)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(69, 23)
        Me.Label20.TabIndex = 342
        Me.Label20.Text = "Canais:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbPortaColleter
        '
        Me.cbPortaColleter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPortaColleter.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbPortaColleter.ForeColor = System.Drawing.Color.Navy
        Me.cbPortaColleter.Location = New System.Drawing.Point(504, 40)
        Me.cbPortaColleter.Name = "cbPortaColleter"
        Me.cbPortaColleter.Size = New System.Drawing.Size(80, 23)
        Me.cbPortaColleter.TabIndex = 2
        '
        'CbNome
        '
        Me.CbNome.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CbNome.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbNome.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.CbNome.ForeColor = System.Drawing.Color.Navy
        Me.CbNome.Location = New System.Drawing.Point(513, 6)
        Me.CbNome.Name = "CbNome"
        Me.CbNome.Size = New System.Drawing.Size(168, 23)
        Me.CbNome.TabIndex = 343
        '
        'pbTop
        '
        Me.pbTop.AutoSize = True
        Me.pbTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.pbTop.ForeColor = System.Drawing.Color.Navy
        Me.pbTop.Location = New System.Drawing.Point(428, 12)
        Me.pbTop.Name = "pbTop"
        Me.pbTop.Size = New System.Drawing.Size(80, 13)
        Me.pbTop.TabIndex = 95
        Me.pbTop.Text = "Computador:"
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cboMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboMenuOperacoes
        '
        Me.cboMenuOperacoes.Caption = "&Operações"
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 0
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.Red
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboMenuOperacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.Red
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTesteGeral), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuTestaSelecionada), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPMenuConfigSerialPadrao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfigSerialAuxiliar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfigPadrao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCopiaAtalhos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroIPS)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBorderColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar"
        Me.btnGravar.Id = 19
        Me.btnGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnMenuTesteGeral
        '
        Me.btnMenuTesteGeral.Caption = "Testa Todas as Impressoras"
        Me.btnMenuTesteGeral.Id = 20
        Me.btnMenuTesteGeral.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuTesteGeral.Name = "btnMenuTesteGeral"
        '
        'btnMenuTestaSelecionada
        '
        Me.btnMenuTestaSelecionada.Caption = "Testa Impressora Selecionada"
        Me.btnMenuTestaSelecionada.Id = 21
        Me.btnMenuTestaSelecionada.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuTestaSelecionada.Name = "btnMenuTestaSelecionada"
        '
        'btnPMenuConfigSerialPadrao
        '
        Me.btnPMenuConfigSerialPadrao.Caption = "Configura Serial Padrão (Windows)"
        Me.btnPMenuConfigSerialPadrao.Id = 22
        Me.btnPMenuConfigSerialPadrao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnPMenuConfigSerialPadrao.Name = "btnPMenuConfigSerialPadrao"
        '
        'btnMenuConfigSerialAuxiliar
        '
        Me.btnMenuConfigSerialAuxiliar.Caption = "Configura Serial Auxiliar (Windows)"
        Me.btnMenuConfigSerialAuxiliar.Id = 23
        Me.btnMenuConfigSerialAuxiliar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnMenuConfigSerialAuxiliar.Name = "btnMenuConfigSerialAuxiliar"
        '
        'btnMenuConfigPadrao
        '
        Me.btnMenuConfigPadrao.Caption = "Recriar Configuração Padrão"
        Me.btnMenuConfigPadrao.Id = 28
        Me.btnMenuConfigPadrao.Name = "btnMenuConfigPadrao"
        '
        'btnMenuCopiaAtalhos
        '
        Me.btnMenuCopiaAtalhos.Caption = "Copiar Atalhos do Cadastro Para o Terminal"
        Me.btnMenuCopiaAtalhos.Id = 25
        Me.btnMenuCopiaAtalhos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnMenuCopiaAtalhos.Name = "btnMenuCopiaAtalhos"
        '
        'btnMenuCadastroIPS
        '
        Me.btnMenuCadastroIPS.Caption = "Cadastro de IPs"
        Me.btnMenuCadastroIPS.Id = 26
        Me.btnMenuCadastroIPS.Name = "btnMenuCadastroIPS"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 27
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Btn_MenuConfigPadrao
        '
        Me.Btn_MenuConfigPadrao.Caption = "Recriar Configuração Padrão"
        Me.Btn_MenuConfigPadrao.Id = 24
        Me.Btn_MenuConfigPadrao.Name = "Btn_MenuConfigPadrao"
        '
        'bmrMenu
        '
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnGravar, Me.btnMenuTesteGeral, Me.btnMenuTestaSelecionada, Me.btnPMenuConfigSerialPadrao, Me.btnMenuConfigSerialAuxiliar, Me.Btn_MenuConfigPadrao, Me.btnMenuCopiaAtalhos, Me.btnMenuCadastroIPS, Me.btnFim, Me.btnMenuConfigPadrao})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 29
        Me.bmrMenu.ShowCloseButton = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(792, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 566)
        Me.barDockControlBottom.Size = New System.Drawing.Size(792, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 529)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(792, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 529)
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
        'picImagemPadrao
        '
        Me.picImagemPadrao.Location = New System.Drawing.Point(16, 19)
        Me.picImagemPadrao.Name = "picImagemPadrao"
        Me.picImagemPadrao.Size = New System.Drawing.Size(95, 83)
        Me.picImagemPadrao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picImagemPadrao.TabIndex = 84
        Me.picImagemPadrao.TabStop = False
        '
        'picImagemAuxiliar
        '
        Me.picImagemAuxiliar.Location = New System.Drawing.Point(15, 19)
        Me.picImagemAuxiliar.Name = "picImagemAuxiliar"
        Me.picImagemAuxiliar.Size = New System.Drawing.Size(95, 83)
        Me.picImagemAuxiliar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picImagemAuxiliar.TabIndex = 85
        Me.picImagemAuxiliar.TabStop = False
        '
        'FRM_Configuracoes_Terminais
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbTop)
        Me.Controls.Add(Me.CbNome)
        Me.Controls.Add(Me.cbPortaColleter)
        Me.Controls.Add(Me.cbCanais)
        Me.Controls.Add(Me.xtabControl)
        Me.Controls.Add(Me.txtEnderecoParalela)
        Me.Controls.Add(Me.txtTempoDelay)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cbTerminal)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.cbModeloMT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRM_Configuracoes_Terminais"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Configuração de Terminais ::"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFechaConta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTransferir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtabControl.ResumeLayout(False)
        Me.tpGeral.ResumeLayout(False)
        Me.StiGroupBox4.ResumeLayout(False)
        Me.StiGroupBox4.PerformLayout()
        CType(Me.chkConferenciaFinalizacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk14DigitoMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntregarMesaZero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtalhoSemQuantidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAberturaTablita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPausaQtde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAtendente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbImpressora.ResumeLayout(False)
        Me.StiGroupBox15.ResumeLayout(False)
        Me.StiGroupBox15.PerformLayout()
        Me.StiGroupBox1.ResumeLayout(False)
        Me.StiGroupBox1.PerformLayout()
        CType(Me.chkExpandido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiGroupBox3.ResumeLayout(False)
        Me.StiGroupBox2.ResumeLayout(False)
        Me.StiGroupBox2.PerformLayout()
        CType(Me.chkAuxiliar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAtalho.ResumeLayout(False)
        Me.StiGroupBox5.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImagemPadrao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImagemAuxiliar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
