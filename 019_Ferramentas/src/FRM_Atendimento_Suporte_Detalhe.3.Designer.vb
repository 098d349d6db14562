Partial Class FRM_Atendimento_Suporte_Detalhe
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim StyleFormatCondition11 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Atendimento_Suporte_Detalhe))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPrograma = New Controles.TextoNumerico
        Me.txtRelease = New Controles.TextoNumerico
        Me.txtVersao = New Controles.TextoNumerico
        Me.txtTipoContato = New Controles.TextoNumerico
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCodigoAtendimentoInterno = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtEmail = New Controles.TextoNumerico
        Me.lblCodigoAtendimento = New System.Windows.Forms.Label
        Me.txtDataAtendimento = New System.Windows.Forms.Label
        Me.lblDataAtendimento = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblPrograma = New System.Windows.Forms.Label
        Me.lblModuloPrograma = New System.Windows.Forms.Label
        Me.lblRelease = New System.Windows.Forms.Label
        Me.lblVersao = New System.Windows.Forms.Label
        Me.chkTestouUltimaVersao = New DevExpress.XtraEditors.CheckEdit
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtProblema = New System.Windows.Forms.RichTextBox
        Me.lblSistemaOperacional = New System.Windows.Forms.Label
        Me.lblAccessPoint = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblMultiSerial = New System.Windows.Forms.Label
        Me.chkRede = New DevExpress.XtraEditors.CheckEdit
        Me.chkBandaLarga = New DevExpress.XtraEditors.CheckEdit
        Me.chkEnviaCaixa = New DevExpress.XtraEditors.CheckEdit
        Me.chkMultiLojas = New DevExpress.XtraEditors.CheckEdit
        Me.lblProblema = New System.Windows.Forms.Label
        Me.lblModeloECF = New System.Windows.Forms.Label
        Me.cbModeloECF = New Stimulsoft.Controls.StiComboBox
        Me.txtModeloECF = New Controles.TextoNumerico
        Me.cbImpressoraNaoFiscal = New Stimulsoft.Controls.StiComboBox
        Me.txtImpressoraNaoFiscal = New Controles.TextoNumerico
        Me.cbBancosSolicitados = New Stimulsoft.Controls.StiComboBox
        Me.lblBancosSolicitados = New System.Windows.Forms.Label
        Me.txtBancosSolicitados = New Controles.TextoNumerico
        Me.lblImpressoraNaoFiscal = New System.Windows.Forms.Label
        Me.cbModuloPrograma = New Stimulsoft.Controls.StiComboBox
        Me.cbMultiSerial = New Stimulsoft.Controls.StiComboBox
        Me.cbSistemaOperacional = New Stimulsoft.Controls.StiComboBox
        Me.cbAccessPoint = New Stimulsoft.Controls.StiComboBox
        Me.cbMicroTerminal = New Stimulsoft.Controls.StiComboBox
        Me.cbClassificacao = New Stimulsoft.Controls.StiComboBox
        Me.cbPrioridade = New Stimulsoft.Controls.StiComboBox
        Me.cbPessoaAtendida = New Stimulsoft.Controls.StiComboBox
        Me.txtPessoaAtendida = New Controles.TextoNumerico
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColDataSolicitacao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColSolicitante = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColSolicitacao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoExEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
        Me.RepositoryItemMemoEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.gbMaiorInformacao = New System.Windows.Forms.GroupBox
        Me.txtDataMaiorInfo = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtQuemSolicitouInfo = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.rtcMaioresInformacoes = New System.Windows.Forms.RichTextBox
        Me.gbSolucao = New System.Windows.Forms.GroupBox
        Me.txtReleaseSolucao = New Controles.TextoNumerico
        Me.txtResponsavelSolucao = New Controles.TextoNumerico
        Me.txtTipoSolucao = New Controles.TextoNumerico
        Me.txtVersaoSolucao = New Controles.TextoNumerico
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rtcSolucao = New System.Windows.Forms.RichTextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtDataSolucao = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkResolvido = New Stimulsoft.Controls.StiCheckBox
        Me.chkAbandonado = New DevExpress.XtraEditors.CheckEdit
        Me.txtCodigoAtendimento = New System.Windows.Forms.Label
        Me.txtRevenda = New System.Windows.Forms.Label
        Me.txtCliente = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.txtQuemAtendeu = New System.Windows.Forms.Label
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuFinalizaAtendimento = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuGravaAtendimento = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuMaiorInformacao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCarregaMaiorInformacao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuSolucionaProblema = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl5 = New DevExpress.XtraBars.BarDockControl
        Me.PbMenuRelatórios_Comparativo_Vendas_Promo = New DevExpress.XtraBars.BarButtonItem
        Me.PbMenuRelatórios_Crescimento_Anual = New DevExpress.XtraBars.BarButtonItem
        Me.PbMenuRelatórios_Lucro_Promocional = New DevExpress.XtraBars.BarButtonItem
        Me.PbMenuRelatórios_Listagem_inventário = New DevExpress.XtraBars.BarButtonItem
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblBarraTempo = New System.Windows.Forms.Label
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkTestouUltimaVersao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.chkRede.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBandaLarga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnviaCaixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMultiLojas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMaiorInformacao.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.gbSolucao.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.chkAbandonado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GridControl1)
        Me.Panel1.Controls.Add(Me.gbMaiorInformacao)
        Me.Panel1.Controls.Add(Me.gbSolucao)
        Me.Panel1.Location = New System.Drawing.Point(8, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 672)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtPrograma)
        Me.GroupBox1.Controls.Add(Me.txtRelease)
        Me.GroupBox1.Controls.Add(Me.txtVersao)
        Me.GroupBox1.Controls.Add(Me.txtTipoContato)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtCodigoAtendimentoInterno)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lblEmail)
        Me.GroupBox1.Controls.Add(Me.txtEmail)
        Me.GroupBox1.Controls.Add(Me.lblCodigoAtendimento)
        Me.GroupBox1.Controls.Add(Me.txtDataAtendimento)
        Me.GroupBox1.Controls.Add(Me.lblDataAtendimento)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblPrograma)
        Me.GroupBox1.Controls.Add(Me.lblModuloPrograma)
        Me.GroupBox1.Controls.Add(Me.lblRelease)
        Me.GroupBox1.Controls.Add(Me.lblVersao)
        Me.GroupBox1.Controls.Add(Me.chkTestouUltimaVersao)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.lblSistemaOperacional)
        Me.GroupBox1.Controls.Add(Me.lblAccessPoint)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblMultiSerial)
        Me.GroupBox1.Controls.Add(Me.chkRede)
        Me.GroupBox1.Controls.Add(Me.chkBandaLarga)
        Me.GroupBox1.Controls.Add(Me.chkEnviaCaixa)
        Me.GroupBox1.Controls.Add(Me.chkMultiLojas)
        Me.GroupBox1.Controls.Add(Me.lblProblema)
        Me.GroupBox1.Controls.Add(Me.lblModeloECF)
        Me.GroupBox1.Controls.Add(Me.cbModeloECF)
        Me.GroupBox1.Controls.Add(Me.txtModeloECF)
        Me.GroupBox1.Controls.Add(Me.cbImpressoraNaoFiscal)
        Me.GroupBox1.Controls.Add(Me.txtImpressoraNaoFiscal)
        Me.GroupBox1.Controls.Add(Me.cbBancosSolicitados)
        Me.GroupBox1.Controls.Add(Me.lblBancosSolicitados)
        Me.GroupBox1.Controls.Add(Me.txtBancosSolicitados)
        Me.GroupBox1.Controls.Add(Me.lblImpressoraNaoFiscal)
        Me.GroupBox1.Controls.Add(Me.cbModuloPrograma)
        Me.GroupBox1.Controls.Add(Me.cbMultiSerial)
        Me.GroupBox1.Controls.Add(Me.cbSistemaOperacional)
        Me.GroupBox1.Controls.Add(Me.cbAccessPoint)
        Me.GroupBox1.Controls.Add(Me.cbMicroTerminal)
        Me.GroupBox1.Controls.Add(Me.cbClassificacao)
        Me.GroupBox1.Controls.Add(Me.cbPrioridade)
        Me.GroupBox1.Controls.Add(Me.cbPessoaAtendida)
        Me.GroupBox1.Controls.Add(Me.txtPessoaAtendida)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(544, 656)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Detalhes do Atendimento"
        '
        'txtPrograma
        '
        Me.txtPrograma.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPrograma.BackColor = System.Drawing.Color.White
        Me.txtPrograma.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPrograma.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPrograma.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtPrograma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrograma.ForeColor = System.Drawing.Color.Navy
        Me.txtPrograma.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtPrograma.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Regular
        Me.txtPrograma.Location = New System.Drawing.Point(16, 112)
        Me.txtPrograma.MaxLength = 2
        Me.txtPrograma.Name = "txtPrograma"
        Me.txtPrograma.ReadOnly = True
        Me.txtPrograma.Size = New System.Drawing.Size(248, 20)
        Me.txtPrograma.TabIndex = 7
        Me.txtPrograma.TabStop = False
        Me.txtPrograma.Text = "PRIRIRO MISTER CHEF.NET"
        '
        'txtRelease
        '
        Me.txtRelease.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtRelease.BackColor = System.Drawing.Color.White
        Me.txtRelease.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtRelease.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtRelease.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtRelease.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRelease.ForeColor = System.Drawing.Color.Navy
        Me.txtRelease.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtRelease.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Regular
        Me.txtRelease.Location = New System.Drawing.Point(144, 152)
        Me.txtRelease.MaxLength = 2
        Me.txtRelease.Name = "txtRelease"
        Me.txtRelease.ReadOnly = True
        Me.txtRelease.Size = New System.Drawing.Size(120, 20)
        Me.txtRelease.TabIndex = 10
        Me.txtRelease.TabStop = False
        Me.txtRelease.Text = "20"
        '
        'txtVersao
        '
        Me.txtVersao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtVersao.BackColor = System.Drawing.Color.White
        Me.txtVersao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtVersao.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtVersao.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtVersao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersao.ForeColor = System.Drawing.Color.Navy
        Me.txtVersao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtVersao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Regular
        Me.txtVersao.Location = New System.Drawing.Point(16, 152)
        Me.txtVersao.MaxLength = 2
        Me.txtVersao.Name = "txtVersao"
        Me.txtVersao.ReadOnly = True
        Me.txtVersao.Size = New System.Drawing.Size(112, 20)
        Me.txtVersao.TabIndex = 9
        Me.txtVersao.TabStop = False
        Me.txtVersao.Text = "01"
        '
        'txtTipoContato
        '
        Me.txtTipoContato.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtTipoContato.BackColor = System.Drawing.Color.White
        Me.txtTipoContato.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTipoContato.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtTipoContato.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtTipoContato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoContato.ForeColor = System.Drawing.Color.Navy
        Me.txtTipoContato.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtTipoContato.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Regular
        Me.txtTipoContato.Location = New System.Drawing.Point(144, 72)
        Me.txtTipoContato.MaxLength = 50
        Me.txtTipoContato.Name = "txtTipoContato"
        Me.txtTipoContato.ReadOnly = True
        Me.txtTipoContato.Size = New System.Drawing.Size(120, 20)
        Me.txtTipoContato.TabIndex = 5
        Me.txtTipoContato.TabStop = False
        Me.txtTipoContato.Text = "VISITA"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(144, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 12)
        Me.Label3.TabIndex = 292
        Me.Label3.Text = "Tipo Comunicacao"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoAtendimentoInterno
        '
        Me.txtCodigoAtendimentoInterno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtCodigoAtendimentoInterno.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoAtendimentoInterno.Location = New System.Drawing.Point(123, 24)
        Me.txtCodigoAtendimentoInterno.Name = "txtCodigoAtendimentoInterno"
        Me.txtCodigoAtendimentoInterno.Size = New System.Drawing.Size(96, 20)
        Me.txtCodigoAtendimentoInterno.TabIndex = 1
        Me.txtCodigoAtendimentoInterno.Text = "19705"
        Me.txtCodigoAtendimentoInterno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 608)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 12)
        Me.Label6.TabIndex = 290
        Me.Label6.Text = "Classificacao"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(288, 608)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 12)
        Me.Label7.TabIndex = 291
        Me.Label7.Text = "Prioridade"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmail
        '
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmail.Location = New System.Drawing.Point(288, 56)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(72, 12)
        Me.lblEmail.TabIndex = 270
        Me.lblEmail.Text = "Email"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtEmail.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtEmail.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Navy
        Me.txtEmail.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtEmail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Regular
        Me.txtEmail.Location = New System.Drawing.Point(288, 72)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ReadOnly = True
        Me.txtEmail.Size = New System.Drawing.Size(240, 20)
        Me.txtEmail.TabIndex = 6
        Me.txtEmail.Text = "FULANO@EMPRESA.EXAMPLE"
        '
        'lblCodigoAtendimento
        '
        Me.lblCodigoAtendimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoAtendimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoAtendimento.Location = New System.Drawing.Point(16, 24)
        Me.lblCodigoAtendimento.Name = "lblCodigoAtendimento"
        Me.lblCodigoAtendimento.Size = New System.Drawing.Size(112, 20)
        Me.lblCodigoAtendimento.TabIndex = 0
        Me.lblCodigoAtendimento.Text = "Codigo Atendimento:"
        Me.lblCodigoAtendimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAtendimento
        '
        Me.txtDataAtendimento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtDataAtendimento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtendimento.Location = New System.Drawing.Point(384, 24)
        Me.txtDataAtendimento.Name = "txtDataAtendimento"
        Me.txtDataAtendimento.Size = New System.Drawing.Size(88, 20)
        Me.txtDataAtendimento.TabIndex = 3
        Me.txtDataAtendimento.Text = "10/10/2005"
        Me.txtDataAtendimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataAtendimento
        '
        Me.lblDataAtendimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtendimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtendimento.Location = New System.Drawing.Point(288, 24)
        Me.lblDataAtendimento.Name = "lblDataAtendimento"
        Me.lblDataAtendimento.Size = New System.Drawing.Size(112, 20)
        Me.lblDataAtendimento.TabIndex = 2
        Me.lblDataAtendimento.Text = "Data Atendimento:"
        Me.lblDataAtendimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 12)
        Me.Label2.TabIndex = 236
        Me.Label2.Text = "Pessoa Atendida"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPrograma
        '
        Me.lblPrograma.BackColor = System.Drawing.Color.Transparent
        Me.lblPrograma.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrograma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrograma.Location = New System.Drawing.Point(16, 96)
        Me.lblPrograma.Name = "lblPrograma"
        Me.lblPrograma.Size = New System.Drawing.Size(72, 12)
        Me.lblPrograma.TabIndex = 180
        Me.lblPrograma.Text = "Programa"
        Me.lblPrograma.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblModuloPrograma
        '
        Me.lblModuloPrograma.BackColor = System.Drawing.Color.Transparent
        Me.lblModuloPrograma.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModuloPrograma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblModuloPrograma.Location = New System.Drawing.Point(288, 96)
        Me.lblModuloPrograma.Name = "lblModuloPrograma"
        Me.lblModuloPrograma.Size = New System.Drawing.Size(120, 12)
        Me.lblModuloPrograma.TabIndex = 191
        Me.lblModuloPrograma.Text = "Modulo do Programa"
        Me.lblModuloPrograma.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRelease
        '
        Me.lblRelease.BackColor = System.Drawing.Color.Transparent
        Me.lblRelease.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelease.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRelease.Location = New System.Drawing.Point(144, 136)
        Me.lblRelease.Name = "lblRelease"
        Me.lblRelease.Size = New System.Drawing.Size(56, 12)
        Me.lblRelease.TabIndex = 195
        Me.lblRelease.Text = "Release"
        Me.lblRelease.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVersao
        '
        Me.lblVersao.BackColor = System.Drawing.Color.Transparent
        Me.lblVersao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersao.Location = New System.Drawing.Point(16, 136)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Size = New System.Drawing.Size(88, 12)
        Me.lblVersao.TabIndex = 193
        Me.lblVersao.Text = "Versao"
        Me.lblVersao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkTestouUltimaVersao
        '
        Me.chkTestouUltimaVersao.EditValue = True
        Me.chkTestouUltimaVersao.Location = New System.Drawing.Point(286, 153)
        Me.chkTestouUltimaVersao.Name = "chkTestouUltimaVersao"
        Me.chkTestouUltimaVersao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkTestouUltimaVersao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkTestouUltimaVersao.Properties.Appearance.Options.UseFont = True
        Me.chkTestouUltimaVersao.Properties.Appearance.Options.UseForeColor = True
        Me.chkTestouUltimaVersao.Properties.Caption = "Testou com a ultima versao  ???"
        Me.chkTestouUltimaVersao.Size = New System.Drawing.Size(200, 19)
        Me.chkTestouUltimaVersao.TabIndex = 11
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txtProblema)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 199)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(512, 112)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        '
        'txtProblema
        '
        Me.txtProblema.Anchor = CType((((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.txtProblema.BackColor = System.Drawing.Color.White
        Me.txtProblema.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtProblema.ForeColor = System.Drawing.Color.Navy
        Me.txtProblema.Location = New System.Drawing.Point(1, 6)
        Me.txtProblema.MaxLength = 10000
        Me.txtProblema.Name = "txtProblema"
        Me.txtProblema.Size = New System.Drawing.Size(508, 104)
        Me.txtProblema.TabIndex = 0
        Me.txtProblema.Text = ""
        '
        'lblSistemaOperacional
        '
        Me.lblSistemaOperacional.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSistemaOperacional.BackColor = System.Drawing.Color.Transparent
        Me.lblSistemaOperacional.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSistemaOperacional.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSistemaOperacional.Location = New System.Drawing.Point(16, 320)
        Me.lblSistemaOperacional.Name = "lblSistemaOperacional"
        Me.lblSistemaOperacional.Size = New System.Drawing.Size(120, 12)
        Me.lblSistemaOperacional.TabIndex = 208
        Me.lblSistemaOperacional.Text = "Sistema Operacional"
        Me.lblSistemaOperacional.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAccessPoint
        '
        Me.lblAccessPoint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAccessPoint.BackColor = System.Drawing.Color.Transparent
        Me.lblAccessPoint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccessPoint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccessPoint.Location = New System.Drawing.Point(288, 360)
        Me.lblAccessPoint.Name = "lblAccessPoint"
        Me.lblAccessPoint.Size = New System.Drawing.Size(80, 12)
        Me.lblAccessPoint.TabIndex = 215
        Me.lblAccessPoint.Text = "Access Point"
        Me.lblAccessPoint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(288, 320)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 12)
        Me.Label1.TabIndex = 217
        Me.Label1.Text = "Micro Terminal"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMultiSerial
        '
        Me.lblMultiSerial.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMultiSerial.BackColor = System.Drawing.Color.Transparent
        Me.lblMultiSerial.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMultiSerial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMultiSerial.Location = New System.Drawing.Point(16, 360)
        Me.lblMultiSerial.Name = "lblMultiSerial"
        Me.lblMultiSerial.Size = New System.Drawing.Size(80, 12)
        Me.lblMultiSerial.TabIndex = 211
        Me.lblMultiSerial.Text = "Multi Serial"
        Me.lblMultiSerial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkRede
        '
        Me.chkRede.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkRede.Location = New System.Drawing.Point(16, 408)
        Me.chkRede.Name = "chkRede"
        Me.chkRede.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkRede.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkRede.Properties.Appearance.Options.UseFont = True
        Me.chkRede.Properties.Appearance.Options.UseForeColor = True
        Me.chkRede.Properties.Caption = "Rede ?"
        Me.chkRede.Size = New System.Drawing.Size(64, 19)
        Me.chkRede.TabIndex = 16
        '
        'chkBandaLarga
        '
        Me.chkBandaLarga.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkBandaLarga.Location = New System.Drawing.Point(152, 408)
        Me.chkBandaLarga.Name = "chkBandaLarga"
        Me.chkBandaLarga.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBandaLarga.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBandaLarga.Properties.Appearance.Options.UseFont = True
        Me.chkBandaLarga.Properties.Appearance.Options.UseForeColor = True
        Me.chkBandaLarga.Properties.Caption = "Banda Larga ?"
        Me.chkBandaLarga.Size = New System.Drawing.Size(112, 19)
        Me.chkBandaLarga.TabIndex = 17
        '
        'chkEnviaCaixa
        '
        Me.chkEnviaCaixa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkEnviaCaixa.Location = New System.Drawing.Point(432, 408)
        Me.chkEnviaCaixa.Name = "chkEnviaCaixa"
        Me.chkEnviaCaixa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkEnviaCaixa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkEnviaCaixa.Properties.Appearance.Options.UseFont = True
        Me.chkEnviaCaixa.Properties.Appearance.Options.UseForeColor = True
        Me.chkEnviaCaixa.Properties.Caption = "Envia Caixa ?"
        Me.chkEnviaCaixa.Size = New System.Drawing.Size(96, 19)
        Me.chkEnviaCaixa.TabIndex = 19
        '
        'chkMultiLojas
        '
        Me.chkMultiLojas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkMultiLojas.Location = New System.Drawing.Point(288, 408)
        Me.chkMultiLojas.Name = "chkMultiLojas"
        Me.chkMultiLojas.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkMultiLojas.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkMultiLojas.Properties.Appearance.Options.UseFont = True
        Me.chkMultiLojas.Properties.Appearance.Options.UseForeColor = True
        Me.chkMultiLojas.Properties.Caption = "Multilojas ?"
        Me.chkMultiLojas.Size = New System.Drawing.Size(88, 19)
        Me.chkMultiLojas.TabIndex = 18
        '
        'lblProblema
        '
        Me.lblProblema.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProblema.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProblema.Location = New System.Drawing.Point(16, 184)
        Me.lblProblema.Name = "lblProblema"
        Me.lblProblema.Size = New System.Drawing.Size(128, 12)
        Me.lblProblema.TabIndex = 177
        Me.lblProblema.Text = "Descricao do Problema"
        Me.lblProblema.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblModeloECF
        '
        Me.lblModeloECF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblModeloECF.BackColor = System.Drawing.Color.Transparent
        Me.lblModeloECF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModeloECF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblModeloECF.Location = New System.Drawing.Point(16, 437)
        Me.lblModeloECF.Name = "lblModeloECF"
        Me.lblModeloECF.Size = New System.Drawing.Size(144, 12)
        Me.lblModeloECF.TabIndex = 203
        Me.lblModeloECF.Text = "Modelo ECF"
        Me.lblModeloECF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbModeloECF
        '
        Me.cbModeloECF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbModeloECF.BackColor = System.Drawing.Color.White
        Me.cbModeloECF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbModeloECF.ForeColor = System.Drawing.Color.Navy
        Me.cbModeloECF.Location = New System.Drawing.Point(16, 453)
        Me.cbModeloECF.MaxLength = 2
        Me.cbModeloECF.Name = "cbModeloECF"
        Me.cbModeloECF.Size = New System.Drawing.Size(240, 21)
        Me.cbModeloECF.TabIndex = 20
        '
        'txtModeloECF
        '
        Me.txtModeloECF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtModeloECF.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtModeloECF.BackColor = System.Drawing.Color.White
        Me.txtModeloECF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtModeloECF.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtModeloECF.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtModeloECF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeloECF.ForeColor = System.Drawing.Color.Navy
        Me.txtModeloECF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtModeloECF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Regular
        Me.txtModeloECF.Location = New System.Drawing.Point(288, 440)
        Me.txtModeloECF.MaxLength = 255
        Me.txtModeloECF.Multiline = True
        Me.txtModeloECF.Name = "txtModeloECF"
        Me.txtModeloECF.ReadOnly = True
        Me.txtModeloECF.Size = New System.Drawing.Size(240, 48)
        Me.txtModeloECF.TabIndex = 21
        Me.txtModeloECF.Text = "MECAF TH LPT1; CITZEN 270 LPT1"
        '
        'cbImpressoraNaoFiscal
        '
        Me.cbImpressoraNaoFiscal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbImpressoraNaoFiscal.BackColor = System.Drawing.Color.White
        Me.cbImpressoraNaoFiscal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbImpressoraNaoFiscal.ForeColor = System.Drawing.Color.Navy
        Me.cbImpressoraNaoFiscal.Location = New System.Drawing.Point(16, 509)
        Me.cbImpressoraNaoFiscal.MaxLength = 2
        Me.cbImpressoraNaoFiscal.Name = "cbImpressoraNaoFiscal"
        Me.cbImpressoraNaoFiscal.Size = New System.Drawing.Size(240, 21)
        Me.cbImpressoraNaoFiscal.TabIndex = 22
        '
        'txtImpressoraNaoFiscal
        '
        Me.txtImpressoraNaoFiscal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtImpressoraNaoFiscal.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtImpressoraNaoFiscal.BackColor = System.Drawing.Color.White
        Me.txtImpressoraNaoFiscal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtImpressoraNaoFiscal.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtImpressoraNaoFiscal.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtImpressoraNaoFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpressoraNaoFiscal.ForeColor = System.Drawing.Color.Navy
        Me.txtImpressoraNaoFiscal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtImpressoraNaoFiscal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Regular
        Me.txtImpressoraNaoFiscal.Location = New System.Drawing.Point(288, 496)
        Me.txtImpressoraNaoFiscal.MaxLength = 255
        Me.txtImpressoraNaoFiscal.Multiline = True
        Me.txtImpressoraNaoFiscal.Name = "txtImpressoraNaoFiscal"
        Me.txtImpressoraNaoFiscal.ReadOnly = True
        Me.txtImpressoraNaoFiscal.Size = New System.Drawing.Size(240, 48)
        Me.txtImpressoraNaoFiscal.TabIndex = 23
        Me.txtImpressoraNaoFiscal.Text = "MECAF TH LPT1; CITZEN 270 LPT1"
        '
        'cbBancosSolicitados
        '
        Me.cbBancosSolicitados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbBancosSolicitados.BackColor = System.Drawing.Color.White
        Me.cbBancosSolicitados.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBancosSolicitados.ForeColor = System.Drawing.Color.Navy
        Me.cbBancosSolicitados.Location = New System.Drawing.Point(16, 565)
        Me.cbBancosSolicitados.MaxLength = 2
        Me.cbBancosSolicitados.Name = "cbBancosSolicitados"
        Me.cbBancosSolicitados.Size = New System.Drawing.Size(240, 21)
        Me.cbBancosSolicitados.TabIndex = 24
        '
        'lblBancosSolicitados
        '
        Me.lblBancosSolicitados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblBancosSolicitados.BackColor = System.Drawing.Color.Transparent
        Me.lblBancosSolicitados.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBancosSolicitados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBancosSolicitados.Location = New System.Drawing.Point(16, 549)
        Me.lblBancosSolicitados.Name = "lblBancosSolicitados"
        Me.lblBancosSolicitados.Size = New System.Drawing.Size(144, 12)
        Me.lblBancosSolicitados.TabIndex = 203
        Me.lblBancosSolicitados.Text = "Arquivos Solicitados"
        Me.lblBancosSolicitados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBancosSolicitados
        '
        Me.txtBancosSolicitados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtBancosSolicitados.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBancosSolicitados.BackColor = System.Drawing.Color.White
        Me.txtBancosSolicitados.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtBancosSolicitados.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBancosSolicitados.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtBancosSolicitados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBancosSolicitados.ForeColor = System.Drawing.Color.Navy
        Me.txtBancosSolicitados.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBancosSolicitados.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Regular
        Me.txtBancosSolicitados.Location = New System.Drawing.Point(288, 552)
        Me.txtBancosSolicitados.MaxLength = 255
        Me.txtBancosSolicitados.Multiline = True
        Me.txtBancosSolicitados.Name = "txtBancosSolicitados"
        Me.txtBancosSolicitados.ReadOnly = True
        Me.txtBancosSolicitados.Size = New System.Drawing.Size(240, 48)
        Me.txtBancosSolicitados.TabIndex = 25
        Me.txtBancosSolicitados.Text = "MECAF TH LPT1; CITZEN 270 LPT1"
        '
        'lblImpressoraNaoFiscal
        '
        Me.lblImpressoraNaoFiscal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblImpressoraNaoFiscal.BackColor = System.Drawing.Color.Transparent
        Me.lblImpressoraNaoFiscal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImpressoraNaoFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblImpressoraNaoFiscal.Location = New System.Drawing.Point(16, 493)
        Me.lblImpressoraNaoFiscal.Name = "lblImpressoraNaoFiscal"
        Me.lblImpressoraNaoFiscal.Size = New System.Drawing.Size(144, 12)
        Me.lblImpressoraNaoFiscal.TabIndex = 203
        Me.lblImpressoraNaoFiscal.Text = "Impressoras Nao Fiscal"
        Me.lblImpressoraNaoFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbModuloPrograma
        '
        Me.cbModuloPrograma.BackColor = System.Drawing.Color.White
        Me.cbModuloPrograma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbModuloPrograma.ForeColor = System.Drawing.Color.Navy
        Me.cbModuloPrograma.Location = New System.Drawing.Point(288, 112)
        Me.cbModuloPrograma.MaxLength = 2
        Me.cbModuloPrograma.Name = "cbModuloPrograma"
        Me.cbModuloPrograma.Size = New System.Drawing.Size(240, 21)
        Me.cbModuloPrograma.TabIndex = 8
        '
        'cbMultiSerial
        '
        Me.cbMultiSerial.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbMultiSerial.BackColor = System.Drawing.Color.White
        Me.cbMultiSerial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMultiSerial.ForeColor = System.Drawing.Color.Navy
        Me.cbMultiSerial.Location = New System.Drawing.Point(16, 376)
        Me.cbMultiSerial.MaxLength = 2
        Me.cbMultiSerial.Name = "cbMultiSerial"
        Me.cbMultiSerial.Size = New System.Drawing.Size(240, 21)
        Me.cbMultiSerial.TabIndex = 14
        '
        'cbSistemaOperacional
        '
        Me.cbSistemaOperacional.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbSistemaOperacional.BackColor = System.Drawing.Color.White
        Me.cbSistemaOperacional.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSistemaOperacional.ForeColor = System.Drawing.Color.Navy
        Me.cbSistemaOperacional.Location = New System.Drawing.Point(16, 336)
        Me.cbSistemaOperacional.MaxLength = 2
        Me.cbSistemaOperacional.Name = "cbSistemaOperacional"
        Me.cbSistemaOperacional.Size = New System.Drawing.Size(240, 21)
        Me.cbSistemaOperacional.TabIndex = 12
        '
        'cbAccessPoint
        '
        Me.cbAccessPoint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbAccessPoint.BackColor = System.Drawing.Color.White
        Me.cbAccessPoint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAccessPoint.ForeColor = System.Drawing.Color.Navy
        Me.cbAccessPoint.Location = New System.Drawing.Point(288, 376)
        Me.cbAccessPoint.MaxLength = 2
        Me.cbAccessPoint.Name = "cbAccessPoint"
        Me.cbAccessPoint.Size = New System.Drawing.Size(240, 21)
        Me.cbAccessPoint.TabIndex = 15
        '
        'cbMicroTerminal
        '
        Me.cbMicroTerminal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbMicroTerminal.BackColor = System.Drawing.Color.White
        Me.cbMicroTerminal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMicroTerminal.ForeColor = System.Drawing.Color.Navy
        Me.cbMicroTerminal.Location = New System.Drawing.Point(288, 336)
        Me.cbMicroTerminal.MaxLength = 2
        Me.cbMicroTerminal.Name = "cbMicroTerminal"
        Me.cbMicroTerminal.Size = New System.Drawing.Size(240, 21)
        Me.cbMicroTerminal.TabIndex = 13
        '
        'cbClassificacao
        '
        Me.cbClassificacao.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbClassificacao.BackColor = System.Drawing.Color.White
        Me.cbClassificacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbClassificacao.ForeColor = System.Drawing.Color.Navy
        Me.cbClassificacao.Location = New System.Drawing.Point(16, 624)
        Me.cbClassificacao.MaxLength = 2
        Me.cbClassificacao.Name = "cbClassificacao"
        Me.cbClassificacao.Size = New System.Drawing.Size(240, 21)
        Me.cbClassificacao.TabIndex = 26
        '
        'cbPrioridade
        '
        Me.cbPrioridade.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbPrioridade.BackColor = System.Drawing.Color.White
        Me.cbPrioridade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPrioridade.ForeColor = System.Drawing.Color.Navy
        Me.cbPrioridade.Location = New System.Drawing.Point(288, 624)
        Me.cbPrioridade.MaxLength = 2
        Me.cbPrioridade.Name = "cbPrioridade"
        Me.cbPrioridade.Size = New System.Drawing.Size(240, 21)
        Me.cbPrioridade.TabIndex = 27
        '
        'cbPessoaAtendida
        '
        Me.cbPessoaAtendida.BackColor = System.Drawing.Color.White
        Me.cbPessoaAtendida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPessoaAtendida.ForeColor = System.Drawing.Color.Navy
        Me.cbPessoaAtendida.Location = New System.Drawing.Point(16, 72)
        Me.cbPessoaAtendida.MaxLength = 2
        Me.cbPessoaAtendida.Name = "cbPessoaAtendida"
        Me.cbPessoaAtendida.Size = New System.Drawing.Size(112, 21)
        Me.cbPessoaAtendida.TabIndex = 4
        '
        'txtPessoaAtendida
        '
        Me.txtPessoaAtendida.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPessoaAtendida.BackColor = System.Drawing.Color.White
        Me.txtPessoaAtendida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPessoaAtendida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPessoaAtendida.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtPessoaAtendida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPessoaAtendida.ForeColor = System.Drawing.Color.Navy
        Me.txtPessoaAtendida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtPessoaAtendida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Regular
        Me.txtPessoaAtendida.Location = New System.Drawing.Point(16, 72)
        Me.txtPessoaAtendida.MaxLength = 100
        Me.txtPessoaAtendida.Name = "txtPessoaAtendida"
        Me.txtPessoaAtendida.Size = New System.Drawing.Size(112, 20)
        Me.txtPessoaAtendida.TabIndex = 1
        Me.txtPessoaAtendida.Text = "FULANO"
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(560, 312)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoExEdit2, Me.RepositoryItemMemoEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(430, 351)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView4})
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView1.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridView1.AppearancePrint.EvenRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.AppearancePrint.FilterPanel.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.FilterPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.Black
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.GroupRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridView1.AppearancePrint.GroupRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.AppearancePrint.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.HeaderPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridView1.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.Lines.BorderColor = System.Drawing.Color.Black
        Me.GridView1.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.Lines.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView1.AppearancePrint.Lines.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.Lines.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.OddRow.BorderColor = System.Drawing.Color.Black
        Me.GridView1.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView1.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView1.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.OddRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView1.AppearancePrint.OddRow.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.GridView1.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridView1.AppearancePrint.OddRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.Preview.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.Preview.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.Preview.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.Row.BorderColor = System.Drawing.Color.Black
        Me.GridView1.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.AppearancePrint.Row.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.Row.Options.UseBorderColor = True
        Me.GridView1.AppearancePrint.Row.Options.UseFont = True
        Me.GridView1.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridView1.AppearancePrint.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColDataSolicitacao, Me.ColCodigo, Me.ColSolicitante, Me.ColSolicitacao})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        StyleFormatCondition11.Appearance.Options.UseTextOptions = True
        StyleFormatCondition11.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition11})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Maiores Informacoes"
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "Style3D"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColDataSolicitacao, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'ColDataSolicitacao
        '
        Me.ColDataSolicitacao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataSolicitacao.AppearanceCell.Options.UseForeColor = True
        Me.ColDataSolicitacao.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataSolicitacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataSolicitacao.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColDataSolicitacao.AppearanceHeader.Options.UseForeColor = True
        Me.ColDataSolicitacao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataSolicitacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataSolicitacao.Caption = "Data Solicitacao"
        Me.ColDataSolicitacao.FieldName = "Data Solicitacao"
        Me.ColDataSolicitacao.Name = "ColDataSolicitacao"
        Me.ColDataSolicitacao.OptionsColumn.AllowEdit = False
        Me.ColDataSolicitacao.OptionsColumn.AllowFocus = False
        Me.ColDataSolicitacao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataSolicitacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataSolicitacao.OptionsColumn.ReadOnly = True
        Me.ColDataSolicitacao.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColDataSolicitacao.Width = 120
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigo.AppearanceCell.Options.UseForeColor = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigo.AppearanceHeader.Options.UseForeColor = True
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Codigo"
        Me.ColCodigo.FieldName = "Código Maior Info"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 0
        Me.ColCodigo.Width = 99
        '
        'ColSolicitante
        '
        Me.ColSolicitante.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColSolicitante.AppearanceCell.Options.UseForeColor = True
        Me.ColSolicitante.AppearanceCell.Options.UseTextOptions = True
        Me.ColSolicitante.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSolicitante.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColSolicitante.AppearanceHeader.Options.UseForeColor = True
        Me.ColSolicitante.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSolicitante.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSolicitante.Caption = "Solicitante"
        Me.ColSolicitante.FieldName = "Quem Solicitou"
        Me.ColSolicitante.Name = "ColSolicitante"
        Me.ColSolicitante.OptionsColumn.AllowEdit = False
        Me.ColSolicitante.OptionsColumn.AllowFocus = False
        Me.ColSolicitante.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSolicitante.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSolicitante.OptionsColumn.ReadOnly = True
        Me.ColSolicitante.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColSolicitante.Visible = True
        Me.ColSolicitante.VisibleIndex = 1
        Me.ColSolicitante.Width = 152
        '
        'ColSolicitacao
        '
        Me.ColSolicitacao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColSolicitacao.AppearanceCell.Options.UseForeColor = True
        Me.ColSolicitacao.AppearanceCell.Options.UseTextOptions = True
        Me.ColSolicitacao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSolicitacao.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColSolicitacao.AppearanceHeader.Options.UseForeColor = True
        Me.ColSolicitacao.AppearanceHeader.Options.UseTextOptions = True
        Me.ColSolicitacao.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColSolicitacao.Caption = "Solicitacao"
        Me.ColSolicitacao.FieldName = "Solicitacao"
        Me.ColSolicitacao.Name = "ColSolicitacao"
        Me.ColSolicitacao.OptionsColumn.AllowEdit = False
        Me.ColSolicitacao.OptionsColumn.AllowFocus = False
        Me.ColSolicitacao.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSolicitacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSolicitacao.OptionsColumn.ReadOnly = True
        Me.ColSolicitacao.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.[Like]
        Me.ColSolicitacao.Visible = True
        Me.ColSolicitacao.VisibleIndex = 2
        Me.ColSolicitacao.Width = 177
        '
        'RepositoryItemMemoExEdit2
        '
        Me.RepositoryItemMemoExEdit2.AutoHeight = False
        Me.RepositoryItemMemoExEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit2.Name = "RepositoryItemMemoExEdit2"
        Me.RepositoryItemMemoExEdit2.ReadOnly = True
        Me.RepositoryItemMemoExEdit2.ShowIcon = False
        '
        'RepositoryItemMemoEdit2
        '
        Me.RepositoryItemMemoEdit2.Name = "RepositoryItemMemoEdit2"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl1
        Me.GridView4.Name = "GridView4"
        '
        'gbMaiorInformacao
        '
        Me.gbMaiorInformacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.gbMaiorInformacao.Controls.Add(Me.txtDataMaiorInfo)
        Me.gbMaiorInformacao.Controls.Add(Me.Label13)
        Me.gbMaiorInformacao.Controls.Add(Me.txtQuemSolicitouInfo)
        Me.gbMaiorInformacao.Controls.Add(Me.Label11)
        Me.gbMaiorInformacao.Controls.Add(Me.GroupBox5)
        Me.gbMaiorInformacao.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gbMaiorInformacao.Location = New System.Drawing.Point(560, 8)
        Me.gbMaiorInformacao.Name = "gbMaiorInformacao"
        Me.gbMaiorInformacao.Size = New System.Drawing.Size(430, 296)
        Me.gbMaiorInformacao.TabIndex = 5
        Me.gbMaiorInformacao.TabStop = False
        Me.gbMaiorInformacao.Text = " Maiores Informacoes"
        '
        'txtDataMaiorInfo
        '
        Me.txtDataMaiorInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtDataMaiorInfo.ForeColor = System.Drawing.Color.Navy
        Me.txtDataMaiorInfo.Location = New System.Drawing.Point(312, 24)
        Me.txtDataMaiorInfo.Name = "txtDataMaiorInfo"
        Me.txtDataMaiorInfo.Size = New System.Drawing.Size(80, 20)
        Me.txtDataMaiorInfo.TabIndex = 13
        Me.txtDataMaiorInfo.Text = "10/10/2005"
        Me.txtDataMaiorInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(224, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 20)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Data Solicitacao:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQuemSolicitouInfo
        '
        Me.txtQuemSolicitouInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtQuemSolicitouInfo.ForeColor = System.Drawing.Color.Navy
        Me.txtQuemSolicitouInfo.Location = New System.Drawing.Point(96, 24)
        Me.txtQuemSolicitouInfo.Name = "txtQuemSolicitouInfo"
        Me.txtQuemSolicitouInfo.Size = New System.Drawing.Size(120, 20)
        Me.txtQuemSolicitouInfo.TabIndex = 11
        Me.txtQuemSolicitouInfo.Text = "FULANO"
        Me.txtQuemSolicitouInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(16, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 20)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Quem Solicitou:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.rtcMaioresInformacoes)
        Me.GroupBox5.Location = New System.Drawing.Point(15, 57)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(400, 224)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'rtcMaioresInformacoes
        '
        Me.rtcMaioresInformacoes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.rtcMaioresInformacoes.BackColor = System.Drawing.Color.White
        Me.rtcMaioresInformacoes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtcMaioresInformacoes.ForeColor = System.Drawing.Color.Navy
        Me.rtcMaioresInformacoes.Location = New System.Drawing.Point(1, 6)
        Me.rtcMaioresInformacoes.MaxLength = 10000
        Me.rtcMaioresInformacoes.Name = "rtcMaioresInformacoes"
        Me.rtcMaioresInformacoes.Size = New System.Drawing.Size(396, 216)
        Me.rtcMaioresInformacoes.TabIndex = 0
        Me.rtcMaioresInformacoes.Text = ""
        '
        'gbSolucao
        '
        Me.gbSolucao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.gbSolucao.Controls.Add(Me.txtReleaseSolucao)
        Me.gbSolucao.Controls.Add(Me.txtResponsavelSolucao)
        Me.gbSolucao.Controls.Add(Me.txtTipoSolucao)
        Me.gbSolucao.Controls.Add(Me.txtVersaoSolucao)
        Me.gbSolucao.Controls.Add(Me.GroupBox4)
        Me.gbSolucao.Controls.Add(Me.Label10)
        Me.gbSolucao.Controls.Add(Me.Label9)
        Me.gbSolucao.Controls.Add(Me.Label5)
        Me.gbSolucao.Controls.Add(Me.Label8)
        Me.gbSolucao.Controls.Add(Me.txtDataSolucao)
        Me.gbSolucao.Controls.Add(Me.Label4)
        Me.gbSolucao.Controls.Add(Me.chkResolvido)
        Me.gbSolucao.Controls.Add(Me.chkAbandonado)
        Me.gbSolucao.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gbSolucao.Location = New System.Drawing.Point(560, 8)
        Me.gbSolucao.Name = "gbSolucao"
        Me.gbSolucao.Size = New System.Drawing.Size(430, 296)
        Me.gbSolucao.TabIndex = 1
        Me.gbSolucao.TabStop = False
        Me.gbSolucao.Text = " Solucao"
        '
        'txtReleaseSolucao
        '
        Me.txtReleaseSolucao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReleaseSolucao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtReleaseSolucao.BackColor = System.Drawing.Color.White
        Me.txtReleaseSolucao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtReleaseSolucao.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtReleaseSolucao.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtReleaseSolucao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReleaseSolucao.ForeColor = System.Drawing.Color.Navy
        Me.txtReleaseSolucao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtReleaseSolucao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Regular
        Me.txtReleaseSolucao.Location = New System.Drawing.Point(231, 69)
        Me.txtReleaseSolucao.MaxLength = 100
        Me.txtReleaseSolucao.Name = "txtReleaseSolucao"
        Me.txtReleaseSolucao.ReadOnly = True
        Me.txtReleaseSolucao.Size = New System.Drawing.Size(184, 20)
        Me.txtReleaseSolucao.TabIndex = 1
        Me.txtReleaseSolucao.TabStop = False
        Me.txtReleaseSolucao.Text = "15"
        '
        'txtResponsavelSolucao
        '
        Me.txtResponsavelSolucao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtResponsavelSolucao.BackColor = System.Drawing.Color.White
        Me.txtResponsavelSolucao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtResponsavelSolucao.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtResponsavelSolucao.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtResponsavelSolucao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResponsavelSolucao.ForeColor = System.Drawing.Color.Navy
        Me.txtResponsavelSolucao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtResponsavelSolucao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Regular
        Me.txtResponsavelSolucao.Location = New System.Drawing.Point(15, 109)
        Me.txtResponsavelSolucao.MaxLength = 100
        Me.txtResponsavelSolucao.Name = "txtResponsavelSolucao"
        Me.txtResponsavelSolucao.ReadOnly = True
        Me.txtResponsavelSolucao.Size = New System.Drawing.Size(184, 20)
        Me.txtResponsavelSolucao.TabIndex = 2
        Me.txtResponsavelSolucao.TabStop = False
        Me.txtResponsavelSolucao.Text = "FULANO"
        '
        'txtTipoSolucao
        '
        Me.txtTipoSolucao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTipoSolucao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtTipoSolucao.BackColor = System.Drawing.Color.White
        Me.txtTipoSolucao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTipoSolucao.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtTipoSolucao.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtTipoSolucao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoSolucao.ForeColor = System.Drawing.Color.Navy
        Me.txtTipoSolucao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtTipoSolucao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Regular
        Me.txtTipoSolucao.Location = New System.Drawing.Point(231, 109)
        Me.txtTipoSolucao.MaxLength = 100
        Me.txtTipoSolucao.Name = "txtTipoSolucao"
        Me.txtTipoSolucao.ReadOnly = True
        Me.txtTipoSolucao.Size = New System.Drawing.Size(184, 20)
        Me.txtTipoSolucao.TabIndex = 3
        Me.txtTipoSolucao.TabStop = False
        Me.txtTipoSolucao.Text = "NOVIDADE"
        '
        'txtVersaoSolucao
        '
        Me.txtVersaoSolucao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtVersaoSolucao.BackColor = System.Drawing.Color.White
        Me.txtVersaoSolucao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtVersaoSolucao.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtVersaoSolucao.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtVersaoSolucao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersaoSolucao.ForeColor = System.Drawing.Color.Navy
        Me.txtVersaoSolucao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtVersaoSolucao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Regular
        Me.txtVersaoSolucao.Location = New System.Drawing.Point(15, 69)
        Me.txtVersaoSolucao.MaxLength = 100
        Me.txtVersaoSolucao.Name = "txtVersaoSolucao"
        Me.txtVersaoSolucao.ReadOnly = True
        Me.txtVersaoSolucao.Size = New System.Drawing.Size(184, 20)
        Me.txtVersaoSolucao.TabIndex = 0
        Me.txtVersaoSolucao.TabStop = False
        Me.txtVersaoSolucao.Text = "01"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.rtcSolucao)
        Me.GroupBox4.Location = New System.Drawing.Point(15, 138)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(400, 142)
        Me.GroupBox4.TabIndex = 272
        Me.GroupBox4.TabStop = False
        '
        'rtcSolucao
        '
        Me.rtcSolucao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.rtcSolucao.BackColor = System.Drawing.Color.White
        Me.rtcSolucao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtcSolucao.ForeColor = System.Drawing.Color.Navy
        Me.rtcSolucao.Location = New System.Drawing.Point(1, 6)
        Me.rtcSolucao.MaxLength = 1000
        Me.rtcSolucao.Name = "rtcSolucao"
        Me.rtcSolucao.ReadOnly = True
        Me.rtcSolucao.Size = New System.Drawing.Size(396, 134)
        Me.rtcSolucao.TabIndex = 0
        Me.rtcSolucao.Text = "CORRIGIDO NA VERSAO 1.17 QUE SERA LANCADA NO COMECO DO MES DE MARCO."
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(15, 93)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 12)
        Me.Label10.TabIndex = 203
        Me.Label10.Text = "Responsavel"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(231, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 12)
        Me.Label9.TabIndex = 201
        Me.Label9.Text = "Tipo Solucao"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(231, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 12)
        Me.Label5.TabIndex = 199
        Me.Label5.Text = "Release"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(15, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 12)
        Me.Label8.TabIndex = 198
        Me.Label8.Text = "Versao"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataSolucao
        '
        Me.txtDataSolucao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtDataSolucao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataSolucao.Location = New System.Drawing.Point(303, 24)
        Me.txtDataSolucao.Name = "txtDataSolucao"
        Me.txtDataSolucao.Size = New System.Drawing.Size(80, 20)
        Me.txtDataSolucao.TabIndex = 9
        Me.txtDataSolucao.Text = "10/10/2005"
        Me.txtDataSolucao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(231, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Data Solucao:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkResolvido
        '
        Me.chkResolvido.Enabled = False
        Me.chkResolvido.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkResolvido.ForeColor = System.Drawing.Color.Navy
        Me.chkResolvido.Image = Nothing
        Me.chkResolvido.Location = New System.Drawing.Point(136, 24)
        Me.chkResolvido.Name = "chkResolvido"
        Me.chkResolvido.Size = New System.Drawing.Size(40, 16)
        Me.chkResolvido.TabIndex = 278
        Me.chkResolvido.Text = "OK"
        Me.chkResolvido.Visible = False
        '
        'chkAbandonado
        '
        Me.chkAbandonado.EditValue = True
        Me.chkAbandonado.Location = New System.Drawing.Point(16, 24)
        Me.chkAbandonado.Name = "chkAbandonado"
        Me.chkAbandonado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkAbandonado.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkAbandonado.Properties.Appearance.Options.UseFont = True
        Me.chkAbandonado.Properties.Appearance.Options.UseForeColor = True
        Me.chkAbandonado.Properties.Caption = "Abandonado"
        Me.chkAbandonado.Size = New System.Drawing.Size(105, 19)
        Me.chkAbandonado.TabIndex = 7
        '
        'txtCodigoAtendimento
        '
        Me.txtCodigoAtendimento.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoAtendimento.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoAtendimento.Location = New System.Drawing.Point(814, 9)
        Me.txtCodigoAtendimento.Name = "txtCodigoAtendimento"
        Me.txtCodigoAtendimento.Size = New System.Drawing.Size(56, 16)
        Me.txtCodigoAtendimento.TabIndex = 2
        Me.txtCodigoAtendimento.Text = "19705"
        Me.txtCodigoAtendimento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtCodigoAtendimento.Visible = False
        '
        'txtRevenda
        '
        Me.txtRevenda.BackColor = System.Drawing.Color.Transparent
        Me.txtRevenda.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtRevenda.ForeColor = System.Drawing.Color.Navy
        Me.txtRevenda.Location = New System.Drawing.Point(616, 9)
        Me.txtRevenda.Name = "txtRevenda"
        Me.txtRevenda.Size = New System.Drawing.Size(88, 20)
        Me.txtRevenda.TabIndex = 286
        Me.txtRevenda.Text = "Representante"
        Me.txtRevenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtRevenda.Visible = False
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtCliente.Location = New System.Drawing.Point(712, 6)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(88, 20)
        Me.txtCliente.TabIndex = 287
        Me.txtCliente.Text = "Cliente"
        Me.txtCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCliente.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'txtQuemAtendeu
        '
        Me.txtQuemAtendeu.BackColor = System.Drawing.Color.Transparent
        Me.txtQuemAtendeu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtQuemAtendeu.ForeColor = System.Drawing.Color.Navy
        Me.txtQuemAtendeu.Location = New System.Drawing.Point(520, 6)
        Me.txtQuemAtendeu.Name = "txtQuemAtendeu"
        Me.txtQuemAtendeu.Size = New System.Drawing.Size(88, 20)
        Me.txtQuemAtendeu.TabIndex = 288
        Me.txtQuemAtendeu.Text = "Atendente"
        Me.txtQuemAtendeu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtQuemAtendeu.Visible = False
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseBackColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseBorderColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboOperacoes, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboOperacoes
        '
        Me.cboOperacoes.Caption = "Operações"
        Me.cboOperacoes.Id = 0
        Me.cboOperacoes.ImageIndex = 0
        Me.cboOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboOperacoes.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboOperacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboOperacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboOperacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboOperacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboOperacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboOperacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboOperacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboOperacoes.LargeImageIndex = 0
        Me.cboOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFinalizaAtendimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravaAtendimento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMaiorInformacao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCarregaMaiorInformacao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuSolucionaProblema)})
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboOperacoes.MenuAppearance.SideStrip.Options.UseBorderColor = True
        Me.cboOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboOperacoes.Name = "cboOperacoes"
        Me.cboOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuFinalizaAtendimento
        '
        Me.btnMenuFinalizaAtendimento.Caption = "Finalizar Atendimento"
        Me.btnMenuFinalizaAtendimento.Id = 21
        Me.btnMenuFinalizaAtendimento.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuFinalizaAtendimento.Name = "btnMenuFinalizaAtendimento"
        '
        'btnMenuGravaAtendimento
        '
        Me.btnMenuGravaAtendimento.Caption = "Gravar Atendimento"
        Me.btnMenuGravaAtendimento.Id = 22
        Me.btnMenuGravaAtendimento.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravaAtendimento.Name = "btnMenuGravaAtendimento"
        '
        'btnMenuMaiorInformacao
        '
        Me.btnMenuMaiorInformacao.Caption = "Solicitar Maiores Informacoes"
        Me.btnMenuMaiorInformacao.Id = 23
        Me.btnMenuMaiorInformacao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuMaiorInformacao.Name = "btnMenuMaiorInformacao"
        '
        'btnMenuCarregaMaiorInformacao
        '
        Me.btnMenuCarregaMaiorInformacao.Caption = "Carregar Maiores Informacoes"
        Me.btnMenuCarregaMaiorInformacao.Id = 24
        Me.btnMenuCarregaMaiorInformacao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenuCarregaMaiorInformacao.Name = "btnMenuCarregaMaiorInformacao"
        '
        'btnMenuSolucionaProblema
        '
        Me.btnMenuSolucionaProblema.Caption = "Solucionar Problema"
        Me.btnMenuSolucionaProblema.Id = 25
        Me.btnMenuSolucionaProblema.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuSolucionaProblema.Name = "btnMenuSolucionaProblema"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 26
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "82.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl5)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboOperacoes, Me.PbMenuRelatórios_Comparativo_Vendas_Promo, Me.PbMenuRelatórios_Crescimento_Anual, Me.PbMenuRelatórios_Lucro_Promocional, Me.PbMenuRelatórios_Listagem_inventário, Me.btnMenuFinalizaAtendimento, Me.btnMenuGravaAtendimento, Me.btnMenuMaiorInformacao, Me.btnMenuCarregaMaiorInformacao, Me.btnMenuSolucionaProblema, Me.btnFim})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 27
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl2.Size = New System.Drawing.Size(1016, 37)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 734)
        Me.BarDockControl3.Size = New System.Drawing.Size(1016, 0)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl4.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 697)
        '
        'BarDockControl5
        '
        Me.BarDockControl5.CausesValidation = False
        Me.BarDockControl5.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl5.Location = New System.Drawing.Point(1016, 37)
        Me.BarDockControl5.Size = New System.Drawing.Size(0, 697)
        '
        'PbMenuRelatórios_Comparativo_Vendas_Promo
        '
        Me.PbMenuRelatórios_Comparativo_Vendas_Promo.Caption = "Faturamento Promocional"
        Me.PbMenuRelatórios_Comparativo_Vendas_Promo.Id = 17
        Me.PbMenuRelatórios_Comparativo_Vendas_Promo.Name = "PbMenuRelatórios_Comparativo_Vendas_Promo"
        Me.PbMenuRelatórios_Comparativo_Vendas_Promo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'PbMenuRelatórios_Crescimento_Anual
        '
        Me.PbMenuRelatórios_Crescimento_Anual.Caption = "Crescimento Anual"
        Me.PbMenuRelatórios_Crescimento_Anual.Id = 18
        Me.PbMenuRelatórios_Crescimento_Anual.Name = "PbMenuRelatórios_Crescimento_Anual"
        Me.PbMenuRelatórios_Crescimento_Anual.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'PbMenuRelatórios_Lucro_Promocional
        '
        Me.PbMenuRelatórios_Lucro_Promocional.Caption = "Faturamento Promocional"
        Me.PbMenuRelatórios_Lucro_Promocional.Id = 19
        Me.PbMenuRelatórios_Lucro_Promocional.Name = "PbMenuRelatórios_Lucro_Promocional"
        Me.PbMenuRelatórios_Lucro_Promocional.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'PbMenuRelatórios_Listagem_inventário
        '
        Me.PbMenuRelatórios_Listagem_inventário.Caption = "Listagem Para Inventário"
        Me.PbMenuRelatórios_Listagem_inventário.Id = 20
        Me.PbMenuRelatórios_Listagem_inventário.Name = "PbMenuRelatórios_Listagem_inventário"
        Me.PbMenuRelatórios_Listagem_inventário.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'lblBarraTempo
        '
        Me.lblBarraTempo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBarraTempo.AutoSize = True
        Me.lblBarraTempo.BackColor = System.Drawing.Color.Transparent
        Me.lblBarraTempo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBarraTempo.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraTempo.Location = New System.Drawing.Point(839, 716)
        Me.lblBarraTempo.Name = "lblBarraTempo"
        Me.lblBarraTempo.Size = New System.Drawing.Size(178, 16)
        Me.lblBarraTempo.TabIndex = 293
        Me.lblBarraTempo.Text = "Tempo Atendimento 00:00:00"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "&Fim"
        Me.BarButtonItem1.Id = 26
        Me.BarButtonItem1.LargeImageIndex = 1
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'FRM_Atendimento_Suporte_Detalhe
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraTempo)
        Me.Controls.Add(Me.txtRevenda)
        Me.Controls.Add(Me.txtQuemAtendeu)
        Me.Controls.Add(Me.txtCliente)
        Me.Controls.Add(Me.txtCodigoAtendimento)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl5)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "FRM_Atendimento_Suporte_Detalhe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Detalhe do Suporte ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.chkTestouUltimaVersao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.chkRede.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBandaLarga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnviaCaixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMultiLojas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMaiorInformacao.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.gbSolucao.ResumeLayout(False)
        Me.gbSolucao.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.chkAbandonado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
