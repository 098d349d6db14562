Partial Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblValor = New System.Windows.Forms.Label()
        Me.lblPermitido = New System.Windows.Forms.Label()
        Me.lblLimite = New System.Windows.Forms.Label()
        Me.lblSaldo = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.lblBusca = New System.Windows.Forms.Label()
        Me.txtNome12 = New Controles.TextoNumerico()
        Me.txtNome11 = New Controles.TextoNumerico()
        Me.txtNome10 = New Controles.TextoNumerico()
        Me.txtNome9 = New Controles.TextoNumerico()
        Me.txtNome8 = New Controles.TextoNumerico()
        Me.txtNome7 = New Controles.TextoNumerico()
        Me.txtNome6 = New Controles.TextoNumerico()
        Me.txtNome5 = New Controles.TextoNumerico()
        Me.txtNome4 = New Controles.TextoNumerico()
        Me.txtNome3 = New Controles.TextoNumerico()
        Me.txtNome2 = New Controles.TextoNumerico()
        Me.txtNome1 = New Controles.TextoNumerico()
        Me.txtPermitido12 = New Controles.TextoNumerico()
        Me.txtPermitido11 = New Controles.TextoNumerico()
        Me.txtPermitido10 = New Controles.TextoNumerico()
        Me.txtPermitido9 = New Controles.TextoNumerico()
        Me.txtPermitido8 = New Controles.TextoNumerico()
        Me.txtPermitido7 = New Controles.TextoNumerico()
        Me.txtPermitido6 = New Controles.TextoNumerico()
        Me.txtPermitido5 = New Controles.TextoNumerico()
        Me.txtPermitido4 = New Controles.TextoNumerico()
        Me.txtPermitido3 = New Controles.TextoNumerico()
        Me.txtPermitido2 = New Controles.TextoNumerico()
        Me.txtPermitido1 = New Controles.TextoNumerico()
        Me.txtLimite12 = New Controles.TextoNumerico()
        Me.txtLimite11 = New Controles.TextoNumerico()
        Me.txtLimite10 = New Controles.TextoNumerico()
        Me.txtLimite9 = New Controles.TextoNumerico()
        Me.txtLimite8 = New Controles.TextoNumerico()
        Me.txtLimite7 = New Controles.TextoNumerico()
        Me.txtLimite6 = New Controles.TextoNumerico()
        Me.txtLimite5 = New Controles.TextoNumerico()
        Me.txtLimite4 = New Controles.TextoNumerico()
        Me.txtLimite3 = New Controles.TextoNumerico()
        Me.txtLimite2 = New Controles.TextoNumerico()
        Me.txtLimite1 = New Controles.TextoNumerico()
        Me.txtValor12 = New Controles.TextoNumerico()
        Me.txtValor11 = New Controles.TextoNumerico()
        Me.txtValor10 = New Controles.TextoNumerico()
        Me.txtValor9 = New Controles.TextoNumerico()
        Me.txtValor8 = New Controles.TextoNumerico()
        Me.txtValor7 = New Controles.TextoNumerico()
        Me.txtValor6 = New Controles.TextoNumerico()
        Me.txtValor5 = New Controles.TextoNumerico()
        Me.txtValor4 = New Controles.TextoNumerico()
        Me.txtValor3 = New Controles.TextoNumerico()
        Me.txtValor2 = New Controles.TextoNumerico()
        Me.txtValor1 = New Controles.TextoNumerico()
        Me.txtSaldo12 = New Controles.TextoNumerico()
        Me.txtSaldo11 = New Controles.TextoNumerico()
        Me.txtSaldo10 = New Controles.TextoNumerico()
        Me.txtSaldo9 = New Controles.TextoNumerico()
        Me.txtSaldo8 = New Controles.TextoNumerico()
        Me.txtSaldo7 = New Controles.TextoNumerico()
        Me.txtSaldo6 = New Controles.TextoNumerico()
        Me.txtSaldo5 = New Controles.TextoNumerico()
        Me.txtSaldo4 = New Controles.TextoNumerico()
        Me.txtSaldo3 = New Controles.TextoNumerico()
        Me.txtSaldo2 = New Controles.TextoNumerico()
        Me.txtSaldo1 = New Controles.TextoNumerico()
        Me.lblBuscarPor = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cboLoja = New DevExpress.XtraEditors.LookUpEdit()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuContinuar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.cboPesquisa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtTotalDigitado = New DevExpress.XtraEditors.LabelControl()
        Me.txtValorAssinada = New DevExpress.XtraEditors.LabelControl()
        Me.lblLoja = New System.Windows.Forms.Label()
        Me.lblTotalDigitado = New System.Windows.Forms.Label()
        Me.lblValorAssinada = New System.Windows.Forms.Label()
        Me.txtBusca12 = New Controles.TextoNumerico()
        Me.txtBusca11 = New Controles.TextoNumerico()
        Me.txtBusca10 = New Controles.TextoNumerico()
        Me.txtBusca9 = New Controles.TextoNumerico()
        Me.txtBusca8 = New Controles.TextoNumerico()
        Me.txtBusca7 = New Controles.TextoNumerico()
        Me.txtBusca6 = New Controles.TextoNumerico()
        Me.txtBusca5 = New Controles.TextoNumerico()
        Me.txtBusca4 = New Controles.TextoNumerico()
        Me.txtBusca3 = New Controles.TextoNumerico()
        Me.txtBusca2 = New Controles.TextoNumerico()
        Me.txtBusca1 = New Controles.TextoNumerico()
        Me.lblParcela1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblParcela2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblParcela3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblParcela4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblParcela5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblParcela6 = New DevExpress.XtraEditors.LabelControl()
        Me.lblParcela7 = New DevExpress.XtraEditors.LabelControl()
        Me.lblParcela8 = New DevExpress.XtraEditors.LabelControl()
        Me.lblParcela9 = New DevExpress.XtraEditors.LabelControl()
        Me.lblParcela10 = New DevExpress.XtraEditors.LabelControl()
        Me.lblParcela11 = New DevExpress.XtraEditors.LabelControl()
        Me.lblParcela12 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelInfos = New System.Windows.Forms.Panel()
        Me.txtLoja12 = New System.Windows.Forms.Label()
        Me.txtLoja11 = New System.Windows.Forms.Label()
        Me.txtLoja10 = New System.Windows.Forms.Label()
        Me.txtLoja9 = New System.Windows.Forms.Label()
        Me.txtLoja8 = New System.Windows.Forms.Label()
        Me.txtLoja7 = New System.Windows.Forms.Label()
        Me.txtLoja6 = New System.Windows.Forms.Label()
        Me.txtLoja5 = New System.Windows.Forms.Label()
        Me.txtLoja4 = New System.Windows.Forms.Label()
        Me.txtLoja3 = New System.Windows.Forms.Label()
        Me.txtLoja2 = New System.Windows.Forms.Label()
        Me.txtLoja1 = New System.Windows.Forms.Label()
        Me.txtCodigo12 = New System.Windows.Forms.Label()
        Me.txtTelefone12 = New System.Windows.Forms.Label()
        Me.chkBloqueado12 = New System.Windows.Forms.CheckBox()
        Me.txtCodigo11 = New System.Windows.Forms.Label()
        Me.txtTelefone11 = New System.Windows.Forms.Label()
        Me.chkBloqueado11 = New System.Windows.Forms.CheckBox()
        Me.txtCodigo10 = New System.Windows.Forms.Label()
        Me.txtTelefone10 = New System.Windows.Forms.Label()
        Me.chkBloqueado10 = New System.Windows.Forms.CheckBox()
        Me.txtCodigo9 = New System.Windows.Forms.Label()
        Me.txtTelefone9 = New System.Windows.Forms.Label()
        Me.chkBloqueado9 = New System.Windows.Forms.CheckBox()
        Me.txtCodigo8 = New System.Windows.Forms.Label()
        Me.txtTelefone8 = New System.Windows.Forms.Label()
        Me.chkBloqueado8 = New System.Windows.Forms.CheckBox()
        Me.txtCodigo7 = New System.Windows.Forms.Label()
        Me.txtTelefone7 = New System.Windows.Forms.Label()
        Me.chkBloqueado7 = New System.Windows.Forms.CheckBox()
        Me.txtCodigo6 = New System.Windows.Forms.Label()
        Me.txtTelefone6 = New System.Windows.Forms.Label()
        Me.chkBloqueado6 = New System.Windows.Forms.CheckBox()
        Me.txtCodigo5 = New System.Windows.Forms.Label()
        Me.txtTelefone5 = New System.Windows.Forms.Label()
        Me.chkBloqueado5 = New System.Windows.Forms.CheckBox()
        Me.txtCodigo4 = New System.Windows.Forms.Label()
        Me.txtTelefone4 = New System.Windows.Forms.Label()
        Me.chkBloqueado4 = New System.Windows.Forms.CheckBox()
        Me.txtCodigo3 = New System.Windows.Forms.Label()
        Me.txtTelefone3 = New System.Windows.Forms.Label()
        Me.chkBloqueado3 = New System.Windows.Forms.CheckBox()
        Me.txtCodigo2 = New System.Windows.Forms.Label()
        Me.txtTelefone2 = New System.Windows.Forms.Label()
        Me.chkBloqueado2 = New System.Windows.Forms.CheckBox()
        Me.txtCodigo1 = New System.Windows.Forms.Label()
        Me.txtTelefone1 = New System.Windows.Forms.Label()
        Me.chkBloqueado1 = New System.Windows.Forms.CheckBox()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLoja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPesquisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfos.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblValor
        '
        Me.lblValor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValor.ForeColor = System.Drawing.Color.Navy
        Me.lblValor.Location = New System.Drawing.Point(656, 56)
        Me.lblValor.Name = "lblValor"
        Me.lblValor.Size = New System.Drawing.Size(56, 16)
        Me.lblValor.TabIndex = 101
        Me.lblValor.Text = "Valor"
        Me.lblValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPermitido
        '
        Me.lblPermitido.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPermitido.ForeColor = System.Drawing.Color.Navy
        Me.lblPermitido.Location = New System.Drawing.Point(576, 56)
        Me.lblPermitido.Name = "lblPermitido"
        Me.lblPermitido.Size = New System.Drawing.Size(64, 16)
        Me.lblPermitido.TabIndex = 100
        Me.lblPermitido.Text = "Permitido"
        Me.lblPermitido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLimite
        '
        Me.lblLimite.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblLimite.ForeColor = System.Drawing.Color.Navy
        Me.lblLimite.Location = New System.Drawing.Point(408, 56)
        Me.lblLimite.Name = "lblLimite"
        Me.lblLimite.Size = New System.Drawing.Size(72, 16)
        Me.lblLimite.TabIndex = 97
        Me.lblLimite.Text = "Limite"
        Me.lblLimite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSaldo
        '
        Me.lblSaldo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSaldo.ForeColor = System.Drawing.Color.Navy
        Me.lblSaldo.Location = New System.Drawing.Point(496, 56)
        Me.lblSaldo.Name = "lblSaldo"
        Me.lblSaldo.Size = New System.Drawing.Size(80, 16)
        Me.lblSaldo.TabIndex = 98
        Me.lblSaldo.Text = "Saldo"
        Me.lblSaldo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCliente
        '
        Me.lblCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCliente.ForeColor = System.Drawing.Color.Navy
        Me.lblCliente.Location = New System.Drawing.Point(128, 56)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(56, 16)
        Me.lblCliente.TabIndex = 96
        Me.lblCliente.Text = "Cliente"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBusca
        '
        Me.lblBusca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBusca.ForeColor = System.Drawing.Color.Navy
        Me.lblBusca.Location = New System.Drawing.Point(40, 56)
        Me.lblBusca.Name = "lblBusca"
        Me.lblBusca.Size = New System.Drawing.Size(72, 16)
        Me.lblBusca.TabIndex = 95
        Me.lblBusca.Text = "Busca"
        Me.lblBusca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome12
        '
        Me.txtNome12.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome12.BackColor = System.Drawing.Color.White
        Me.txtNome12.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtNome12.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome12.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtNome12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome12.ForeColor = System.Drawing.Color.Navy
        Me.txtNome12.Formatacao = CType(0, Controles.TextoNumerico.TipoFormatacao)
        Me.txtNome12.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtNome12.Location = New System.Drawing.Point(128, 434)
        Me.txtNome12.MaxLength = 100
        Me.txtNome12.Name = "txtNome12"
        Me.txtNome12.ReadOnly = True
        Me.txtNome12.Size = New System.Drawing.Size(272, 20)
        Me.txtNome12.TabIndex = 68
        Me.txtNome12.TabStop = False
        Me.txtNome12.Text = "MARIA FULANA DE TAL"
        Me.txtNome12.Visible = False
        '
        'txtNome11
        '
        Me.txtNome11.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome11.BackColor = System.Drawing.Color.White
        Me.txtNome11.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtNome11.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome11.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtNome11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome11.ForeColor = System.Drawing.Color.Navy
        Me.txtNome11.Formatacao = CType(0, Controles.TextoNumerico.TipoFormatacao)
        Me.txtNome11.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtNome11.Location = New System.Drawing.Point(128, 402)
        Me.txtNome11.MaxLength = 100
        Me.txtNome11.Name = "txtNome11"
        Me.txtNome11.ReadOnly = True
        Me.txtNome11.Size = New System.Drawing.Size(272, 20)
        Me.txtNome11.TabIndex = 62
        Me.txtNome11.TabStop = False
        Me.txtNome11.Text = "MARIA FULANA DE TAL"
        Me.txtNome11.Visible = False
        '
        'txtNome10
        '
        Me.txtNome10.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome10.BackColor = System.Drawing.Color.White
        Me.txtNome10.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtNome10.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome10.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtNome10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome10.ForeColor = System.Drawing.Color.Navy
        Me.txtNome10.Formatacao = CType(0, Controles.TextoNumerico.TipoFormatacao)
        Me.txtNome10.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtNome10.Location = New System.Drawing.Point(128, 370)
        Me.txtNome10.MaxLength = 100
        Me.txtNome10.Name = "txtNome10"
        Me.txtNome10.ReadOnly = True
        Me.txtNome10.Size = New System.Drawing.Size(272, 20)
        Me.txtNome10.TabIndex = 56
        Me.txtNome10.TabStop = False
        Me.txtNome10.Text = "MARIA FULANA DE TAL"
        Me.txtNome10.Visible = False
        '
        'txtNome9
        '
        Me.txtNome9.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome9.BackColor = System.Drawing.Color.White
        Me.txtNome9.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtNome9.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome9.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtNome9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome9.ForeColor = System.Drawing.Color.Navy
        Me.txtNome9.Formatacao = CType(0, Controles.TextoNumerico.TipoFormatacao)
        Me.txtNome9.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtNome9.Location = New System.Drawing.Point(128, 338)
        Me.txtNome9.MaxLength = 100
        Me.txtNome9.Name = "txtNome9"
        Me.txtNome9.ReadOnly = True
        Me.txtNome9.Size = New System.Drawing.Size(272, 20)
        Me.txtNome9.TabIndex = 50
        Me.txtNome9.TabStop = False
        Me.txtNome9.Text = "MARIA FULANA DE TAL"
        Me.txtNome9.Visible = False
        '
        'txtNome8
        '
        Me.txtNome8.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome8.BackColor = System.Drawing.Color.White
        Me.txtNome8.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtNome8.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome8.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtNome8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome8.ForeColor = System.Drawing.Color.Navy
        Me.txtNome8.Formatacao = CType(0, Controles.TextoNumerico.TipoFormatacao)
        Me.txtNome8.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtNome8.Location = New System.Drawing.Point(128, 306)
        Me.txtNome8.MaxLength = 100
        Me.txtNome8.Name = "txtNome8"
        Me.txtNome8.ReadOnly = True
        Me.txtNome8.Size = New System.Drawing.Size(272, 20)
        Me.txtNome8.TabIndex = 44
        Me.txtNome8.TabStop = False
        Me.txtNome8.Text = "MARIA FULANA DE TAL"
        Me.txtNome8.Visible = False
        '
        'txtNome7
        '
        Me.txtNome7.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome7.BackColor = System.Drawing.Color.White
        Me.txtNome7.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtNome7.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome7.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtNome7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome7.ForeColor = System.Drawing.Color.Navy
        Me.txtNome7.Formatacao = CType(0, Controles.TextoNumerico.TipoFormatacao)
        Me.txtNome7.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtNome7.Location = New System.Drawing.Point(128, 274)
        Me.txtNome7.MaxLength = 100
        Me.txtNome7.Name = "txtNome7"
        Me.txtNome7.ReadOnly = True
        Me.txtNome7.Size = New System.Drawing.Size(272, 20)
        Me.txtNome7.TabIndex = 38
        Me.txtNome7.TabStop = False
        Me.txtNome7.Text = "MARIA FULANA DE TAL"
        Me.txtNome7.Visible = False
        '
        'txtNome6
        '
        Me.txtNome6.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome6.BackColor = System.Drawing.Color.White
        Me.txtNome6.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtNome6.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome6.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtNome6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome6.ForeColor = System.Drawing.Color.Navy
        Me.txtNome6.Formatacao = CType(0, Controles.TextoNumerico.TipoFormatacao)
        Me.txtNome6.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtNome6.Location = New System.Drawing.Point(128, 242)
        Me.txtNome6.MaxLength = 100
        Me.txtNome6.Name = "txtNome6"
        Me.txtNome6.ReadOnly = True
        Me.txtNome6.Size = New System.Drawing.Size(272, 20)
        Me.txtNome6.TabIndex = 32
        Me.txtNome6.TabStop = False
        Me.txtNome6.Text = "MARIA FULANA DE TAL"
        Me.txtNome6.Visible = False
        '
        'txtNome5
        '
        Me.txtNome5.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome5.BackColor = System.Drawing.Color.White
        Me.txtNome5.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtNome5.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome5.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtNome5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome5.ForeColor = System.Drawing.Color.Navy
        Me.txtNome5.Formatacao = CType(0, Controles.TextoNumerico.TipoFormatacao)
        Me.txtNome5.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtNome5.Location = New System.Drawing.Point(128, 210)
        Me.txtNome5.MaxLength = 100
        Me.txtNome5.Name = "txtNome5"
        Me.txtNome5.ReadOnly = True
        Me.txtNome5.Size = New System.Drawing.Size(272, 20)
        Me.txtNome5.TabIndex = 26
        Me.txtNome5.TabStop = False
        Me.txtNome5.Text = "MARIA FULANA DE TAL"
        Me.txtNome5.Visible = False
        '
        'txtNome4
        '
        Me.txtNome4.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome4.BackColor = System.Drawing.Color.White
        Me.txtNome4.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtNome4.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome4.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtNome4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome4.ForeColor = System.Drawing.Color.Navy
        Me.txtNome4.Formatacao = CType(0, Controles.TextoNumerico.TipoFormatacao)
        Me.txtNome4.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtNome4.Location = New System.Drawing.Point(128, 178)
        Me.txtNome4.MaxLength = 100
        Me.txtNome4.Name = "txtNome4"
        Me.txtNome4.ReadOnly = True
        Me.txtNome4.Size = New System.Drawing.Size(272, 20)
        Me.txtNome4.TabIndex = 20
        Me.txtNome4.TabStop = False
        Me.txtNome4.Text = "MARIA FULANA DE TAL"
        Me.txtNome4.Visible = False
        '
        'txtNome3
        '
        Me.txtNome3.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome3.BackColor = System.Drawing.Color.White
        Me.txtNome3.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtNome3.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome3.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtNome3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome3.ForeColor = System.Drawing.Color.Navy
        Me.txtNome3.Formatacao = CType(0, Controles.TextoNumerico.TipoFormatacao)
        Me.txtNome3.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtNome3.Location = New System.Drawing.Point(128, 146)
        Me.txtNome3.MaxLength = 100
        Me.txtNome3.Name = "txtNome3"
        Me.txtNome3.ReadOnly = True
        Me.txtNome3.Size = New System.Drawing.Size(272, 20)
        Me.txtNome3.TabIndex = 14
        Me.txtNome3.TabStop = False
        Me.txtNome3.Text = "MARIA FULANA DE TAL"
        Me.txtNome3.Visible = False
        '
        'txtNome2
        '
        Me.txtNome2.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome2.BackColor = System.Drawing.Color.White
        Me.txtNome2.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtNome2.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome2.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtNome2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome2.ForeColor = System.Drawing.Color.Navy
        Me.txtNome2.Formatacao = CType(0, Controles.TextoNumerico.TipoFormatacao)
        Me.txtNome2.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtNome2.Location = New System.Drawing.Point(128, 114)
        Me.txtNome2.MaxLength = 100
        Me.txtNome2.Name = "txtNome2"
        Me.txtNome2.ReadOnly = True
        Me.txtNome2.Size = New System.Drawing.Size(272, 20)
        Me.txtNome2.TabIndex = 8
        Me.txtNome2.TabStop = False
        Me.txtNome2.Text = "MARIA FULANA DE TAL"
        Me.txtNome2.Visible = False
        '
        'txtNome1
        '
        Me.txtNome1.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome1.BackColor = System.Drawing.Color.White
        Me.txtNome1.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtNome1.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtNome1.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtNome1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome1.ForeColor = System.Drawing.Color.Navy
        Me.txtNome1.Formatacao = CType(0, Controles.TextoNumerico.TipoFormatacao)
        Me.txtNome1.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtNome1.Location = New System.Drawing.Point(128, 82)
        Me.txtNome1.MaxLength = 100
        Me.txtNome1.Name = "txtNome1"
        Me.txtNome1.ReadOnly = True
        Me.txtNome1.Size = New System.Drawing.Size(272, 20)
        Me.txtNome1.TabIndex = 2
        Me.txtNome1.TabStop = False
        Me.txtNome1.Text = "MARIA FULANA DE TAL"
        '
        'txtPermitido12
        '
        Me.txtPermitido12.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido12.BackColor = System.Drawing.Color.White
        Me.txtPermitido12.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtPermitido12.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido12.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtPermitido12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido12.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido12.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtPermitido12.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtPermitido12.Location = New System.Drawing.Point(576, 434)
        Me.txtPermitido12.MaxLength = 50
        Me.txtPermitido12.Name = "txtPermitido12"
        Me.txtPermitido12.ReadOnly = True
        Me.txtPermitido12.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido12.TabIndex = 71
        Me.txtPermitido12.TabStop = False
        Me.txtPermitido12.Text = "Sem Limite"
        Me.txtPermitido12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido12.Visible = False
        '
        'txtPermitido11
        '
        Me.txtPermitido11.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido11.BackColor = System.Drawing.Color.White
        Me.txtPermitido11.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtPermitido11.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido11.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtPermitido11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido11.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido11.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtPermitido11.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtPermitido11.Location = New System.Drawing.Point(576, 402)
        Me.txtPermitido11.MaxLength = 50
        Me.txtPermitido11.Name = "txtPermitido11"
        Me.txtPermitido11.ReadOnly = True
        Me.txtPermitido11.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido11.TabIndex = 65
        Me.txtPermitido11.TabStop = False
        Me.txtPermitido11.Text = "Sem Limite"
        Me.txtPermitido11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido11.Visible = False
        '
        'txtPermitido10
        '
        Me.txtPermitido10.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido10.BackColor = System.Drawing.Color.White
        Me.txtPermitido10.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtPermitido10.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido10.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtPermitido10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido10.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido10.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtPermitido10.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtPermitido10.Location = New System.Drawing.Point(576, 370)
        Me.txtPermitido10.MaxLength = 50
        Me.txtPermitido10.Name = "txtPermitido10"
        Me.txtPermitido10.ReadOnly = True
        Me.txtPermitido10.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido10.TabIndex = 59
        Me.txtPermitido10.TabStop = False
        Me.txtPermitido10.Text = "Sem Limite"
        Me.txtPermitido10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido10.Visible = False
        '
        'txtPermitido9
        '
        Me.txtPermitido9.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido9.BackColor = System.Drawing.Color.White
        Me.txtPermitido9.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtPermitido9.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido9.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtPermitido9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido9.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido9.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtPermitido9.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtPermitido9.Location = New System.Drawing.Point(576, 338)
        Me.txtPermitido9.MaxLength = 50
        Me.txtPermitido9.Name = "txtPermitido9"
        Me.txtPermitido9.ReadOnly = True
        Me.txtPermitido9.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido9.TabIndex = 53
        Me.txtPermitido9.TabStop = False
        Me.txtPermitido9.Text = "Sem Limite"
        Me.txtPermitido9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido9.Visible = False
        '
        'txtPermitido8
        '
        Me.txtPermitido8.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido8.BackColor = System.Drawing.Color.White
        Me.txtPermitido8.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtPermitido8.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido8.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtPermitido8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido8.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido8.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtPermitido8.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtPermitido8.Location = New System.Drawing.Point(576, 306)
        Me.txtPermitido8.MaxLength = 50
        Me.txtPermitido8.Name = "txtPermitido8"
        Me.txtPermitido8.ReadOnly = True
        Me.txtPermitido8.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido8.TabIndex = 47
        Me.txtPermitido8.TabStop = False
        Me.txtPermitido8.Text = "Sem Limite"
        Me.txtPermitido8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido8.Visible = False
        '
        'txtPermitido7
        '
        Me.txtPermitido7.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido7.BackColor = System.Drawing.Color.White
        Me.txtPermitido7.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtPermitido7.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido7.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtPermitido7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido7.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido7.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtPermitido7.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtPermitido7.Location = New System.Drawing.Point(576, 274)
        Me.txtPermitido7.MaxLength = 50
        Me.txtPermitido7.Name = "txtPermitido7"
        Me.txtPermitido7.ReadOnly = True
        Me.txtPermitido7.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido7.TabIndex = 41
        Me.txtPermitido7.TabStop = False
        Me.txtPermitido7.Text = "Sem Limite"
        Me.txtPermitido7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido7.Visible = False
        '
        'txtPermitido6
        '
        Me.txtPermitido6.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido6.BackColor = System.Drawing.Color.White
        Me.txtPermitido6.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtPermitido6.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido6.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtPermitido6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido6.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido6.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtPermitido6.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtPermitido6.Location = New System.Drawing.Point(576, 242)
        Me.txtPermitido6.MaxLength = 50
        Me.txtPermitido6.Name = "txtPermitido6"
        Me.txtPermitido6.ReadOnly = True
        Me.txtPermitido6.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido6.TabIndex = 35
        Me.txtPermitido6.TabStop = False
        Me.txtPermitido6.Text = "Sem Limite"
        Me.txtPermitido6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido6.Visible = False
        '
        'txtPermitido5
        '
        Me.txtPermitido5.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido5.BackColor = System.Drawing.Color.White
        Me.txtPermitido5.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtPermitido5.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido5.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtPermitido5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido5.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido5.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtPermitido5.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtPermitido5.Location = New System.Drawing.Point(576, 210)
        Me.txtPermitido5.MaxLength = 50
        Me.txtPermitido5.Name = "txtPermitido5"
        Me.txtPermitido5.ReadOnly = True
        Me.txtPermitido5.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido5.TabIndex = 29
        Me.txtPermitido5.TabStop = False
        Me.txtPermitido5.Text = "Sem Limite"
        Me.txtPermitido5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido5.Visible = False
        '
        'txtPermitido4
        '
        Me.txtPermitido4.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido4.BackColor = System.Drawing.Color.White
        Me.txtPermitido4.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtPermitido4.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido4.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtPermitido4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido4.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido4.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtPermitido4.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtPermitido4.Location = New System.Drawing.Point(576, 178)
        Me.txtPermitido4.MaxLength = 50
        Me.txtPermitido4.Name = "txtPermitido4"
        Me.txtPermitido4.ReadOnly = True
        Me.txtPermitido4.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido4.TabIndex = 23
        Me.txtPermitido4.TabStop = False
        Me.txtPermitido4.Text = "Sem Limite"
        Me.txtPermitido4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido4.Visible = False
        '
        'txtPermitido3
        '
        Me.txtPermitido3.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido3.BackColor = System.Drawing.Color.White
        Me.txtPermitido3.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtPermitido3.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido3.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtPermitido3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido3.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido3.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtPermitido3.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtPermitido3.Location = New System.Drawing.Point(576, 146)
        Me.txtPermitido3.MaxLength = 50
        Me.txtPermitido3.Name = "txtPermitido3"
        Me.txtPermitido3.ReadOnly = True
        Me.txtPermitido3.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido3.TabIndex = 17
        Me.txtPermitido3.TabStop = False
        Me.txtPermitido3.Text = "Sem Limite"
        Me.txtPermitido3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido3.Visible = False
        '
        'txtPermitido2
        '
        Me.txtPermitido2.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido2.BackColor = System.Drawing.Color.White
        Me.txtPermitido2.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtPermitido2.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido2.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtPermitido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido2.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido2.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtPermitido2.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtPermitido2.Location = New System.Drawing.Point(576, 114)
        Me.txtPermitido2.MaxLength = 50
        Me.txtPermitido2.Name = "txtPermitido2"
        Me.txtPermitido2.ReadOnly = True
        Me.txtPermitido2.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido2.TabIndex = 11
        Me.txtPermitido2.TabStop = False
        Me.txtPermitido2.Text = "Sem Limite"
        Me.txtPermitido2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPermitido2.Visible = False
        '
        'txtPermitido1
        '
        Me.txtPermitido1.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido1.BackColor = System.Drawing.Color.White
        Me.txtPermitido1.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtPermitido1.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtPermitido1.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtPermitido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitido1.ForeColor = System.Drawing.Color.Navy
        Me.txtPermitido1.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtPermitido1.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtPermitido1.Location = New System.Drawing.Point(576, 82)
        Me.txtPermitido1.MaxLength = 50
        Me.txtPermitido1.Name = "txtPermitido1"
        Me.txtPermitido1.ReadOnly = True
        Me.txtPermitido1.Size = New System.Drawing.Size(72, 20)
        Me.txtPermitido1.TabIndex = 5
        Me.txtPermitido1.TabStop = False
        Me.txtPermitido1.Text = "Sem Limite"
        Me.txtPermitido1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLimite12
        '
        Me.txtLimite12.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtLimite12.BackColor = System.Drawing.Color.White
        Me.txtLimite12.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtLimite12.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtLimite12.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtLimite12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite12.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite12.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtLimite12.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtLimite12.Location = New System.Drawing.Point(408, 434)
        Me.txtLimite12.MaxLength = 50
        Me.txtLimite12.Name = "txtLimite12"
        Me.txtLimite12.ReadOnly = True
        Me.txtLimite12.Size = New System.Drawing.Size(80, 20)
        Me.txtLimite12.TabIndex = 69
        Me.txtLimite12.TabStop = False
        Me.txtLimite12.Text = "0,00"
        Me.txtLimite12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLimite12.Visible = False
        '
        'txtLimite11
        '
        Me.txtLimite11.AutoCompletar = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtLimite11.BackColor = System.Drawing.Color.White
        Me.txtLimite11.CorDeFundo = CType(3, Controles.TextoNumerico.TipoCorDeFundo)
        Me.txtLimite11.EnterTab = CType(0, Controles.TextoNumerico.SimNao)
        Me.txtLimite11.Foco = CType(0, Controles.TextoNumerico.TipoGotFocus)
        Me.txtLimite11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLimite11.ForeColor = System.Drawing.Color.Navy
        Me.txtLimite11.Formatacao = CType(9, Controles.TextoNumerico.TipoFormatacao)
        Me.txtLimite11.FormatacaoTexto = CType(0, Controles.TextoNumerico.TipoFonteEscolhida)
        Me.txtLimite11.Location = New System.Drawing.Point(408, 402)
        Me.txtLimite11.MaxLength = 50
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
