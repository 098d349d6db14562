Partial Class FRM_Cadastro_Cliente_ECFNFD
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Cliente_ECFNFD))
        Me.panelDadosProduto = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnlPrincipal = New System.Windows.Forms.Panel
        Me.lblTimeDeFutebol = New System.Windows.Forms.Label
        Me.txtNomeTimeFutebol = New Controles.TextoNumerico
        Me.pnlDataNascimento = New System.Windows.Forms.Panel
        Me.cboAno = New Stimulsoft.Controls.StiComboBox
        Me.cboMes = New Stimulsoft.Controls.StiComboBox
        Me.cboDia = New Stimulsoft.Controls.StiComboBox
        Me.lblDataNascimento = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtEmail = New Controles.TextoNumerico
        Me.cbCidade = New Stimulsoft.Controls.StiComboBox
        Me.lblComplemento = New System.Windows.Forms.Label
        Me.txtComplemento = New Controles.TextoNumerico
        Me.lblNumero = New System.Windows.Forms.Label
        Me.txtNumero = New Controles.TextoNumerico
        Me.txtDDD = New Controles.TextoNumerico
        Me.lblDDD = New System.Windows.Forms.Label
        Me.lblBairro = New System.Windows.Forms.Label
        Me.txtBairro = New Controles.TextoNumerico
        Me.cbFisicaJuridica = New Stimulsoft.Controls.StiComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblCPF = New System.Windows.Forms.Label
        Me.txtIE = New Controles.TextoNumerico
        Me.lblIE = New System.Windows.Forms.Label
        Me.cbEstado = New Stimulsoft.Controls.StiComboBox
        Me.lblEstado = New System.Windows.Forms.Label
        Me.lblCidade = New System.Windows.Forms.Label
        Me.lblEndereco = New System.Windows.Forms.Label
        Me.txtEndereco = New Controles.TextoNumerico
        Me.lblNomeCliente = New System.Windows.Forms.Label
        Me.txtCEP = New Controles.TextoNumerico
        Me.txtTelefone = New Controles.TextoNumerico
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.lblCEP = New System.Windows.Forms.Label
        Me.txtNomeCliente = New Controles.TextoNumerico
        Me.lblCNPJ = New System.Windows.Forms.Label
        Me.txtCPF = New Controles.TextoNumerico
        Me.txtCNPJ = New Controles.TextoNumerico
        Me.pnlFidelidade = New System.Windows.Forms.Panel
        Me.chkPontosFidelidade = New DevExpress.XtraEditors.CheckEdit
        Me.chkCpfNoCupomFiscal = New DevExpress.XtraEditors.CheckEdit
        Me.lblRodaPe = New System.Windows.Forms.Label
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenu_Continua = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenu_Consumidor_Padrao = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenu_Pesquisa_Cliente = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenu_Limpa_campos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenu_Cadastro_Cliente = New DevExpress.XtraBars.BarButtonItem
        Me.btnF2 = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.imlMenu = New System.Windows.Forms.ImageList
        Me.bmrMenu = New DevExpress.XtraBars.BarManager
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel
        Me.lblRodaPeLeft = New DevExpress.XtraEditors.LabelControl
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlPrincipal.SuspendLayout()
        Me.pnlDataNascimento.SuspendLayout()
        Me.pnlFidelidade.SuspendLayout()
        CType(Me.chkPontosFidelidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCpfNoCupomFiscal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 39)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(630, 283)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.pnlPrincipal)
        Me.GroupBox1.Controls.Add(Me.pnlFidelidade)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(609, 268)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cliente"
        '
        'pnlPrincipal
        '
        Me.pnlPrincipal.Controls.Add(Me.lblTimeDeFutebol)
        Me.pnlPrincipal.Controls.Add(Me.txtNomeTimeFutebol)
        Me.pnlPrincipal.Controls.Add(Me.pnlDataNascimento)
        Me.pnlPrincipal.Controls.Add(Me.lblEmail)
        Me.pnlPrincipal.Controls.Add(Me.txtEmail)
        Me.pnlPrincipal.Controls.Add(Me.cbCidade)
        Me.pnlPrincipal.Controls.Add(Me.lblComplemento)
        Me.pnlPrincipal.Controls.Add(Me.txtComplemento)
        Me.pnlPrincipal.Controls.Add(Me.lblNumero)
        Me.pnlPrincipal.Controls.Add(Me.txtNumero)
        Me.pnlPrincipal.Controls.Add(Me.txtDDD)
        Me.pnlPrincipal.Controls.Add(Me.lblDDD)
        Me.pnlPrincipal.Controls.Add(Me.lblBairro)
        Me.pnlPrincipal.Controls.Add(Me.txtBairro)
        Me.pnlPrincipal.Controls.Add(Me.cbFisicaJuridica)
        Me.pnlPrincipal.Controls.Add(Me.Label1)
        Me.pnlPrincipal.Controls.Add(Me.lblCPF)
        Me.pnlPrincipal.Controls.Add(Me.txtIE)
        Me.pnlPrincipal.Controls.Add(Me.lblIE)
        Me.pnlPrincipal.Controls.Add(Me.cbEstado)
        Me.pnlPrincipal.Controls.Add(Me.lblEstado)
        Me.pnlPrincipal.Controls.Add(Me.lblCidade)
        Me.pnlPrincipal.Controls.Add(Me.lblEndereco)
        Me.pnlPrincipal.Controls.Add(Me.txtEndereco)
        Me.pnlPrincipal.Controls.Add(Me.lblNomeCliente)
        Me.pnlPrincipal.Controls.Add(Me.txtCEP)
        Me.pnlPrincipal.Controls.Add(Me.txtTelefone)
        Me.pnlPrincipal.Controls.Add(Me.lblTelefone)
        Me.pnlPrincipal.Controls.Add(Me.lblCEP)
        Me.pnlPrincipal.Controls.Add(Me.txtNomeCliente)
        Me.pnlPrincipal.Controls.Add(Me.lblCNPJ)
        Me.pnlPrincipal.Controls.Add(Me.txtCPF)
        Me.pnlPrincipal.Controls.Add(Me.txtCNPJ)
        Me.pnlPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPrincipal.Location = New System.Drawing.Point(3, 49)
        Me.pnlPrincipal.Name = "pnlPrincipal"
        Me.pnlPrincipal.Size = New System.Drawing.Size(603, 216)
        Me.pnlPrincipal.TabIndex = 286
        '
        'lblTimeDeFutebol
        '
        Me.lblTimeDeFutebol.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeDeFutebol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeDeFutebol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeDeFutebol.Location = New System.Drawing.Point(313, 167)
        Me.lblTimeDeFutebol.Name = "lblTimeDeFutebol"
        Me.lblTimeDeFutebol.Size = New System.Drawing.Size(98, 12)
        Me.lblTimeDeFutebol.TabIndex = 287
        Me.lblTimeDeFutebol.Text = "Time de Futebol"
        Me.lblTimeDeFutebol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeTimeFutebol
        '
        Me.txtNomeTimeFutebol.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeTimeFutebol.BackColor = System.Drawing.Color.White
        Me.txtNomeTimeFutebol.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.UmaCor
        Me.txtNomeTimeFutebol.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeTimeFutebol.Foco = Controles.TextoNumerico.TipoGotFocus.Um
        Me.txtNomeTimeFutebol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeTimeFutebol.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeTimeFutebol.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeTimeFutebol.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Maiusculo
        Me.txtNomeTimeFutebol.Location = New System.Drawing.Point(316, 182)
        Me.txtNomeTimeFutebol.MaxLength = 60
        Me.txtNomeTimeFutebol.MostrarMensagem = True
        Me.txtNomeTimeFutebol.Name = "txtNomeTimeFutebol"
        Me.txtNomeTimeFutebol.ReadOnly = True
        Me.txtNomeTimeFutebol.Size = New System.Drawing.Size(240, 20)
        Me.txtNomeTimeFutebol.TabIndex = 14
        Me.txtNomeTimeFutebol.Tag = "OBRIGATORIO"
        '
        'pnlDataNascimento
        '
        Me.pnlDataNascimento.Controls.Add(Me.cboAno)
        Me.pnlDataNascimento.Controls.Add(Me.cboMes)
        Me.pnlDataNascimento.Controls.Add(Me.cboDia)
        Me.pnlDataNascimento.Controls.Add(Me.lblDataNascimento)
        Me.pnlDataNascimento.Location = New System.Drawing.Point(309, 3)
        Me.pnlDataNascimento.Name = "pnlDataNascimento"
        Me.pnlDataNascimento.Size = New System.Drawing.Size(233, 41)
        Me.pnlDataNascimento.TabIndex = 285
        Me.pnlDataNascimento.Visible = False
        '
        'cboAno
        '
        Me.cboAno.BackColor = System.Drawing.Color.White
        Me.cboAno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAno.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cboAno.ForeColor = System.Drawing.Color.Navy
        Me.cboAno.Location = New System.Drawing.Point(156, 18)
        Me.cboAno.MaxLength = 2
        Me.cboAno.Name = "cboAno"
        Me.cboAno.Size = New System.Drawing.Size(69, 20)
        Me.cboAno.TabIndex = 275
        '
        'cboMes
        '
        Me.cboMes.BackColor = System.Drawing.Color.White
        Me.cboMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMes.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cboMes.ForeColor = System.Drawing.Color.Navy
        Me.cboMes.Location = New System.Drawing.Point(61, 18)
        Me.cboMes.MaxLength = 2
        Me.cboMes.Name = "cboMes"
        Me.cboMes.Size = New System.Drawing.Size(89, 20)
        Me.cboMes.TabIndex = 274
        '
        'cboDia
        '
        Me.cboDia.BackColor = System.Drawing.Color.White
        Me.cboDia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cboDia.ForeColor = System.Drawing.Color.Navy
        Me.cboDia.Location = New System.Drawing.Point(7, 18)
        Me.cboDia.MaxLength = 2
        Me.cboDia.Name = "cboDia"
        Me.cboDia.Size = New System.Drawing.Size(48, 20)
        Me.cboDia.TabIndex = 273
        '
        'lblDataNascimento
        '
        Me.lblDataNascimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataNascimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataNascimento.Location = New System.Drawing.Point(7, 3)
        Me.lblDataNascimento.Name = "lblDataNascimento"
        Me.lblDataNascimento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDataNascimento.Size = New System.Drawing.Size(104, 13)
        Me.lblDataNascimento.TabIndex = 272
        Me.lblDataNascimento.Text = "Data Nascimento"
        Me.lblDataNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmail
        '
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmail.Location = New System.Drawing.Point(9, 166)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(72, 12)
        Me.lblEmail.TabIndex = 284
        Me.lblEmail.Text = "E-mail"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.UmaCor
        Me.txtEmail.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmail.Foco = Controles.TextoNumerico.TipoGotFocus.Um
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Navy
        Me.txtEmail.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtEmail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Maiusculo
        Me.txtEmail.Location = New System.Drawing.Point(9, 182)
        Me.txtEmail.MaxLength = 60
        Me.txtEmail.MostrarMensagem = True
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(272, 20)
        Me.txtEmail.TabIndex = 13
        Me.txtEmail.Tag = "OBRIGATORIO"
        '
        'cbCidade
        '
        Me.cbCidade.BackColor = System.Drawing.Color.White
        Me.cbCidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbCidade.ForeColor = System.Drawing.Color.Navy
        Me.cbCidade.Location = New System.Drawing.Point(316, 142)
        Me.cbCidade.MaxLength = 2
        Me.cbCidade.Name = "cbCidade"
        Me.cbCidade.Size = New System.Drawing.Size(240, 20)
        Me.cbCidade.TabIndex = 12
        '
        'lblComplemento
        '
        Me.lblComplemento.BackColor = System.Drawing.Color.Transparent
        Me.lblComplemento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplemento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComplemento.Location = New System.Drawing.Point(388, 86)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(104, 12)
        Me.lblComplemento.TabIndex = 282
        Me.lblComplemento.Text = "Complemento"
        Me.lblComplemento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComplemento
        '
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.BackColor = System.Drawing.Color.White
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.UmaCor
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.Um
        Me.txtComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Minusculo
        Me.txtComplemento.Location = New System.Drawing.Point(388, 102)
        Me.txtComplemento.MaxLength = 100
        Me.txtComplemento.MostrarMensagem = True
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Size = New System.Drawing.Size(168, 20)
        Me.txtComplemento.TabIndex = 9
        Me.txtComplemento.Tag = "OBRIGATORIO"
        Me.txtComplemento.Text = "RUA DAS FLORES 100"
        '
        'lblNumero
        '
        Me.lblNumero.BackColor = System.Drawing.Color.Transparent
        Me.lblNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumero.Location = New System.Drawing.Point(316, 86)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(72, 12)
        Me.lblNumero.TabIndex = 280
        Me.lblNumero.Text = "Número"
        Me.lblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumero
        '
        Me.txtNumero.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.BackColor = System.Drawing.Color.White
        Me.txtNumero.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.UmaCor
        Me.txtNumero.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.Foco = Controles.TextoNumerico.TipoGotFocus.Um
        Me.txtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.ForeColor = System.Drawing.Color.Navy
        Me.txtNumero.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumero.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Minusculo
        Me.txtNumero.Location = New System.Drawing.Point(316, 102)
        Me.txtNumero.MaxLength = 8
        Me.txtNumero.MostrarMensagem = True
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(52, 20)
        Me.txtNumero.TabIndex = 8
        Me.txtNumero.Tag = "OBRIGATORIO"
        Me.txtNumero.Text = "222"
        '
        'txtDDD
        '
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.BackColor = System.Drawing.Color.White
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.UmaCor
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.Zero
        Me.txtDDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Minusculo
        Me.txtDDD.Location = New System.Drawing.Point(316, 62)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.MostrarMensagem = True
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Size = New System.Drawing.Size(52, 20)
        Me.txtDDD.TabIndex = 4
        Me.txtDDD.Text = "11"
        '
        'lblDDD
        '
        Me.lblDDD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDD.Location = New System.Drawing.Point(316, 46)
        Me.lblDDD.Name = "lblDDD"
        Me.lblDDD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDDD.Size = New System.Drawing.Size(32, 12)
        Me.lblDDD.TabIndex = 278
        Me.lblDDD.Text = "DDD"
        Me.lblDDD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBairro
        '
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBairro.Location = New System.Drawing.Point(9, 126)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(72, 12)
        Me.lblBairro.TabIndex = 276
        Me.lblBairro.Text = "Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.BackColor = System.Drawing.Color.White
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.UmaCor
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.Zero
        Me.txtBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Minusculo
        Me.txtBairro.Location = New System.Drawing.Point(9, 142)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.MostrarMensagem = True
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(217, 20)
        Me.txtBairro.TabIndex = 10
        Me.txtBairro.Tag = "OBRIGATORIO"
        Me.txtBairro.Text = "JARDIM EXEMPLO"
        '
        'cbFisicaJuridica
        '
        Me.cbFisicaJuridica.BackColor = System.Drawing.Color.White
        Me.cbFisicaJuridica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFisicaJuridica.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbFisicaJuridica.ForeColor = System.Drawing.Color.Navy
        Me.cbFisicaJuridica.Items.AddRange(New Object() {"FISICA", "JURIDICA"})
        Me.cbFisicaJuridica.Location = New System.Drawing.Point(9, 22)
        Me.cbFisicaJuridica.MaxLength = 2
        Me.cbFisicaJuridica.Name = "cbFisicaJuridica"
        Me.cbFisicaJuridica.Size = New System.Drawing.Size(104, 20)
        Me.cbFisicaJuridica.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 12)
        Me.Label1.TabIndex = 274
        Me.Label1.Text = "Pessoa"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCPF
        '
        Me.lblCPF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCPF.Location = New System.Drawing.Point(129, 6)
        Me.lblCPF.Name = "lblCPF"
        Me.lblCPF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCPF.Size = New System.Drawing.Size(72, 12)
        Me.lblCPF.TabIndex = 272
        Me.lblCPF.Text = "CPF"
        Me.lblCPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIE
        '
        Me.txtIE.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIE.BackColor = System.Drawing.Color.White
        Me.txtIE.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.UmaCor
        Me.txtIE.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIE.Foco = Controles.TextoNumerico.TipoGotFocus.Zero
        Me.txtIE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIE.ForeColor = System.Drawing.Color.Navy
        Me.txtIE.Formatacao = Controles.TextoNumerico.TipoFormatacao.InscricaoEstadual
        Me.txtIE.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Minusculo
        Me.txtIE.Location = New System.Drawing.Point(316, 22)
        Me.txtIE.MaxLength = 20
        Me.txtIE.MostrarMensagem = True
        Me.txtIE.Name = "txtIE"
        Me.txtIE.Size = New System.Drawing.Size(104, 20)
        Me.txtIE.TabIndex = 2
        Me.txtIE.Text = "11.222.333/0001-44"
        Me.txtIE.Visible = False
        '
        'lblIE
        '
        Me.lblIE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIE.Location = New System.Drawing.Point(316, 6)
        Me.lblIE.Name = "lblIE"
        Me.lblIE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIE.Size = New System.Drawing.Size(104, 12)
        Me.lblIE.TabIndex = 271
        Me.lblIE.Text = "Inscrição Estadual"
        Me.lblIE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblIE.Visible = False
        '
        'cbEstado
        '
        Me.cbEstado.BackColor = System.Drawing.Color.White
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cbEstado.ForeColor = System.Drawing.Color.Navy
        Me.cbEstado.Location = New System.Drawing.Point(232, 141)
        Me.cbEstado.MaxLength = 2
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(48, 20)
        Me.cbEstado.TabIndex = 11
        '
        'lblEstado
        '
        Me.lblEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstado.Location = New System.Drawing.Point(232, 125)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(32, 12)
        Me.lblEstado.TabIndex = 241
        Me.lblEstado.Text = "U.F."
        Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCidade
        '
        Me.lblCidade.BackColor = System.Drawing.Color.Transparent
        Me.lblCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCidade.Location = New System.Drawing.Point(316, 126)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(72, 12)
        Me.lblCidade.TabIndex = 240
        Me.lblCidade.Text = "Cidade"
        Me.lblCidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndereco
        '
        Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndereco.Location = New System.Drawing.Point(9, 86)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(72, 12)
        Me.lblEndereco.TabIndex = 222
        Me.lblEndereco.Text = "Endereco"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.BackColor = System.Drawing.Color.White
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.UmaCor
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Um
        Me.txtEndereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Minusculo
        Me.txtEndereco.Location = New System.Drawing.Point(9, 102)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(272, 20)
        Me.txtEndereco.TabIndex = 7
        Me.txtEndereco.Tag = "OBRIGATORIO"
        Me.txtEndereco.Text = "RUA DAS FLORES 100"
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeCliente.Location = New System.Drawing.Point(9, 46)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.Size = New System.Drawing.Size(56, 12)
        Me.lblNomeCliente.TabIndex = 220
        Me.lblNomeCliente.Text = "Nome"
        Me.lblNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCEP
        '
        Me.txtCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.BackColor = System.Drawing.Color.White
        Me.txtCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.UmaCor
        Me.txtCEP.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCEP.Foco = Controles.TextoNumerico.TipoGotFocus.Zero
        Me.txtCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.CEP
        Me.txtCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Minusculo
        Me.txtCEP.Location = New System.Drawing.Point(476, 62)
        Me.txtCEP.MaxLength = 9
        Me.txtCEP.MostrarMensagem = True
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(80, 20)
        Me.txtCEP.TabIndex = 6
        Me.txtCEP.Tag = "OBRIGATORIO"
        Me.txtCEP.Text = "12345-678"
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.BackColor = System.Drawing.Color.White
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.UmaCor
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.Zero
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Minusculo
        Me.txtTelefone.Location = New System.Drawing.Point(388, 62)
        Me.txtTelefone.MaxLength = 10
        Me.txtTelefone.MostrarMensagem = True
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(72, 20)
        Me.txtTelefone.TabIndex = 5
        Me.txtTelefone.Text = "35550100"
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(388, 46)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelefone.Size = New System.Drawing.Size(64, 12)
        Me.lblTelefone.TabIndex = 237
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCEP
        '
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(476, 46)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(56, 12)
        Me.lblCEP.TabIndex = 231
        Me.lblCEP.Text = "CEP"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeCliente
        '
        Me.txtNomeCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.BackColor = System.Drawing.Color.White
        Me.txtNomeCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.UmaCor
        Me.txtNomeCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.Foco = Controles.TextoNumerico.TipoGotFocus.Zero
        Me.txtNomeCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNomeCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Minusculo
        Me.txtNomeCliente.Location = New System.Drawing.Point(9, 62)
        Me.txtNomeCliente.MaxLength = 100
        Me.txtNomeCliente.MostrarMensagem = True
        Me.txtNomeCliente.Name = "txtNomeCliente"
        Me.txtNomeCliente.Size = New System.Drawing.Size(272, 20)
        Me.txtNomeCliente.TabIndex = 3
        Me.txtNomeCliente.Text = "COMERCIAL EXEMPLO LTDA"
        '
        'lblCNPJ
        '
        Me.lblCNPJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNPJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCNPJ.Location = New System.Drawing.Point(129, 6)
        Me.lblCNPJ.Name = "lblCNPJ"
        Me.lblCNPJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCNPJ.Size = New System.Drawing.Size(64, 12)
        Me.lblCNPJ.TabIndex = 270
        Me.lblCNPJ.Text = "CNPJ"
        Me.lblCNPJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCNPJ.Visible = False
        '
        'txtCPF
        '
        Me.txtCPF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCPF.BackColor = System.Drawing.Color.White
        Me.txtCPF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.UmaCor
        Me.txtCPF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCPF.Foco = Controles.TextoNumerico.TipoGotFocus.Zero
        Me.txtCPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPF.ForeColor = System.Drawing.Color.Navy
        Me.txtCPF.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
        Me.txtCPF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Minusculo
        Me.txtCPF.Location = New System.Drawing.Point(129, 22)
        Me.txtCPF.MaxLength = 20
        Me.txtCPF.MostrarMensagem = True
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Size = New System.Drawing.Size(152, 20)
        Me.txtCPF.TabIndex = 1
        Me.txtCPF.Text = "11.222.333/0001-44"
        '
        'txtCNPJ
        '
        Me.txtCNPJ.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.UmaCor
        Me.txtCNPJ.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.Foco = Controles.TextoNumerico.TipoGotFocus.Zero
        Me.txtCNPJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CGC
        Me.txtCNPJ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Minusculo
        Me.txtCNPJ.Location = New System.Drawing.Point(129, 22)
        Me.txtCNPJ.MaxLength = 20
        Me.txtCNPJ.MostrarMensagem = True
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Size = New System.Drawing.Size(120, 20)
        Me.txtCNPJ.TabIndex = 1
        Me.txtCNPJ.Text = "11.222.333/0001-44"
        Me.txtCNPJ.Visible = False
        '
        'pnlFidelidade
        '
        Me.pnlFidelidade.Controls.Add(Me.chkPontosFidelidade)
        Me.pnlFidelidade.Controls.Add(Me.chkCpfNoCupomFiscal)
        Me.pnlFidelidade.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFidelidade.Location = New System.Drawing.Point(3, 17)
        Me.pnlFidelidade.Name = "pnlFidelidade"
        Me.pnlFidelidade.Size = New System.Drawing.Size(603, 32)
        Me.pnlFidelidade.TabIndex = 287
        '
        'chkPontosFidelidade
        '
        Me.chkPontosFidelidade.EditValue = True
        Me.chkPontosFidelidade.Location = New System.Drawing.Point(267, 3)
        Me.chkPontosFidelidade.Name = "chkPontosFidelidade"
        Me.chkPontosFidelidade.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkPontosFidelidade.Properties.Appearance.Options.UseForeColor = True
        Me.chkPontosFidelidade.Properties.Caption = "Pontos Fidelidade"
        Me.chkPontosFidelidade.Size = New System.Drawing.Size(232, 19)
        Me.chkPontosFidelidade.TabIndex = 13
        '
        'chkCpfNoCupomFiscal
        '
        Me.chkCpfNoCupomFiscal.EditValue = True
        Me.chkCpfNoCupomFiscal.Location = New System.Drawing.Point(13, 3)
        Me.chkCpfNoCupomFiscal.Name = "chkCpfNoCupomFiscal"
        Me.chkCpfNoCupomFiscal.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkCpfNoCupomFiscal.Properties.Appearance.Options.UseForeColor = True
        Me.chkCpfNoCupomFiscal.Properties.Caption = "CPF No Cupom Fiscal"
        Me.chkCpfNoCupomFiscal.Size = New System.Drawing.Size(198, 19)
        Me.chkCpfNoCupomFiscal.TabIndex = 12
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRodaPe.AutoSize = True
        Me.lblRodaPe.BackColor = System.Drawing.Color.Transparent
        Me.lblRodaPe.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRodaPe.ForeColor = System.Drawing.Color.Red
        Me.lblRodaPe.Location = New System.Drawing.Point(441, 332)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(209, 14)
        Me.lblRodaPe.TabIndex = 16
        Me.lblRodaPe.Text = " * Atenção: Somente clientes cadastrados"
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.Black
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnF2), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.ImageIndex = 1
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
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
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenu_Continua), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenu_Consumidor_Padrao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenu_Pesquisa_Cliente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenu_Limpa_campos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenu_Cadastro_Cliente)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenu_Continua
        '
        Me.btnMenu_Continua.Caption = "Continua"
        Me.btnMenu_Continua.Id = 22
        Me.btnMenu_Continua.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenu_Continua.Name = "btnMenu_Continua"
        '
        'btnMenu_Consumidor_Padrao
        '
        Me.btnMenu_Consumidor_Padrao.Caption = "Consumidor Padrão"
        Me.btnMenu_Consumidor_Padrao.Id = 25
        Me.btnMenu_Consumidor_Padrao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenu_Consumidor_Padrao.Name = "btnMenu_Consumidor_Padrao"
        '
        'btnMenu_Pesquisa_Cliente
        '
        Me.btnMenu_Pesquisa_Cliente.Caption = "Procura Cliente"
        Me.btnMenu_Pesquisa_Cliente.Id = 26
        Me.btnMenu_Pesquisa_Cliente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnMenu_Pesquisa_Cliente.Name = "btnMenu_Pesquisa_Cliente"
        '
        'btnMenu_Limpa_campos
        '
        Me.btnMenu_Limpa_campos.Caption = "Limpa campos"
        Me.btnMenu_Limpa_campos.Id = 27
        Me.btnMenu_Limpa_campos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenu_Limpa_campos.Name = "btnMenu_Limpa_campos"
        '
        'btnMenu_Cadastro_Cliente
        '
        Me.btnMenu_Cadastro_Cliente.Caption = "Cadastro Cliente"
        Me.btnMenu_Cadastro_Cliente.Id = 28
        Me.btnMenu_Cadastro_Cliente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenu_Cadastro_Cliente.Name = "btnMenu_Cadastro_Cliente"
        '
        'btnF2
        '
        Me.btnF2.Caption = "F2 - Continua"
        Me.btnF2.Id = 24
        Me.btnF2.ImageIndex = 2
        Me.btnF2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnF2.Name = "btnF2"
        Me.btnF2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonOperacoes.DisabledImage.png")
        Me.imlMenu.Images.SetKeyName(2, "PowerButtonF2.Image.gif")
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenu_Continua, Me.btnF2, Me.btnMenu_Consumidor_Padrao, Me.btnMenu_Pesquisa_Cliente, Me.btnMenu_Limpa_campos, Me.btnMenu_Cadastro_Cliente})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 29
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(650, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 350)
        Me.barDockControlBottom.Size = New System.Drawing.Size(650, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 313)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(650, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 313)
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'lblRodaPeLeft
        '
        Me.lblRodaPeLeft.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPeLeft.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPeLeft.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPeLeft.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPeLeft.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblRodaPeLeft.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodaPeLeft.Location = New System.Drawing.Point(0, 328)
        Me.lblRodaPeLeft.Name = "lblRodaPeLeft"
        Me.lblRodaPeLeft.Size = New System.Drawing.Size(650, 22)
        Me.lblRodaPeLeft.TabIndex = 454
        Me.lblRodaPeLeft.Text = " F2 - Continua  |  F5 - Consumidor Padrao  |  F7 - Procura Cliente  |  F9 - Cada" & _
            "stro Cliente  "
        '
        'FRM_Cadastro_Cliente_ECFNFD
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(650, 350)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.lblRodaPeLeft)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Cliente_ECFNFD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Identificação do Consumidor"
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlPrincipal.ResumeLayout(False)
        Me.pnlPrincipal.PerformLayout()
        Me.pnlDataNascimento.ResumeLayout(False)
        Me.pnlFidelidade.ResumeLayout(False)
        CType(Me.chkPontosFidelidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCpfNoCupomFiscal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
