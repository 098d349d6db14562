Partial Class FRM_Cadastro_Cliente_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_Cliente_Entrega))
        Me.panelDadosProduto = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtNomeTimeFutebol = New Controles.TextoNumerico()
        Me.lblTimeDeFutebol = New System.Windows.Forms.Label()
        Me.chkCpfNoCupomFiscal = New Stimulsoft.Controls.StiCheckBox()
        Me.chkFidelidadeWeb = New Stimulsoft.Controls.StiCheckBox()
        Me.txtIE = New Controles.TextoNumerico()
        Me.lblIE = New System.Windows.Forms.Label()
        Me.txtDDD = New Controles.TextoNumerico()
        Me.cbCidade = New Stimulsoft.Controls.StiComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbEstado = New Stimulsoft.Controls.StiComboBox()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.cbRegiao = New Stimulsoft.Controls.StiComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cbAno = New Stimulsoft.Controls.StiComboBox()
        Me.cbMes = New Stimulsoft.Controls.StiComboBox()
        Me.cbDia = New Stimulsoft.Controls.StiComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbTipoPessoa = New Stimulsoft.Controls.StiComboBox()
        Me.lblNumero = New System.Windows.Forms.Label()
        Me.txtNumero = New Controles.TextoNumerico()
        Me.lblCPF_CNPJ = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCNPJ = New Controles.TextoNumerico()
        Me.txtCPF = New Controles.TextoNumerico()
        Me.cbTipoMoradia = New Stimulsoft.Controls.StiComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbTipoMidia = New Stimulsoft.Controls.StiComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCodigo = New Controles.TextoNumerico()
        Me.lblComplemento = New System.Windows.Forms.Label()
        Me.txtComplemento = New Controles.TextoNumerico()
        Me.txtTaxaEntrega = New Controles.TextoNumerico()
        Me.lblTaxaEntrega = New System.Windows.Forms.Label()
        Me.txtOperador = New System.Windows.Forms.Label()
        Me.txtBairro = New Controles.TextoNumerico()
        Me.lblBairro = New System.Windows.Forms.Label()
        Me.txtObservacao = New Controles.TextoNumerico()
        Me.lblObservacao = New System.Windows.Forms.Label()
        Me.lblEndereco = New System.Windows.Forms.Label()
        Me.lblOperador = New System.Windows.Forms.Label()
        Me.txtDataAtualizacao = New System.Windows.Forms.Label()
        Me.txtEndereco = New Controles.TextoNumerico()
        Me.lblDataAtualizacao = New System.Windows.Forms.Label()
        Me.lblNomeCliente = New System.Windows.Forms.Label()
        Me.txtTelefone = New Controles.TextoNumerico()
        Me.lblTelefone = New System.Windows.Forms.Label()
        Me.lblCEP = New System.Windows.Forms.Label()
        Me.lblDataNascimento = New System.Windows.Forms.Label()
        Me.chkHomem = New Stimulsoft.Controls.StiCheckBox()
        Me.txtNomeCliente = New Controles.TextoNumerico()
        Me.txtCEP = New Controles.TextoNumerico()
        Me.txtContadorCEP = New Controles.TextoNumerico()
        Me.txtDDDCelular = New Controles.TextoNumerico()
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar()
        Me.OutlookPanelFoto = New Stimulsoft.Controls.StiOutlookPanel()
        Me.txtCartaoCredito = New Controles.TextoNumerico()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNumeroCartaoCredito = New Controles.TextoNumerico()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCodSegurancaCartao = New Controles.TextoNumerico()
        Me.txtValidadeCartaoCredito = New Controles.TextoNumerico()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.OutlookPanelCartaoCredito = New Stimulsoft.Controls.StiOutlookPanel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtEmailAlternativo = New Controles.TextoNumerico()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtEmail = New Controles.TextoNumerico()
        Me.txtTelefoneCelular = New Controles.TextoNumerico()
        Me.txtDDDComercial = New Controles.TextoNumerico()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtTelefoneComercial = New Controles.TextoNumerico()
        Me.imlMenu = New System.Windows.Forms.ImageList()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager()
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuMapa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        Me.lblRodaPE = New DevExpress.XtraEditors.LabelControl()
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelFoto.SuspendLayout()
        Me.OutlookPanelCartaoCredito.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Location = New System.Drawing.Point(8, 40)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(544, 409)
        Me.panelDadosProduto.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtNomeTimeFutebol)
        Me.GroupBox1.Controls.Add(Me.lblTimeDeFutebol)
        Me.GroupBox1.Controls.Add(Me.chkCpfNoCupomFiscal)
        Me.GroupBox1.Controls.Add(Me.chkFidelidadeWeb)
        Me.GroupBox1.Controls.Add(Me.txtIE)
        Me.GroupBox1.Controls.Add(Me.lblIE)
        Me.GroupBox1.Controls.Add(Me.txtDDD)
        Me.GroupBox1.Controls.Add(Me.cbCidade)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.cbEstado)
        Me.GroupBox1.Controls.Add(Me.lblEstado)
        Me.GroupBox1.Controls.Add(Me.cbRegiao)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.cbAno)
        Me.GroupBox1.Controls.Add(Me.cbMes)
        Me.GroupBox1.Controls.Add(Me.cbDia)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cbTipoPessoa)
        Me.GroupBox1.Controls.Add(Me.lblNumero)
        Me.GroupBox1.Controls.Add(Me.txtNumero)
        Me.GroupBox1.Controls.Add(Me.lblCPF_CNPJ)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtCNPJ)
        Me.GroupBox1.Controls.Add(Me.txtCPF)
        Me.GroupBox1.Controls.Add(Me.cbTipoMoradia)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cbTipoMidia)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtCodigo)
        Me.GroupBox1.Controls.Add(Me.lblComplemento)
        Me.GroupBox1.Controls.Add(Me.txtComplemento)
        Me.GroupBox1.Controls.Add(Me.txtTaxaEntrega)
        Me.GroupBox1.Controls.Add(Me.lblTaxaEntrega)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.txtBairro)
        Me.GroupBox1.Controls.Add(Me.lblBairro)
        Me.GroupBox1.Controls.Add(Me.txtObservacao)
        Me.GroupBox1.Controls.Add(Me.lblObservacao)
        Me.GroupBox1.Controls.Add(Me.lblEndereco)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.txtEndereco)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblNomeCliente)
        Me.GroupBox1.Controls.Add(Me.txtTelefone)
        Me.GroupBox1.Controls.Add(Me.lblTelefone)
        Me.GroupBox1.Controls.Add(Me.lblCEP)
        Me.GroupBox1.Controls.Add(Me.lblDataNascimento)
        Me.GroupBox1.Controls.Add(Me.chkHomem)
        Me.GroupBox1.Controls.Add(Me.txtNomeCliente)
        Me.GroupBox1.Controls.Add(Me.txtCEP)
        Me.GroupBox1.Controls.Add(Me.txtContadorCEP)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(530, 400)
        Me.GroupBox1.TabIndex = 315
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'txtNomeTimeFutebol
        '
        Me.txtNomeTimeFutebol.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeTimeFutebol.BackColor = System.Drawing.Color.White
        Me.txtNomeTimeFutebol.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtNomeTimeFutebol.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeTimeFutebol.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtNomeTimeFutebol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeTimeFutebol.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeTimeFutebol.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtNomeTimeFutebol.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNomeTimeFutebol.Location = New System.Drawing.Point(8, 305)
        Me.txtNomeTimeFutebol.MaxLength = 100
        Me.txtNomeTimeFutebol.MostrarMensagem = True
        Me.txtNomeTimeFutebol.Name = "txtNomeTimeFutebol"
        Me.txtNomeTimeFutebol.ReadOnly = True
        Me.txtNomeTimeFutebol.Size = New System.Drawing.Size(240, 20)
        Me.txtNomeTimeFutebol.TabIndex = 25
        Me.txtNomeTimeFutebol.Tag = "OBRIGATORIO"
        '
        'lblTimeDeFutebol
        '
        Me.lblTimeDeFutebol.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeDeFutebol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeDeFutebol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeDeFutebol.Location = New System.Drawing.Point(8, 289)
        Me.lblTimeDeFutebol.Name = "lblTimeDeFutebol"
        Me.lblTimeDeFutebol.Size = New System.Drawing.Size(104, 12)
        Me.lblTimeDeFutebol.TabIndex = 320
        Me.lblTimeDeFutebol.Text = "Time de Futebol"
        Me.lblTimeDeFutebol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCpfNoCupomFiscal
        '
        Me.chkCpfNoCupomFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCpfNoCupomFiscal.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkCpfNoCupomFiscal.Image = Nothing
        Me.chkCpfNoCupomFiscal.Location = New System.Drawing.Point(388, 305)
        Me.chkCpfNoCupomFiscal.Name = "chkCpfNoCupomFiscal"
        Me.chkCpfNoCupomFiscal.Size = New System.Drawing.Size(132, 19)
        Me.chkCpfNoCupomFiscal.TabIndex = 27
        Me.chkCpfNoCupomFiscal.Text = "CPF No Cupom Fiscal"
        '
        'chkFidelidadeWeb
        '
        Me.chkFidelidadeWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFidelidadeWeb.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkFidelidadeWeb.Image = Nothing
        Me.chkFidelidadeWeb.Location = New System.Drawing.Point(280, 305)
        Me.chkFidelidadeWeb.Name = "chkFidelidadeWeb"
        Me.chkFidelidadeWeb.Size = New System.Drawing.Size(102, 19)
        Me.chkFidelidadeWeb.TabIndex = 26
        Me.chkFidelidadeWeb.Text = "Fidelidade Web"
        '
        'txtIE
        '
        Me.txtIE.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtIE.BackColor = System.Drawing.Color.White
        Me.txtIE.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtIE.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtIE.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtIE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIE.ForeColor = System.Drawing.Color.Navy
        Me.txtIE.Formatacao = Controles.TextoNumerico.TipoFormatacao.InscricaoEstadual
        Me.txtIE.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtIE.Location = New System.Drawing.Point(403, 104)
        Me.txtIE.MaxLength = 20
        Me.txtIE.MostrarMensagem = True
        Me.txtIE.Name = "txtIE"
        Me.txtIE.Size = New System.Drawing.Size(120, 20)
        Me.txtIE.TabIndex = 11
        Me.txtIE.Tag = "OBRIGATORIO"
        Me.txtIE.Visible = False
        '
        'lblIE
        '
        Me.lblIE.BackColor = System.Drawing.Color.Transparent
        Me.lblIE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIE.Location = New System.Drawing.Point(403, 88)
        Me.lblIE.Name = "lblIE"
        Me.lblIE.Size = New System.Drawing.Size(104, 14)
        Me.lblIE.TabIndex = 316
        Me.lblIE.Text = "Inscrição Estadual"
        Me.lblIE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblIE.Visible = False
        '
        'txtDDD
        '
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtDDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDDD.Location = New System.Drawing.Point(8, 64)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.MostrarMensagem = True
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Size = New System.Drawing.Size(24, 20)
        Me.txtDDD.TabIndex = 3
        Me.txtDDD.Tag = "OBRIGATORIO"
        Me.txtDDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbCidade
        '
        Me.cbCidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCidade.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbCidade.ForeColor = System.Drawing.Color.Navy
        Me.cbCidade.Location = New System.Drawing.Point(280, 224)
        Me.cbCidade.MaxLength = 2
        Me.cbCidade.Name = "cbCidade"
        Me.cbCidade.Size = New System.Drawing.Size(240, 20)
        Me.cbCidade.TabIndex = 20
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(280, 208)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 12)
        Me.Label13.TabIndex = 314
        Me.Label13.Text = "Cidade"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEstado
        '
        Me.cbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstado.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbEstado.ForeColor = System.Drawing.Color.Navy
        Me.cbEstado.Location = New System.Drawing.Point(200, 224)
        Me.cbEstado.MaxLength = 2
        Me.cbEstado.Name = "cbEstado"
        Me.cbEstado.Size = New System.Drawing.Size(48, 20)
        Me.cbEstado.TabIndex = 19
        '
        'lblEstado
        '
        Me.lblEstado.BackColor = System.Drawing.Color.Transparent
        Me.lblEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstado.Location = New System.Drawing.Point(200, 208)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(32, 12)
        Me.lblEstado.TabIndex = 313
        Me.lblEstado.Text = "U.F."
        Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbRegiao
        '
        Me.cbRegiao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRegiao.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbRegiao.ForeColor = System.Drawing.Color.Navy
        Me.cbRegiao.Location = New System.Drawing.Point(96, 144)
        Me.cbRegiao.MaxLength = 2
        Me.cbRegiao.Name = "cbRegiao"
        Me.cbRegiao.Size = New System.Drawing.Size(152, 20)
        Me.cbRegiao.TabIndex = 13
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(96, 128)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 14)
        Me.Label22.TabIndex = 310
        Me.Label22.Text = "Região"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbAno
        '
        Me.cbAno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAno.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbAno.ForeColor = System.Drawing.Color.Navy
        Me.cbAno.Location = New System.Drawing.Point(464, 266)
        Me.cbAno.MaxLength = 2
        Me.cbAno.Name = "cbAno"
        Me.cbAno.Size = New System.Drawing.Size(56, 20)
        Me.cbAno.TabIndex = 24
        '
        'cbMes
        '
        Me.cbMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMes.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbMes.ForeColor = System.Drawing.Color.Navy
        Me.cbMes.Items.AddRange(New Object() {"", "Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho", "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro"})
        Me.cbMes.Location = New System.Drawing.Point(344, 266)
        Me.cbMes.MaxLength = 2
        Me.cbMes.Name = "cbMes"
        Me.cbMes.Size = New System.Drawing.Size(112, 20)
        Me.cbMes.TabIndex = 23
        '
        'cbDia
        '
        Me.cbDia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDia.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.cbDia.ForeColor = System.Drawing.Color.Navy
        Me.cbDia.Location = New System.Drawing.Point(280, 266)
        Me.cbDia.MaxLength = 2
        Me.cbDia.Name = "cbDia"
        Me.cbDia.Size = New System.Drawing.Size(48, 20)
        Me.cbDia.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(32, 12)
        Me.Label3.TabIndex = 305
        Me.Label3.Text = "DDD"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipoPessoa
        '
        Me.cbTipoPessoa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoPessoa.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoPessoa.Items.AddRange(New Object() {"Física", "Jurídica"})
        Me.cbTipoPessoa.Location = New System.Drawing.Point(281, 63)
        Me.cbTipoPessoa.Name = "cbTipoPessoa"
        Me.cbTipoPessoa.Size = New System.Drawing.Size(112, 22)
        Me.cbTipoPessoa.TabIndex = 6
        '
        'lblNumero
        '
        Me.lblNumero.BackColor = System.Drawing.Color.Transparent
        Me.lblNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumero.Location = New System.Drawing.Point(280, 168)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(56, 12)
        Me.lblNumero.TabIndex = 302
        Me.lblNumero.Text = "Número"
        Me.lblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumero
        '
        Me.txtNumero.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNumero.BackColor = System.Drawing.Color.White
        Me.txtNumero.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtNumero.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNumero.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.ForeColor = System.Drawing.Color.Navy
        Me.txtNumero.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumero.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNumero.Location = New System.Drawing.Point(280, 184)
        Me.txtNumero.MaxLength = 8
        Me.txtNumero.MostrarMensagem = True
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(48, 20)
        Me.txtNumero.TabIndex = 16
        Me.txtNumero.Tag = "OBRIGATORIO"
        '
        'lblCPF_CNPJ
        '
        Me.lblCPF_CNPJ.BackColor = System.Drawing.Color.Transparent
        Me.lblCPF_CNPJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPF_CNPJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCPF_CNPJ.Location = New System.Drawing.Point(400, 48)
        Me.lblCPF_CNPJ.Name = "lblCPF_CNPJ"
        Me.lblCPF_CNPJ.Size = New System.Drawing.Size(80, 12)
        Me.lblCPF_CNPJ.TabIndex = 300
        Me.lblCPF_CNPJ.Text = "CPF"
        Me.lblCPF_CNPJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(280, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 12)
        Me.Label1.TabIndex = 299
        Me.Label1.Text = "Tipo Pessoa"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCNPJ
        '
        Me.txtCNPJ.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCNPJ.BackColor = System.Drawing.Color.White
        Me.txtCNPJ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtCNPJ.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCNPJ.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtCNPJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
        Me.txtCNPJ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCNPJ.Location = New System.Drawing.Point(403, 63)
        Me.txtCNPJ.MaxLength = 20
        Me.txtCNPJ.MostrarMensagem = True
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Size = New System.Drawing.Size(120, 20)
        Me.txtCNPJ.TabIndex = 7
        '
        'txtCPF
        '
        Me.txtCPF.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCPF.BackColor = System.Drawing.Color.White
        Me.txtCPF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtCPF.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCPF.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtCPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPF.ForeColor = System.Drawing.Color.Navy
        Me.txtCPF.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
        Me.txtCPF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCPF.Location = New System.Drawing.Point(404, 63)
        Me.txtCPF.MaxLength = 20
        Me.txtCPF.MostrarMensagem = True
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Size = New System.Drawing.Size(120, 20)
        Me.txtCPF.TabIndex = 7
        '
        'cbTipoMoradia
        '
        Me.cbTipoMoradia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoMoradia.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoMoradia.Items.AddRange(New Object() {"", "CASA", "APARTAMENTO", "EMPRESA"})
        Me.cbTipoMoradia.Location = New System.Drawing.Point(280, 144)
        Me.cbTipoMoradia.MaxLength = 2
        Me.cbTipoMoradia.Name = "cbTipoMoradia"
        Me.cbTipoMoradia.Size = New System.Drawing.Size(240, 22)
        Me.cbTipoMoradia.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(280, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 12)
        Me.Label5.TabIndex = 295
        Me.Label5.Text = "Tipo Moradia"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipoMidia
        '
        Me.cbTipoMidia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoMidia.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoMidia.Location = New System.Drawing.Point(8, 264)
        Me.cbTipoMidia.MaxLength = 2
        Me.cbTipoMidia.Name = "cbTipoMidia"
        Me.cbTipoMidia.Size = New System.Drawing.Size(240, 22)
        Me.cbTipoMidia.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 248)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 12)
        Me.Label4.TabIndex = 294
        Me.Label4.Text = "Conheceu como ?"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigo
        '
        Me.txtCodigo.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigo.BackColor = System.Drawing.Color.White
        Me.txtCodigo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCodigo.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtCodigo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCodigo.Location = New System.Drawing.Point(472, 20)
        Me.txtCodigo.MaxLength = 20
        Me.txtCodigo.MostrarMensagem = True
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(48, 20)
        Me.txtCodigo.TabIndex = 291
        Me.txtCodigo.Text = "Codigo"
        Me.txtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCodigo.Visible = False
        '
        'lblComplemento
        '
        Me.lblComplemento.BackColor = System.Drawing.Color.Transparent
        Me.lblComplemento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplemento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComplemento.Location = New System.Drawing.Point(336, 168)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(160, 12)
        Me.lblComplemento.TabIndex = 282
        Me.lblComplemento.Text = "Complemento"
        Me.lblComplemento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComplemento
        '
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtComplemento.BackColor = System.Drawing.Color.White
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtComplemento.Location = New System.Drawing.Point(336, 184)
        Me.txtComplemento.MaxLength = 100
        Me.txtComplemento.MostrarMensagem = True
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Size = New System.Drawing.Size(184, 20)
        Me.txtComplemento.TabIndex = 17
        Me.txtComplemento.Tag = "OBRIGATORIO"
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTaxaEntrega.BackColor = System.Drawing.Color.White
        Me.txtTaxaEntrega.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtTaxaEntrega.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTaxaEntrega.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtTaxaEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaEntrega.ForeColor = System.Drawing.Color.Navy
        Me.txtTaxaEntrega.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moedabr
        Me.txtTaxaEntrega.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(281, 104)
        Me.txtTaxaEntrega.MaxLength = 9
        Me.txtTaxaEntrega.MostrarMensagem = True
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(104, 20)
        Me.txtTaxaEntrega.TabIndex = 10
        Me.txtTaxaEntrega.Tag = "OBRIGATORIO"
        '
        'lblTaxaEntrega
        '
        Me.lblTaxaEntrega.BackColor = System.Drawing.Color.Transparent
        Me.lblTaxaEntrega.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxaEntrega.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTaxaEntrega.Location = New System.Drawing.Point(281, 88)
        Me.lblTaxaEntrega.Name = "lblTaxaEntrega"
        Me.lblTaxaEntrega.Size = New System.Drawing.Size(72, 14)
        Me.lblTaxaEntrega.TabIndex = 278
        Me.lblTaxaEntrega.Text = "Taxa Entrega"
        Me.lblTaxaEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(64, 24)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(168, 12)
        Me.txtOperador.TabIndex = 214
        Me.txtOperador.Text = "CARLOS PEREIRA"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtBairro.BackColor = System.Drawing.Color.White
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBairro.Location = New System.Drawing.Point(8, 224)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.MostrarMensagem = True
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(184, 20)
        Me.txtBairro.TabIndex = 18
        Me.txtBairro.Tag = "OBRIGATORIO"
        '
        'lblBairro
        '
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBairro.Location = New System.Drawing.Point(8, 208)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(72, 12)
        Me.lblBairro.TabIndex = 224
        Me.lblBairro.Text = "Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObservacao
        '
        Me.txtObservacao.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtObservacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtObservacao.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtObservacao.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtObservacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtObservacao.Location = New System.Drawing.Point(8, 346)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.MostrarMensagem = True
        Me.txtObservacao.Multiline = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(512, 47)
        Me.txtObservacao.TabIndex = 28
        '
        'lblObservacao
        '
        Me.lblObservacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblObservacao.Location = New System.Drawing.Point(8, 330)
        Me.lblObservacao.Name = "lblObservacao"
        Me.lblObservacao.Size = New System.Drawing.Size(72, 12)
        Me.lblObservacao.TabIndex = 259
        Me.lblObservacao.Text = "Observação"
        Me.lblObservacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndereco
        '
        Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndereco.Location = New System.Drawing.Point(8, 168)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(80, 12)
        Me.lblEndereco.TabIndex = 222
        Me.lblEndereco.Text = "Logradouro"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(8, 24)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 12)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(344, 24)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(76, 12)
        Me.txtDataAtualizacao.TabIndex = 217
        Me.txtDataAtualizacao.Text = "10/06/2005"
        Me.txtDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEndereco.BackColor = System.Drawing.Color.White
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtEndereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtEndereco.Location = New System.Drawing.Point(8, 184)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(240, 20)
        Me.txtEndereco.TabIndex = 15
        Me.txtEndereco.Tag = "OBRIGATORIO"
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(280, 24)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(72, 12)
        Me.lblDataAtualizacao.TabIndex = 216
        Me.lblDataAtualizacao.Text = "Data Atual.:"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeCliente.Location = New System.Drawing.Point(8, 88)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.Size = New System.Drawing.Size(56, 12)
        Me.lblNomeCliente.TabIndex = 220
        Me.lblNomeCliente.Text = "Nome"
        Me.lblNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefone.BackColor = System.Drawing.Color.White
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtTelefone.Location = New System.Drawing.Point(48, 64)
        Me.txtTelefone.MaxLength = 20
        Me.txtTelefone.MostrarMensagem = True
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(128, 20)
        Me.txtTelefone.TabIndex = 4
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(48, 48)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelefone.Size = New System.Drawing.Size(120, 12)
        Me.lblTelefone.TabIndex = 237
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCEP
        '
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(8, 128)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(72, 12)
        Me.lblCEP.TabIndex = 231
        Me.lblCEP.Text = "CEP"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataNascimento
        '
        Me.lblDataNascimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataNascimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataNascimento.Location = New System.Drawing.Point(280, 250)
        Me.lblDataNascimento.Name = "lblDataNascimento"
        Me.lblDataNascimento.Size = New System.Drawing.Size(96, 12)
        Me.lblDataNascimento.TabIndex = 276
        Me.lblDataNascimento.Text = "Data Nascimento"
        Me.lblDataNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkHomem
        '
        Me.chkHomem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHomem.ForeColor = System.Drawing.Color.Navy
        Me.chkHomem.Image = Nothing
        Me.chkHomem.Location = New System.Drawing.Point(184, 64)
        Me.chkHomem.Name = "chkHomem"
        Me.chkHomem.Size = New System.Drawing.Size(64, 19)
        Me.chkHomem.TabIndex = 5
        Me.chkHomem.Text = "Homem"
        '
        'txtNomeCliente
        '
        Me.txtNomeCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtNomeCliente.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNomeCliente.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtNomeCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtNomeCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNomeCliente.Location = New System.Drawing.Point(8, 104)
        Me.txtNomeCliente.MaxLength = 100
        Me.txtNomeCliente.MostrarMensagem = True
        Me.txtNomeCliente.Name = "txtNomeCliente"
        Me.txtNomeCliente.Size = New System.Drawing.Size(240, 20)
        Me.txtNomeCliente.TabIndex = 9
        '
        'txtCEP
        '
        Me.txtCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtCEP.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCEP.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.CEP
        Me.txtCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCEP.Location = New System.Drawing.Point(8, 144)
        Me.txtCEP.MaxLength = 9
        Me.txtCEP.MostrarMensagem = True
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(80, 20)
        Me.txtCEP.TabIndex = 12
        Me.txtCEP.Tag = "OBRIGATORIO"
        '
        'txtContadorCEP
        '
        Me.txtContadorCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtContadorCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtContadorCEP.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtContadorCEP.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtContadorCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContadorCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtContadorCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtContadorCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtContadorCEP.Location = New System.Drawing.Point(8, 144)
        Me.txtContadorCEP.MaxLength = 9
        Me.txtContadorCEP.MostrarMensagem = True
        Me.txtContadorCEP.Name = "txtContadorCEP"
        Me.txtContadorCEP.Size = New System.Drawing.Size(48, 20)
        Me.txtContadorCEP.TabIndex = 296
        Me.txtContadorCEP.Tag = "OBRIGATORIO"
        Me.txtContadorCEP.Visible = False
        '
        'txtDDDCelular
        '
        Me.txtDDDCelular.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDDDCelular.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtDDDCelular.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDDDCelular.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtDDDCelular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDDCelular.ForeColor = System.Drawing.Color.Navy
        Me.txtDDDCelular.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtDDDCelular.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDDDCelular.Location = New System.Drawing.Point(8, 39)
        Me.txtDDDCelular.MaxLength = 2
        Me.txtDDDCelular.MostrarMensagem = True
        Me.txtDDDCelular.Name = "txtDDDCelular"
        Me.txtDDDCelular.Size = New System.Drawing.Size(24, 20)
        Me.txtDDDCelular.TabIndex = 26
        Me.txtDDDCelular.Tag = "OBRIGATORIO"
        Me.txtDDDCelular.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelFoto)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OutlookPanelCartaoCredito)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(560, 40)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(201, 409)
        Me.StiOutlookBarInfosProdutos.TabIndex = 478
        '
        'OutlookPanelFoto
        '
        Me.OutlookPanelFoto.Collapsed = True
        Me.OutlookPanelFoto.Controls.Add(Me.txtCartaoCredito)
        Me.OutlookPanelFoto.Controls.Add(Me.Label8)
        Me.OutlookPanelFoto.Controls.Add(Me.Label6)
        Me.OutlookPanelFoto.Controls.Add(Me.txtNumeroCartaoCredito)
        Me.OutlookPanelFoto.Controls.Add(Me.Label10)
        Me.OutlookPanelFoto.Controls.Add(Me.txtCodSegurancaCartao)
        Me.OutlookPanelFoto.Controls.Add(Me.txtValidadeCartaoCredito)
        Me.OutlookPanelFoto.Controls.Add(Me.Label9)
        Me.OutlookPanelFoto.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelFoto.Location = New System.Drawing.Point(0, 190)
        Me.OutlookPanelFoto.Name = "OutlookPanelFoto"
        Me.OutlookPanelFoto.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelFoto.Size = New System.Drawing.Size(199, 190)
        Me.OutlookPanelFoto.TabIndex = 31
        Me.OutlookPanelFoto.Text = "Cartão de Crédito"
        Me.OutlookPanelFoto.Visible = False
        '
        'txtCartaoCredito
        '
        Me.txtCartaoCredito.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCartaoCredito.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtCartaoCredito.Enabled = False
        Me.txtCartaoCredito.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCartaoCredito.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtCartaoCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartaoCredito.ForeColor = System.Drawing.Color.Navy
        Me.txtCartaoCredito.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtCartaoCredito.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCartaoCredito.Location = New System.Drawing.Point(8, 40)
        Me.txtCartaoCredito.MaxLength = 50
        Me.txtCartaoCredito.MostrarMensagem = True
        Me.txtCartaoCredito.Name = "txtCartaoCredito"
        Me.txtCartaoCredito.Size = New System.Drawing.Size(168, 20)
        Me.txtCartaoCredito.TabIndex = 32
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(160, 13)
        Me.Label8.TabIndex = 290
        Me.Label8.Text = "Cartão de Crédito"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 12)
        Me.Label6.TabIndex = 288
        Me.Label6.Text = "Nº Cartão de Crédito"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroCartaoCredito
        '
        Me.txtNumeroCartaoCredito.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtNumeroCartaoCredito.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtNumeroCartaoCredito.Enabled = False
        Me.txtNumeroCartaoCredito.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtNumeroCartaoCredito.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtNumeroCartaoCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroCartaoCredito.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroCartaoCredito.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtNumeroCartaoCredito.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNumeroCartaoCredito.Location = New System.Drawing.Point(8, 80)
        Me.txtNumeroCartaoCredito.MaxLength = 50
        Me.txtNumeroCartaoCredito.MostrarMensagem = True
        Me.txtNumeroCartaoCredito.Name = "txtNumeroCartaoCredito"
        Me.txtNumeroCartaoCredito.Size = New System.Drawing.Size(168, 20)
        Me.txtNumeroCartaoCredito.TabIndex = 33
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(160, 12)
        Me.Label10.TabIndex = 282
        Me.Label10.Text = "Código Segurança"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodSegurancaCartao
        '
        Me.txtCodSegurancaCartao.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtCodSegurancaCartao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtCodSegurancaCartao.Enabled = False
        Me.txtCodSegurancaCartao.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtCodSegurancaCartao.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtCodSegurancaCartao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodSegurancaCartao.ForeColor = System.Drawing.Color.Navy
        Me.txtCodSegurancaCartao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtCodSegurancaCartao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCodSegurancaCartao.Location = New System.Drawing.Point(8, 120)
        Me.txtCodSegurancaCartao.MaxLength = 10
        Me.txtCodSegurancaCartao.MostrarMensagem = True
        Me.txtCodSegurancaCartao.Name = "txtCodSegurancaCartao"
        Me.txtCodSegurancaCartao.Size = New System.Drawing.Size(96, 20)
        Me.txtCodSegurancaCartao.TabIndex = 34
        '
        'txtValidadeCartaoCredito
        '
        Me.txtValidadeCartaoCredito.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtValidadeCartaoCredito.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtValidadeCartaoCredito.Enabled = False
        Me.txtValidadeCartaoCredito.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtValidadeCartaoCredito.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtValidadeCartaoCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValidadeCartaoCredito.ForeColor = System.Drawing.Color.Navy
        Me.txtValidadeCartaoCredito.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtValidadeCartaoCredito.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtValidadeCartaoCredito.Location = New System.Drawing.Point(8, 160)
        Me.txtValidadeCartaoCredito.MaxLength = 5
        Me.txtValidadeCartaoCredito.MostrarMensagem = True
        Me.txtValidadeCartaoCredito.Name = "txtValidadeCartaoCredito"
        Me.txtValidadeCartaoCredito.Size = New System.Drawing.Size(96, 20)
        Me.txtValidadeCartaoCredito.TabIndex = 33
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(136, 12)
        Me.Label9.TabIndex = 280
        Me.Label9.Text = "Validade Cartão"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutlookPanelCartaoCredito
        '
        Me.OutlookPanelCartaoCredito.Collapsed = True
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.Label24)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtEmailAlternativo)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.Label23)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtEmail)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtTelefoneCelular)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtDDDComercial)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.Label20)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.Label21)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.Label18)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.Label19)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtDDDCelular)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtTelefoneComercial)
        Me.OutlookPanelCartaoCredito.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelCartaoCredito.Location = New System.Drawing.Point(0, 0)
        Me.OutlookPanelCartaoCredito.Name = "OutlookPanelCartaoCredito"
        Me.OutlookPanelCartaoCredito.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OutlookPanelCartaoCredito.Size = New System.Drawing.Size(199, 190)
        Me.OutlookPanelCartaoCredito.TabIndex = 1
        Me.OutlookPanelCartaoCredito.Text = "Contato"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(8, 144)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(152, 12)
        Me.Label24.TabIndex = 313
        Me.Label24.Text = "E-mail Alternativo"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailAlternativo
        '
        Me.txtEmailAlternativo.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEmailAlternativo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtEmailAlternativo.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtEmailAlternativo.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtEmailAlternativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailAlternativo.ForeColor = System.Drawing.Color.Navy
        Me.txtEmailAlternativo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtEmailAlternativo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtEmailAlternativo.Location = New System.Drawing.Point(8, 160)
        Me.txtEmailAlternativo.MaxLength = 100
        Me.txtEmailAlternativo.MostrarMensagem = True
        Me.txtEmailAlternativo.Name = "txtEmailAlternativo"
        Me.txtEmailAlternativo.Size = New System.Drawing.Size(168, 20)
        Me.txtEmailAlternativo.TabIndex = 31
        Me.txtEmailAlternativo.Tag = "OBRIGATORIO"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(8, 104)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 12)
        Me.Label23.TabIndex = 309
        Me.Label23.Text = "E-mail"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtEmail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtEmail.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtEmail.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Navy
        Me.txtEmail.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtEmail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtEmail.Location = New System.Drawing.Point(8, 120)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.MostrarMensagem = True
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(168, 20)
        Me.txtEmail.TabIndex = 30
        Me.txtEmail.Tag = "OBRIGATORIO"
        '
        'txtTelefoneCelular
        '
        Me.txtTelefoneCelular.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefoneCelular.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtTelefoneCelular.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefoneCelular.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtTelefoneCelular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefoneCelular.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefoneCelular.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtTelefoneCelular.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtTelefoneCelular.Location = New System.Drawing.Point(48, 40)
        Me.txtTelefoneCelular.MaxLength = 12
        Me.txtTelefoneCelular.MostrarMensagem = True
        Me.txtTelefoneCelular.Name = "txtTelefoneCelular"
        Me.txtTelefoneCelular.Size = New System.Drawing.Size(88, 20)
        Me.txtTelefoneCelular.TabIndex = 27
        '
        'txtDDDComercial
        '
        Me.txtDDDComercial.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDDDComercial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtDDDComercial.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDDDComercial.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtDDDComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDDComercial.ForeColor = System.Drawing.Color.Navy
        Me.txtDDDComercial.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtDDDComercial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtDDDComercial.Location = New System.Drawing.Point(8, 80)
        Me.txtDDDComercial.MaxLength = 2
        Me.txtDDDComercial.MostrarMensagem = True
        Me.txtDDDComercial.Name = "txtDDDComercial"
        Me.txtDDDComercial.Size = New System.Drawing.Size(24, 20)
        Me.txtDDDComercial.TabIndex = 28
        Me.txtDDDComercial.Tag = "OBRIGATORIO"
        Me.txtDDDComercial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(48, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(104, 12)
        Me.Label20.TabIndex = 304
        Me.Label20.Text = "Telefone Comercial"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(8, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 12)
        Me.Label21.TabIndex = 305
        Me.Label21.Text = "DDD"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(8, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 12)
        Me.Label18.TabIndex = 303
        Me.Label18.Text = "DDD"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(48, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(96, 12)
        Me.Label19.TabIndex = 302
        Me.Label19.Text = "Telefone Celular"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefoneComercial
        '
        Me.txtTelefoneComercial.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefoneComercial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal_Mensagem
        Me.txtTelefoneComercial.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTelefoneComercial.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionar_Tudo
        Me.txtTelefoneComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefoneComercial.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefoneComercial.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtTelefoneComercial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtTelefoneComercial.Location = New System.Drawing.Point(48, 80)
        Me.txtTelefoneComercial.MaxLength = 12
        Me.txtTelefoneComercial.MostrarMensagem = True
        Me.txtTelefoneComercial.Name = "txtTelefoneComercial"
        Me.txtTelefoneComercial.Size = New System.Drawing.Size(88, 20)
        Me.txtTelefoneComercial.TabIndex = 29
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonOperacoes.DisabledImage.png")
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuGravar, Me.btnMenuMapa})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 25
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMapa)})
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
        'btnMenuGravar
        '
        Me.btnMenuGravar.Caption = "Gravar Cliente"
        Me.btnMenuGravar.Id = 22
        Me.btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuGravar.Name = "btnMenuGravar"
        '
        'btnMenuMapa
        '
        Me.btnMenuMapa.Caption = "Mapa Google"
        Me.btnMenuMapa.Id = 24
        Me.btnMenuMapa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuMapa.Name = "btnMenuMapa"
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(770, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 473)
        Me.barDockControlBottom.Size = New System.Drawing.Size(770, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 436)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(770, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 436)
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'lblRodaPE
        '
        Me.lblRodaPE.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPE.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPE.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPE.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPE.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPE.Location = New System.Drawing.Point(0, 451)
        Me.lblRodaPE.Name = "lblRodaPE"
        Me.lblRodaPE.Size = New System.Drawing.Size(770, 22)
        Me.lblRodaPE.TabIndex = 484
        Me.lblRodaPE.Text = " F2 - Procura CEP, Bairro, Time de Futebol  |  F3 - Gravar  | F10 - Mapa Google"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Cadastro_Cliente_Entrega
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(770, 473)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPE)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_Cliente_Entrega"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Novo Cliente"
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OutlookPanelFoto.ResumeLayout(False)
        Me.OutlookPanelFoto.PerformLayout()
        Me.OutlookPanelCartaoCredito.ResumeLayout(False)
        Me.OutlookPanelCartaoCredito.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
