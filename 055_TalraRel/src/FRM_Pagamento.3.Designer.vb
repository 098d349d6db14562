Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent800x600()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Pagamento))
        Me.PwBtOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuCPF_CNPJ = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGaveta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuDesconto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFuncao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGaveta_SemImprimir = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.pbMenuFidelidadeWeb = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuDivideCupom = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuValetes = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuNºNotaFiscal = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuConferencia = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTEF = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuTEFHipercard = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PBMenuTEFPadrao = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFidelidade = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelaDivideCupom = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PwBtFim = New Pelvatra.PowerTouch.PowerButton
        Me.PnNaoTouch = New Stimulsoft.Controls.StiGroupBox
        Me.IO1 = New AxIOLib.AxIO
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtSubtotal = New Pelvatra.PowerTouch.PowerButton
        Me.txtDesconto = New Pelvatra.PowerTouch.PowerButton
        Me.lblSubtotal = New System.Windows.Forms.Label
        Me.lblDesconto = New System.Windows.Forms.Label
        Me.txtServico = New Pelvatra.PowerTouch.PowerButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PowerButton19 = New Pelvatra.PowerTouch.PowerButton
        Me.ListViewCartaoTicket = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColunaValor = New System.Windows.Forms.ColumnHeader
        Me.lblClienteCortesia = New System.Windows.Forms.Label
        Me.lblClienteAssinada = New System.Windows.Forms.Label
        Me.txtNomeCortesia = New Controles.TextoNumerico
        Me.txtTelefoneCortesia = New Controles.TextoNumerico
        Me.txtTelefoneAssinada = New Controles.TextoNumerico
        Me.txtCodigoCortesia = New System.Windows.Forms.Label
        Me.txtNomeAssinada = New Controles.TextoNumerico
        Me.txtCodigoAssinada = New System.Windows.Forms.Label
        Me.txtTrocoDiferenca = New Pelvatra.PowerTouch.PowerButton
        Me.txtTotal = New Pelvatra.PowerTouch.PowerButton
        Me.lblServico = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblTrocoDiferenca = New System.Windows.Forms.Label
        Me.txtDinheiro = New Controles.TextoNumerico
        Me.txtAssinada = New Controles.TextoNumerico
        Me.txtCortesia = New Controles.TextoNumerico
        Me.txtContraVale = New Controles.TextoNumerico
        Me.txtTicket = New Controles.TextoNumerico
        Me.txtCartao = New Controles.TextoNumerico
        Me.txtCheque = New Controles.TextoNumerico
        Me.lblCheque = New System.Windows.Forms.Label
        Me.lblCartao = New System.Windows.Forms.Label
        Me.lblTicket = New System.Windows.Forms.Label
        Me.lblContraVale = New System.Windows.Forms.Label
        Me.lblCortesia = New System.Windows.Forms.Label
        Me.lblAssinada = New System.Windows.Forms.Label
        Me.lblDinheiro = New System.Windows.Forms.Label
        Me.PbCortesiaTouch = New Pelvatra.PowerTouch.PowerButton
        Me.PbAssinadaTouch = New Pelvatra.PowerTouch.PowerButton
        Me.PbCValeTouch = New Pelvatra.PowerTouch.PowerButton
        Me.PbTicketTouch = New Pelvatra.PowerTouch.PowerButton
        Me.PbCartaoTouch = New Pelvatra.PowerTouch.PowerButton
        Me.PbChequeTouch = New Pelvatra.PowerTouch.PowerButton
        Me.PbDinheiroTouch = New Pelvatra.PowerTouch.PowerButton
        Me.txtExibeMesa = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton3 = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PwAprovacaoTEF = New Pelvatra.PowerTouch.PowerButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StiGroupBox2 = New Stimulsoft.Controls.StiGroupBox
        Me.ControleTeclado1 = New TecladoTouch.ControleTeclado
        Me.PBFinaliza = New Pelvatra.PowerTouch.PowerButton
        Me.PbFim_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PnTouch = New Stimulsoft.Controls.StiGroupBox
        Me.PbTEFTouch = New Pelvatra.PowerTouch.PowerButton
        Me.PbHiperCardTouch = New Pelvatra.PowerTouch.PowerButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PowerButton10 = New Pelvatra.PowerTouch.PowerButton
        Me.ListaDetalhesTouch = New System.Windows.Forms.ListView
        Me.Col_FormaPgto = New System.Windows.Forms.ColumnHeader
        Me.Col_Valor = New System.Windows.Forms.ColumnHeader
        Me.Col_Cartao = New System.Windows.Forms.ColumnHeader
        Me.Col_Ticket = New System.Windows.Forms.ColumnHeader
        Me.Col_Cliente = New System.Windows.Forms.ColumnHeader
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lblRetornoTouch = New System.Windows.Forms.Label
        Me.PbMenuCalculadora = New Pelvatra.PowerTouch.PowerButton
        Me.pbEvitaErro = New Pelvatra.PowerTouch.PowerButton
        Me.PwBtOperacaoTouch = New Pelvatra.PowerTouch.PowerButton
        Me.PnNaoTouch.SuspendLayout()
        CType(Me.IO1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StiGroupBox2.SuspendLayout()
        Me.PnTouch.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PwBtOperacoes
        '
        Me.PwBtOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PwBtOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PwBtOperacoes.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PwBtOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperacoes.DisabledGradient = True
        Me.PwBtOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperacoes.DownGradient = True
        Me.PwBtOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PwBtOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PwBtOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PwBtOperacoes.Gradient = True
        Me.PwBtOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtOperacoes.Image = CType(resources.GetObject("PwBtOperacoes.Image"), System.Drawing.Image)
        Me.PwBtOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtOperacoes.ImageMargins = "5;3;5;5"
        Me.PwBtOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PwBtOperacoes.Menu = True
        Me.PwBtOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PwBtOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCPF_CNPJ, Me.PbMenuGaveta, Me.PbMenuDesconto, Me.PbMenuFuncao, Me.PbMenuGaveta_SemImprimir, Me.pbMenuFidelidadeWeb, Me.PbMenuDivideCupom, Me.PbMenuValetes, Me.PbMenuNºNotaFiscal, Me.PbMenuConferencia, Me.PbMenuTEF, Me.PbMenuFidelidade, Me.PbMenuCancelaDivideCupom})
        Me.PwBtOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwBtOperacoes.MenuSidebar = True
        Me.PwBtOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperacoes.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PwBtOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperacoes.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperacoes.MouseInGradient = True
        Me.PwBtOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtOperacoes.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PwBtOperacoes.Name = "PwBtOperacoes"
        Me.PwBtOperacoes.ShowDefaultBorder = False
        Me.PwBtOperacoes.Size = New System.Drawing.Size(120, 30)
        Me.PwBtOperacoes.TabIndex = 263
        Me.PwBtOperacoes.TabStop = False
        Me.PwBtOperacoes.Text = "&Operações"
        Me.PwBtOperacoes.TextMargins = "0;0;-15;0"
        Me.PwBtOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PbMenuCPF_CNPJ
        '
        Me.PbMenuCPF_CNPJ.Index = 0
        Me.PbMenuCPF_CNPJ.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.PbMenuCPF_CNPJ.Text = "CPF ou CNPJ Cliente"
        '
        'PbMenuGaveta
        '
        Me.PbMenuGaveta.Index = 1
        Me.PbMenuGaveta.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuGaveta.Text = "Gaveta"
        '
        'PbMenuDesconto
        '
        Me.PbMenuDesconto.Index = 2
        Me.PbMenuDesconto.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuDesconto.Text = "Desconto"
        '
        'PbMenuFuncao
        '
        Me.PbMenuFuncao.Index = 3
        Me.PbMenuFuncao.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PbMenuFuncao.Text = "Funções"
        '
        'PbMenuGaveta_SemImprimir
        '
        Me.PbMenuGaveta_SemImprimir.Index = 4
        Me.PbMenuGaveta_SemImprimir.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuGaveta_SemImprimir.Text = "Gaveta (Sem Imprimir)"
        '
        'pbMenuFidelidadeWeb
        '
        Me.pbMenuFidelidadeWeb.Index = 5
        Me.pbMenuFidelidadeWeb.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.pbMenuFidelidadeWeb.Text = "Fidelidade Web"
        '
        'PbMenuDivideCupom
        '
        Me.PbMenuDivideCupom.Index = 6
        Me.PbMenuDivideCupom.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuDivideCupom.Text = "Divide Nota Fiscal"
        '
        'PbMenuValetes
        '
        Me.PbMenuValetes.Index = 7
        Me.PbMenuValetes.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuValetes.Text = "Serviço de Valetes"
        '
        'PbMenuNºNotaFiscal
        '
        Me.PbMenuNºNotaFiscal.Index = 8
        Me.PbMenuNºNotaFiscal.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbMenuNºNotaFiscal.Text = "Nº Nota Fiscal"
        '
        'PbMenuConferencia
        '
        Me.PbMenuConferencia.Index = 9
        Me.PbMenuConferencia.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.PbMenuConferencia.Text = "Conferência"
        '
        'PbMenuTEF
        '
        Me.PbMenuTEF.Index = 10
        Me.PbMenuTEF.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuTEFHipercard, Me.PBMenuTEFPadrao})
        Me.PbMenuTEF.Text = "TEF"
        '
        'PbMenuTEFHipercard
        '
        Me.PbMenuTEFHipercard.Index = 0
        Me.PbMenuTEFHipercard.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuTEFHipercard.Text = "Hipercard"
        '
        'PBMenuTEFPadrao
        '
        Me.PBMenuTEFPadrao.Index = 1
        Me.PBMenuTEFPadrao.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.PBMenuTEFPadrao.Text = "TEF Padrão"
        '
        'PbMenuFidelidade
        '
        Me.PbMenuFidelidade.Index = 11
        Me.PbMenuFidelidade.Text = "Cliente Fidelidade (-)"
        '
        'PbMenuCancelaDivideCupom
        '
        Me.PbMenuCancelaDivideCupom.Index = 12
        Me.PbMenuCancelaDivideCupom.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.PbMenuCancelaDivideCupom.Text = "Cancela Divisão de Nota Fiscal"
        '
        'PwBtFim
        '
        Me.PwBtFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PwBtFim.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PwBtFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PwBtFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtFim.DisabledGradient = True
        Me.PwBtFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFim.DownGradient = True
        Me.PwBtFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PwBtFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PwBtFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtFim.ForeColor = System.Drawing.Color.Navy
        Me.PwBtFim.Gradient = True
        Me.PwBtFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtFim.Image = CType(resources.GetObject("PwBtFim.Image"), System.Drawing.Image)
        Me.PwBtFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtFim.ImageMargins = "3;0;0;0"
        Me.PwBtFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtFim.Location = New System.Drawing.Point(184, 0)
        Me.PwBtFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PwBtFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFim.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.MouseInGradient = True
        Me.PwBtFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PwBtFim.Name = "PwBtFim"
        Me.PwBtFim.ShowDefaultBorder = False
        Me.PwBtFim.ShowMenuButtonTriangle = False
        Me.PwBtFim.Size = New System.Drawing.Size(64, 30)
        Me.PwBtFim.TabIndex = 270
        Me.PwBtFim.TabStop = False
        Me.PwBtFim.Text = "&Fim"
        Me.PwBtFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PwBtFim.TextMargins = "0;0;10;0"
        Me.PwBtFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PnNaoTouch
        '
        Me.PnNaoTouch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PnNaoTouch.Controls.Add(Me.IO1)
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
        Me.PnNaoTouch.DockPadding.Bottom = 6
        Me.PnNaoTouch.DockPadding.Left = 6
        Me.PnNaoTouch.DockPadding.Right = 6
        Me.PnNaoTouch.DockPadding.Top = 16
        Me.PnNaoTouch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.PnNaoTouch.ForeColor = System.Drawing.Color.Navy
        Me.PnNaoTouch.Location = New System.Drawing.Point(16, 46)
        Me.PnNaoTouch.Name = "PnNaoTouch"
        Me.PnNaoTouch.Size = New System.Drawing.Size(760, 448)
        Me.PnNaoTouch.TabIndex = 0
        Me.PnNaoTouch.TabStop = False
        '
        'IO1
        '
        Me.IO1.ContainingControl = Me
        Me.IO1.Enabled = True
        Me.IO1.Location = New System.Drawing.Point(704, 0)
        Me.IO1.Name = "IO1"
        Me.IO1.OcxState = CType(resources.GetObject("IO1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.IO1.Size = New System.Drawing.Size(48, 48)
        Me.IO1.TabIndex = 370
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.txtSubtotal)
        Me.Panel2.Controls.Add(Me.txtDesconto)
        Me.Panel2.Controls.Add(Me.lblSubtotal)
        Me.Panel2.Controls.Add(Me.lblDesconto)
        Me.Panel2.Controls.Add(Me.txtServico)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.txtTrocoDiferenca)
        Me.Panel2.Controls.Add(Me.txtTotal)
        Me.Panel2.Controls.Add(Me.lblServico)
        Me.Panel2.Controls.Add(Me.lblTotal)
        Me.Panel2.Controls.Add(Me.lblTrocoDiferenca)
        Me.Panel2.Location = New System.Drawing.Point(432, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(320, 460)
        Me.Panel2.TabIndex = 369
        '
        'txtSubtotal
        '
        Me.txtSubtotal.Active = False
        Me.txtSubtotal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.txtSubtotal.BackColor = System.Drawing.SystemColors.Control
        Me.txtSubtotal.Bevel = 0
        Me.txtSubtotal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSubtotal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.txtSubtotal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.txtSubtotal.CornerRoundingLevel = "0;0;0;0"
        Me.txtSubtotal.CornerStyle = "1;1;1;1"
        Me.txtSubtotal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSubtotal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtSubtotal.DisabledGradient = True
        Me.txtSubtotal.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtSubtotal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtSubtotal.DownGradient = True
        Me.txtSubtotal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtSubtotal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtSubtotal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.txtSubtotal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.txtSubtotal.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubtotal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtSubtotal.Gradient = True
        Me.txtSubtotal.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtSubtotal.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.txtSubtotal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtSubtotal.Location = New System.Drawing.Point(152, 11)
        Me.txtSubtotal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.txtSubtotal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtSubtotal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtSubtotal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.txtSubtotal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtSubtotal.MouseInGradient = True
        Me.txtSubtotal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtSubtotal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtSubtotal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.ShowDefaultBorder = False
        Me.txtSubtotal.ShowMenuButtonTriangle = False
        Me.txtSubtotal.Size = New System.Drawing.Size(160, 32)
        Me.txtSubtotal.TabIndex = 355
        Me.txtSubtotal.TabStop = False
        Me.txtSubtotal.Text = "0,00"
        Me.txtSubtotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtSubtotal.TextMargins = "0;0;0;0"
        Me.txtSubtotal.TextWrap = True
        Me.txtSubtotal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'txtDesconto
        '
        Me.txtDesconto.Active = False
        Me.txtDesconto.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.txtDesconto.BackColor = System.Drawing.SystemColors.Control
        Me.txtDesconto.Bevel = 0
        Me.txtDesconto.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDesconto.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.txtDesconto.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.txtDesconto.CornerRoundingLevel = "0;0;0;0"
        Me.txtDesconto.CornerStyle = "1;1;1;1"
        Me.txtDesconto.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDesconto.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtDesconto.DisabledGradient = True
        Me.txtDesconto.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDesconto.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtDesconto.DownGradient = True
        Me.txtDesconto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtDesconto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtDesconto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.txtDesconto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.txtDesconto.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesconto.ForeColor = System.Drawing.Color.White
        Me.txtDesconto.Gradient = True
        Me.txtDesconto.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDesconto.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.txtDesconto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtDesconto.Location = New System.Drawing.Point(152, 47)
        Me.txtDesconto.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.txtDesconto.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtDesconto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtDesconto.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.txtDesconto.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtDesconto.MouseInGradient = True
        Me.txtDesconto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtDesconto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtDesconto.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.ShowDefaultBorder = False
        Me.txtDesconto.ShowMenuButtonTriangle = False
        Me.txtDesconto.Size = New System.Drawing.Size(160, 32)
        Me.txtDesconto.TabIndex = 359
        Me.txtDesconto.TabStop = False
        Me.txtDesconto.Text = "0,00"
        Me.txtDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtDesconto.TextMargins = "0;0;0;0"
        Me.txtDesconto.TextWrap = True
        Me.txtDesconto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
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
        'txtServico
        '
        Me.txtServico.Active = False
        Me.txtServico.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.txtServico.BackColor = System.Drawing.SystemColors.Control
        Me.txtServico.Bevel = 0
        Me.txtServico.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtServico.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.txtServico.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.txtServico.CornerRoundingLevel = "0;0;0;0"
        Me.txtServico.CornerStyle = "1;1;1;1"
        Me.txtServico.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtServico.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtServico.DisabledGradient = True
        Me.txtServico.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtServico.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtServico.DownGradient = True
        Me.txtServico.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtServico.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtServico.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.txtServico.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.txtServico.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServico.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtServico.Gradient = True
        Me.txtServico.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtServico.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.txtServico.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtServico.Location = New System.Drawing.Point(152, 83)
        Me.txtServico.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.txtServico.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtServico.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtServico.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.txtServico.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtServico.MouseInGradient = True
        Me.txtServico.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtServico.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtServico.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.txtServico.Name = "txtServico"
        Me.txtServico.ShowDefaultBorder = False
        Me.txtServico.ShowMenuButtonTriangle = False
        Me.txtServico.Size = New System.Drawing.Size(160, 32)
        Me.txtServico.TabIndex = 357
        Me.txtServico.TabStop = False
        Me.txtServico.Text = "0,00"
        Me.txtServico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtServico.TextMargins = "0;0;0;0"
        Me.txtServico.TextWrap = True
        Me.txtServico.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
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
        Me.GroupBox1.Controls.Add(Me.PowerButton19)
        Me.GroupBox1.Controls.Add(Me.ListViewCartaoTicket)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(274, 114)
        Me.GroupBox1.TabIndex = 366
        Me.GroupBox1.TabStop = False
        '
        'PowerButton19
        '
        Me.PowerButton19.Active = False
        Me.PowerButton19.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PowerButton19.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton19.Bevel = 0
        Me.PowerButton19.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton19.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PowerButton19.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PowerButton19.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton19.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton19.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton19.DisabledGradient = True
        Me.PowerButton19.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton19.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton19.DownGradient = True
        Me.PowerButton19.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton19.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton19.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PowerButton19.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PowerButton19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton19.ForeColor = System.Drawing.Color.White
        Me.PowerButton19.Gradient = True
        Me.PowerButton19.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton19.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton19.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton19.Location = New System.Drawing.Point(1, 7)
        Me.PowerButton19.Menu = True
        Me.PowerButton19.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PowerButton19.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton19.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton19.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PowerButton19.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton19.MouseInGradient = True
        Me.PowerButton19.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton19.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton19.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PowerButton19.Name = "PowerButton19"
        Me.PowerButton19.ShowDefaultBorder = False
        Me.PowerButton19.ShowMenuButtonTriangle = False
        Me.PowerButton19.Size = New System.Drawing.Size(271, 21)
        Me.PowerButton19.TabIndex = 348
        Me.PowerButton19.TabStop = False
        Me.PowerButton19.Text = "Cartões / Tickets"
        Me.PowerButton19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton19.TextMargins = "6;0;0;0"
        Me.PowerButton19.TextWrap = True
        Me.PowerButton19.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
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
        Me.txtNomeCortesia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCortesia.BackColor = System.Drawing.Color.White
        Me.txtNomeCortesia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Selecionavel
        Me.txtNomeCortesia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCortesia.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtNomeCortesia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeCortesia.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeCortesia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtNomeCortesia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtNomeCortesia.Location = New System.Drawing.Point(91, 179)
        Me.txtNomeCortesia.MaxLength = 100
        Me.txtNomeCortesia.Name = "txtNomeCortesia"
        Me.txtNomeCortesia.ReadOnly = True
        Me.txtNomeCortesia.Size = New System.Drawing.Size(192, 20)
        Me.txtNomeCortesia.TabIndex = 352
        Me.txtNomeCortesia.TabStop = False
        Me.txtNomeCortesia.Tag = "OBRIGATORIO"
        Me.txtNomeCortesia.Text = "CLIENTE EXEMPLO"
        '
        'txtTelefoneCortesia
        '
        Me.txtTelefoneCortesia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefoneCortesia.BackColor = System.Drawing.Color.White
        Me.txtTelefoneCortesia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Selecionavel
        Me.txtTelefoneCortesia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefoneCortesia.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtTelefoneCortesia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefoneCortesia.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefoneCortesia.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroTelefone
        Me.txtTelefoneCortesia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtTelefoneCortesia.Location = New System.Drawing.Point(11, 179)
        Me.txtTelefoneCortesia.MaxLength = 4
        Me.txtTelefoneCortesia.Name = "txtTelefoneCortesia"
        Me.txtTelefoneCortesia.ReadOnly = True
        Me.txtTelefoneCortesia.Size = New System.Drawing.Size(72, 20)
        Me.txtTelefoneCortesia.TabIndex = 351
        Me.txtTelefoneCortesia.TabStop = False
        Me.txtTelefoneCortesia.Text = "5550100"
        '
        'txtTelefoneAssinada
        '
        Me.txtTelefoneAssinada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefoneAssinada.BackColor = System.Drawing.Color.White
        Me.txtTelefoneAssinada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Selecionavel
        Me.txtTelefoneAssinada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefoneAssinada.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtTelefoneAssinada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefoneAssinada.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefoneAssinada.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroTelefone
        Me.txtTelefoneAssinada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtTelefoneAssinada.Location = New System.Drawing.Point(11, 139)
        Me.txtTelefoneAssinada.MaxLength = 4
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
        Me.txtCodigoCortesia.Size = New System.Drawing.Size(112, 12)
        Me.txtCodigoCortesia.TabIndex = 365
        Me.txtCodigoCortesia.Text = "txtCodigoCortesia"
        Me.txtCodigoCortesia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigoCortesia.Visible = False
        '
        'txtNomeAssinada
        '
        Me.txtNomeAssinada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeAssinada.BackColor = System.Drawing.Color.White
        Me.txtNomeAssinada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Selecionavel
        Me.txtNomeAssinada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeAssinada.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtNomeAssinada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeAssinada.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeAssinada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtNomeAssinada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtNomeAssinada.Location = New System.Drawing.Point(91, 139)
        Me.txtNomeAssinada.MaxLength = 100
        Me.txtNomeAssinada.Name = "txtNomeAssinada"
        Me.txtNomeAssinada.ReadOnly = True
        Me.txtNomeAssinada.Size = New System.Drawing.Size(192, 20)
        Me.txtNomeAssinada.TabIndex = 340
        Me.txtNomeAssinada.TabStop = False
        Me.txtNomeAssinada.Tag = "OBRIGATORIO"
        Me.txtNomeAssinada.Text = "CLIENTE EXEMPLO"
        '
        'txtCodigoAssinada
        '
        Me.txtCodigoAssinada.BackColor = System.Drawing.Color.Transparent
        Me.txtCodigoAssinada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoAssinada.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoAssinada.Location = New System.Drawing.Point(91, 123)
        Me.txtCodigoAssinada.Name = "txtCodigoAssinada"
        Me.txtCodigoAssinada.Size = New System.Drawing.Size(112, 12)
        Me.txtCodigoAssinada.TabIndex = 364
        Me.txtCodigoAssinada.Text = "txtCodigoAssinada"
        Me.txtCodigoAssinada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCodigoAssinada.Visible = False
        '
        'txtTrocoDiferenca
        '
        Me.txtTrocoDiferenca.Active = False
        Me.txtTrocoDiferenca.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.txtTrocoDiferenca.BackColor = System.Drawing.SystemColors.Control
        Me.txtTrocoDiferenca.Bevel = 0
        Me.txtTrocoDiferenca.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTrocoDiferenca.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.txtTrocoDiferenca.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.txtTrocoDiferenca.CornerRoundingLevel = "0;0;0;0"
        Me.txtTrocoDiferenca.CornerStyle = "1;1;1;1"
        Me.txtTrocoDiferenca.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTrocoDiferenca.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTrocoDiferenca.DisabledGradient = True
        Me.txtTrocoDiferenca.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTrocoDiferenca.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTrocoDiferenca.DownGradient = True
        Me.txtTrocoDiferenca.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTrocoDiferenca.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTrocoDiferenca.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.txtTrocoDiferenca.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.txtTrocoDiferenca.Font = New System.Drawing.Font("Arial", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrocoDiferenca.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTrocoDiferenca.Gradient = True
        Me.txtTrocoDiferenca.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTrocoDiferenca.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.txtTrocoDiferenca.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtTrocoDiferenca.Location = New System.Drawing.Point(152, 186)
        Me.txtTrocoDiferenca.Menu = True
        Me.txtTrocoDiferenca.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.txtTrocoDiferenca.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtTrocoDiferenca.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTrocoDiferenca.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.txtTrocoDiferenca.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTrocoDiferenca.MouseInGradient = True
        Me.txtTrocoDiferenca.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTrocoDiferenca.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTrocoDiferenca.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.txtTrocoDiferenca.Name = "txtTrocoDiferenca"
        Me.txtTrocoDiferenca.ShowDefaultBorder = False
        Me.txtTrocoDiferenca.ShowMenuButtonTriangle = False
        Me.txtTrocoDiferenca.Size = New System.Drawing.Size(160, 32)
        Me.txtTrocoDiferenca.TabIndex = 360
        Me.txtTrocoDiferenca.TabStop = False
        Me.txtTrocoDiferenca.Text = "0,00"
        Me.txtTrocoDiferenca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTrocoDiferenca.TextMargins = "0;0;0;0"
        Me.txtTrocoDiferenca.TextWrap = True
        Me.txtTrocoDiferenca.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'txtTotal
        '
        Me.txtTotal.Active = False
        Me.txtTotal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.txtTotal.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotal.Bevel = 0
        Me.txtTotal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.txtTotal.CornerRoundingLevel = "0;0;0;0"
        Me.txtTotal.CornerStyle = "1;1;1;1"
        Me.txtTotal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold)
        Me.txtTotal.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTotal.DisabledGradient = True
        Me.txtTotal.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold)
        Me.txtTotal.DownGradient = True
        Me.txtTotal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.txtTotal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotal.Gradient = True
        Me.txtTotal.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtTotal.Location = New System.Drawing.Point(152, 123)
        Me.txtTotal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.txtTotal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtTotal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.txtTotal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold)
        Me.txtTotal.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTotal.MouseInGradient = True
        Me.txtTotal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ShowDefaultBorder = False
        Me.txtTotal.ShowMenuButtonTriangle = False
        Me.txtTotal.Size = New System.Drawing.Size(160, 40)
        Me.txtTotal.TabIndex = 353
        Me.txtTotal.Text = "0,00"
        Me.txtTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTotal.TextMargins = "0;0;0;0"
        Me.txtTotal.TextWrap = True
        Me.txtTotal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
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
        Me.txtDinheiro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDinheiro.BackColor = System.Drawing.Color.White
        Me.txtDinheiro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Selecionavel
        Me.txtDinheiro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDinheiro.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtDinheiro.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDinheiro.ForeColor = System.Drawing.Color.Navy
        Me.txtDinheiro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtDinheiro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtDinheiro.Location = New System.Drawing.Point(200, 27)
        Me.txtDinheiro.MaxLength = 8
        Me.txtDinheiro.Name = "txtDinheiro"
        Me.txtDinheiro.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDinheiro.Size = New System.Drawing.Size(208, 47)
        Me.txtDinheiro.TabIndex = 0
        Me.txtDinheiro.Text = ""
        '
        'txtAssinada
        '
        Me.txtAssinada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAssinada.BackColor = System.Drawing.Color.White
        Me.txtAssinada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Selecionavel
        Me.txtAssinada.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAssinada.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtAssinada.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssinada.ForeColor = System.Drawing.Color.Navy
        Me.txtAssinada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtAssinada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtAssinada.Location = New System.Drawing.Point(200, 352)
        Me.txtAssinada.MaxLength = 8
        Me.txtAssinada.Name = "txtAssinada"
        Me.txtAssinada.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAssinada.Size = New System.Drawing.Size(208, 47)
        Me.txtAssinada.TabIndex = 5
        Me.txtAssinada.Text = ""
        '
        'txtCortesia
        '
        Me.txtCortesia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCortesia.BackColor = System.Drawing.Color.White
        Me.txtCortesia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Selecionavel
        Me.txtCortesia.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCortesia.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtCortesia.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCortesia.ForeColor = System.Drawing.Color.Navy
        Me.txtCortesia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCortesia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCortesia.Location = New System.Drawing.Point(200, 417)
        Me.txtCortesia.MaxLength = 8
        Me.txtCortesia.Name = "txtCortesia"
        Me.txtCortesia.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCortesia.Size = New System.Drawing.Size(208, 47)
        Me.txtCortesia.TabIndex = 6
        Me.txtCortesia.Text = ""
        '
        'txtContraVale
        '
        Me.txtContraVale.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtContraVale.BackColor = System.Drawing.Color.White
        Me.txtContraVale.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Selecionavel
        Me.txtContraVale.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtContraVale.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtContraVale.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraVale.ForeColor = System.Drawing.Color.Navy
        Me.txtContraVale.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtContraVale.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtContraVale.Location = New System.Drawing.Point(200, 287)
        Me.txtContraVale.MaxLength = 8
        Me.txtContraVale.Name = "txtContraVale"
        Me.txtContraVale.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtContraVale.Size = New System.Drawing.Size(208, 47)
        Me.txtContraVale.TabIndex = 4
        Me.txtContraVale.Text = ""
        '
        'txtTicket
        '
        Me.txtTicket.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTicket.BackColor = System.Drawing.Color.White
        Me.txtTicket.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Selecionavel
        Me.txtTicket.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTicket.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtTicket.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicket.ForeColor = System.Drawing.Color.Navy
        Me.txtTicket.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtTicket.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtTicket.Location = New System.Drawing.Point(200, 222)
        Me.txtTicket.MaxLength = 8
        Me.txtTicket.Name = "txtTicket"
        Me.txtTicket.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTicket.Size = New System.Drawing.Size(208, 47)
        Me.txtTicket.TabIndex = 3
        Me.txtTicket.Text = ""
        '
        'txtCartao
        '
        Me.txtCartao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartao.BackColor = System.Drawing.Color.White
        Me.txtCartao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Selecionavel
        Me.txtCartao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCartao.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtCartao.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartao.ForeColor = System.Drawing.Color.Navy
        Me.txtCartao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCartao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCartao.Location = New System.Drawing.Point(200, 157)
        Me.txtCartao.MaxLength = 8
        Me.txtCartao.Name = "txtCartao"
        Me.txtCartao.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCartao.Size = New System.Drawing.Size(208, 47)
        Me.txtCartao.TabIndex = 2
        Me.txtCartao.Text = ""
        '
        'txtCheque
        '
        Me.txtCheque.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque.BackColor = System.Drawing.Color.White
        Me.txtCheque.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Selecionavel
        Me.txtCheque.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCheque.Foco = Controles.TextoNumerico.TipoGotFocus.Todos
        Me.txtCheque.Font = New System.Drawing.Font("Arial", 26.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheque.ForeColor = System.Drawing.Color.Navy
        Me.txtCheque.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtCheque.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCheque.Location = New System.Drawing.Point(200, 92)
        Me.txtCheque.MaxLength = 8
        Me.txtCheque.Name = "txtCheque"
        Me.txtCheque.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCheque.Size = New System.Drawing.Size(208, 47)
        Me.txtCheque.TabIndex = 1
        Me.txtCheque.Text = ""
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
        'PbCortesiaTouch
        '
        Me.PbCortesiaTouch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PbCortesiaTouch.BackColor = System.Drawing.SystemColors.Control
        Me.PbCortesiaTouch.Bevel = 0
        Me.PbCortesiaTouch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbCortesiaTouch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PbCortesiaTouch.CornerRoundingLevel = "0;0;0;0"
        Me.PbCortesiaTouch.CornerStyle = "1;1;1;1"
        Me.PbCortesiaTouch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbCortesiaTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbCortesiaTouch.DisabledGradient = True
        Me.PbCortesiaTouch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbCortesiaTouch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbCortesiaTouch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbCortesiaTouch.DownFont = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.PbCortesiaTouch.DownGradient = True
        Me.PbCortesiaTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbCortesiaTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbCortesiaTouch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PbCortesiaTouch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PbCortesiaTouch.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbCortesiaTouch.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbCortesiaTouch.Gradient = True
        Me.PbCortesiaTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbCortesiaTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbCortesiaTouch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbCortesiaTouch.Location = New System.Drawing.Point(8, 362)
        Me.PbCortesiaTouch.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PbCortesiaTouch.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbCortesiaTouch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbCortesiaTouch.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PbCortesiaTouch.MouseInFont = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.PbCortesiaTouch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PbCortesiaTouch.MouseInGradient = True
        Me.PbCortesiaTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbCortesiaTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbCortesiaTouch.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PbCortesiaTouch.Name = "PbCortesiaTouch"
        Me.PbCortesiaTouch.ShowDefaultBorder = False
        Me.PbCortesiaTouch.ShowMenuButtonTriangle = False
        Me.PbCortesiaTouch.Size = New System.Drawing.Size(208, 56)
        Me.PbCortesiaTouch.TabIndex = 375
        Me.PbCortesiaTouch.Text = "Cortesia"
        Me.PbCortesiaTouch.TextMargins = "0;0;0;0"
        Me.PbCortesiaTouch.TextWrap = True
        Me.PbCortesiaTouch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PbAssinadaTouch
        '
        Me.PbAssinadaTouch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PbAssinadaTouch.BackColor = System.Drawing.SystemColors.Control
        Me.PbAssinadaTouch.Bevel = 0
        Me.PbAssinadaTouch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAssinadaTouch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PbAssinadaTouch.CornerRoundingLevel = "0;0;0;0"
        Me.PbAssinadaTouch.CornerStyle = "1;1;1;1"
        Me.PbAssinadaTouch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbAssinadaTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbAssinadaTouch.DisabledGradient = True
        Me.PbAssinadaTouch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbAssinadaTouch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbAssinadaTouch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbAssinadaTouch.DownFont = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.PbAssinadaTouch.DownGradient = True
        Me.PbAssinadaTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbAssinadaTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbAssinadaTouch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PbAssinadaTouch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PbAssinadaTouch.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbAssinadaTouch.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbAssinadaTouch.Gradient = True
        Me.PbAssinadaTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbAssinadaTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbAssinadaTouch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbAssinadaTouch.Location = New System.Drawing.Point(8, 303)
        Me.PbAssinadaTouch.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PbAssinadaTouch.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbAssinadaTouch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbAssinadaTouch.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PbAssinadaTouch.MouseInFont = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.PbAssinadaTouch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PbAssinadaTouch.MouseInGradient = True
        Me.PbAssinadaTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbAssinadaTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbAssinadaTouch.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PbAssinadaTouch.Name = "PbAssinadaTouch"
        Me.PbAssinadaTouch.ShowDefaultBorder = False
        Me.PbAssinadaTouch.ShowMenuButtonTriangle = False
        Me.PbAssinadaTouch.Size = New System.Drawing.Size(208, 56)
        Me.PbAssinadaTouch.TabIndex = 374
        Me.PbAssinadaTouch.Text = "Assinada"
        Me.PbAssinadaTouch.TextMargins = "0;0;0;0"
        Me.PbAssinadaTouch.TextWrap = True
        Me.PbAssinadaTouch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PbCValeTouch
        '
        Me.PbCValeTouch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PbCValeTouch.BackColor = System.Drawing.SystemColors.Control
        Me.PbCValeTouch.Bevel = 0
        Me.PbCValeTouch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbCValeTouch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PbCValeTouch.CornerRoundingLevel = "0;0;0;0"
        Me.PbCValeTouch.CornerStyle = "1;1;1;1"
        Me.PbCValeTouch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbCValeTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbCValeTouch.DisabledGradient = True
        Me.PbCValeTouch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbCValeTouch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbCValeTouch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbCValeTouch.DownFont = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.PbCValeTouch.DownGradient = True
        Me.PbCValeTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbCValeTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbCValeTouch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PbCValeTouch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PbCValeTouch.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbCValeTouch.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbCValeTouch.Gradient = True
        Me.PbCValeTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbCValeTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbCValeTouch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbCValeTouch.Location = New System.Drawing.Point(8, 244)
        Me.PbCValeTouch.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PbCValeTouch.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbCValeTouch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbCValeTouch.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PbCValeTouch.MouseInFont = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.PbCValeTouch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PbCValeTouch.MouseInGradient = True
        Me.PbCValeTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbCValeTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbCValeTouch.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PbCValeTouch.Name = "PbCValeTouch"
        Me.PbCValeTouch.ShowDefaultBorder = False
        Me.PbCValeTouch.ShowMenuButtonTriangle = False
        Me.PbCValeTouch.Size = New System.Drawing.Size(208, 56)
        Me.PbCValeTouch.TabIndex = 373
        Me.PbCValeTouch.Text = "Contra Vale"
        Me.PbCValeTouch.TextMargins = "0;0;0;0"
        Me.PbCValeTouch.TextWrap = True
        Me.PbCValeTouch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PbTicketTouch
        '
        Me.PbTicketTouch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PbTicketTouch.BackColor = System.Drawing.SystemColors.Control
        Me.PbTicketTouch.Bevel = 0
        Me.PbTicketTouch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbTicketTouch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PbTicketTouch.CornerRoundingLevel = "0;0;0;0"
        Me.PbTicketTouch.CornerStyle = "1;1;1;1"
        Me.PbTicketTouch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbTicketTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbTicketTouch.DisabledGradient = True
        Me.PbTicketTouch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTicketTouch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTicketTouch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTicketTouch.DownFont = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.PbTicketTouch.DownGradient = True
        Me.PbTicketTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbTicketTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbTicketTouch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PbTicketTouch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PbTicketTouch.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbTicketTouch.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbTicketTouch.Gradient = True
        Me.PbTicketTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTicketTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTicketTouch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbTicketTouch.Location = New System.Drawing.Point(8, 185)
        Me.PbTicketTouch.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PbTicketTouch.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbTicketTouch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTicketTouch.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PbTicketTouch.MouseInFont = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.PbTicketTouch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PbTicketTouch.MouseInGradient = True
        Me.PbTicketTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTicketTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTicketTouch.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PbTicketTouch.Name = "PbTicketTouch"
        Me.PbTicketTouch.ShowDefaultBorder = False
        Me.PbTicketTouch.ShowMenuButtonTriangle = False
        Me.PbTicketTouch.Size = New System.Drawing.Size(208, 56)
        Me.PbTicketTouch.TabIndex = 372
        Me.PbTicketTouch.Text = "Ticket"
        Me.PbTicketTouch.TextMargins = "0;0;0;0"
        Me.PbTicketTouch.TextWrap = True
        Me.PbTicketTouch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PbCartaoTouch
        '
        Me.PbCartaoTouch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PbCartaoTouch.BackColor = System.Drawing.SystemColors.Control
        Me.PbCartaoTouch.Bevel = 0
        Me.PbCartaoTouch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbCartaoTouch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PbCartaoTouch.CornerRoundingLevel = "0;0;0;0"
        Me.PbCartaoTouch.CornerStyle = "1;1;1;1"
        Me.PbCartaoTouch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbCartaoTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbCartaoTouch.DisabledGradient = True
        Me.PbCartaoTouch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbCartaoTouch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbCartaoTouch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbCartaoTouch.DownFont = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.PbCartaoTouch.DownGradient = True
        Me.PbCartaoTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbCartaoTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbCartaoTouch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PbCartaoTouch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PbCartaoTouch.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbCartaoTouch.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbCartaoTouch.Gradient = True
        Me.PbCartaoTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbCartaoTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbCartaoTouch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbCartaoTouch.Location = New System.Drawing.Point(8, 126)
        Me.PbCartaoTouch.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PbCartaoTouch.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbCartaoTouch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbCartaoTouch.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PbCartaoTouch.MouseInFont = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.PbCartaoTouch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PbCartaoTouch.MouseInGradient = True
        Me.PbCartaoTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbCartaoTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbCartaoTouch.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PbCartaoTouch.Name = "PbCartaoTouch"
        Me.PbCartaoTouch.ShowDefaultBorder = False
        Me.PbCartaoTouch.ShowMenuButtonTriangle = False
        Me.PbCartaoTouch.Size = New System.Drawing.Size(88, 56)
        Me.PbCartaoTouch.TabIndex = 371
        Me.PbCartaoTouch.Text = "Cartao"
        Me.PbCartaoTouch.TextMargins = "0;0;0;0"
        Me.PbCartaoTouch.TextWrap = True
        Me.PbCartaoTouch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PbChequeTouch
        '
        Me.PbChequeTouch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PbChequeTouch.BackColor = System.Drawing.SystemColors.Control
        Me.PbChequeTouch.Bevel = 0
        Me.PbChequeTouch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbChequeTouch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PbChequeTouch.CornerRoundingLevel = "0;0;0;0"
        Me.PbChequeTouch.CornerStyle = "1;1;1;1"
        Me.PbChequeTouch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbChequeTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbChequeTouch.DisabledGradient = True
        Me.PbChequeTouch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbChequeTouch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbChequeTouch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbChequeTouch.DownFont = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.PbChequeTouch.DownGradient = True
        Me.PbChequeTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbChequeTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbChequeTouch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PbChequeTouch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PbChequeTouch.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbChequeTouch.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbChequeTouch.Gradient = True
        Me.PbChequeTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbChequeTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbChequeTouch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbChequeTouch.Location = New System.Drawing.Point(8, 67)
        Me.PbChequeTouch.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PbChequeTouch.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbChequeTouch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbChequeTouch.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PbChequeTouch.MouseInFont = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.PbChequeTouch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PbChequeTouch.MouseInGradient = True
        Me.PbChequeTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbChequeTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbChequeTouch.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PbChequeTouch.Name = "PbChequeTouch"
        Me.PbChequeTouch.ShowDefaultBorder = False
        Me.PbChequeTouch.ShowMenuButtonTriangle = False
        Me.PbChequeTouch.Size = New System.Drawing.Size(208, 56)
        Me.PbChequeTouch.TabIndex = 370
        Me.PbChequeTouch.Text = "Cheque"
        Me.PbChequeTouch.TextMargins = "0;0;0;0"
        Me.PbChequeTouch.TextWrap = True
        Me.PbChequeTouch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PbDinheiroTouch
        '
        Me.PbDinheiroTouch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PbDinheiroTouch.BackColor = System.Drawing.SystemColors.Control
        Me.PbDinheiroTouch.Bevel = 0
        Me.PbDinheiroTouch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbDinheiroTouch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PbDinheiroTouch.CornerStyle = "1;1;1;1"
        Me.PbDinheiroTouch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbDinheiroTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbDinheiroTouch.DisabledGradient = True
        Me.PbDinheiroTouch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbDinheiroTouch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbDinheiroTouch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbDinheiroTouch.DownFont = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbDinheiroTouch.DownGradient = True
        Me.PbDinheiroTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbDinheiroTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbDinheiroTouch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PbDinheiroTouch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PbDinheiroTouch.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbDinheiroTouch.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbDinheiroTouch.Gradient = True
        Me.PbDinheiroTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbDinheiroTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbDinheiroTouch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbDinheiroTouch.Location = New System.Drawing.Point(8, 8)
        Me.PbDinheiroTouch.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PbDinheiroTouch.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbDinheiroTouch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbDinheiroTouch.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PbDinheiroTouch.MouseInFont = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.PbDinheiroTouch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PbDinheiroTouch.MouseInGradient = True
        Me.PbDinheiroTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbDinheiroTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbDinheiroTouch.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PbDinheiroTouch.Name = "PbDinheiroTouch"
        Me.PbDinheiroTouch.ShowDefaultBorder = False
        Me.PbDinheiroTouch.ShowMenuButtonTriangle = False
        Me.PbDinheiroTouch.Size = New System.Drawing.Size(208, 56)
        Me.PbDinheiroTouch.TabIndex = 368
        Me.PbDinheiroTouch.Text = "Dinheiro"
        Me.PbDinheiroTouch.TextMargins = "0;0;0;0"
        Me.PbDinheiroTouch.TextWrap = True
        Me.PbDinheiroTouch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'txtExibeMesa
        '
        Me.txtExibeMesa.Active = False
        Me.txtExibeMesa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExibeMesa.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.txtExibeMesa.BackColor = System.Drawing.SystemColors.Control
        Me.txtExibeMesa.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtExibeMesa.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.txtExibeMesa.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtExibeMesa.DisabledGradient = True
        Me.txtExibeMesa.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.txtExibeMesa.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtExibeMesa.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtExibeMesa.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.txtExibeMesa.DownGradient = True
        Me.txtExibeMesa.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.txtExibeMesa.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.txtExibeMesa.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.txtExibeMesa.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.txtExibeMesa.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExibeMesa.ForeColor = System.Drawing.Color.Navy
        Me.txtExibeMesa.Gradient = True
        Me.txtExibeMesa.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.txtExibeMesa.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtExibeMesa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtExibeMesa.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdDarkenImage
        Me.txtExibeMesa.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightenImage
        Me.txtExibeMesa.ImageMargins = "2;1;0;0"
        Me.txtExibeMesa.Location = New System.Drawing.Point(248, 0)
        Me.txtExibeMesa.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.txtExibeMesa.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.txtExibeMesa.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtExibeMesa.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.txtExibeMesa.MouseInGradient = True
        Me.txtExibeMesa.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.txtExibeMesa.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.txtExibeMesa.Name = "txtExibeMesa"
        Me.txtExibeMesa.ShowDefaultBorder = False
        Me.txtExibeMesa.Size = New System.Drawing.Size(546, 30)
        Me.txtExibeMesa.TabIndex = 283
        Me.txtExibeMesa.Text = "Mesa: 10"
        Me.txtExibeMesa.TextMargins = "0;1;0;0"
        Me.txtExibeMesa.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PowerButton3
        '
        Me.PowerButton3.Active = False
        Me.PowerButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton3.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PowerButton3.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton3.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PowerButton3.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton3.DisabledGradient = True
        Me.PowerButton3.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton3.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3.DownGradient = True
        Me.PowerButton3.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton3.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton3.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PowerButton3.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PowerButton3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton3.Gradient = True
        Me.PowerButton3.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdDarkenImage
        Me.PowerButton3.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightenImage
        Me.PowerButton3.ImageMargins = "2;1;0;0"
        Me.PowerButton3.Location = New System.Drawing.Point(424, 0)
        Me.PowerButton3.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PowerButton3.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton3.MouseInGradient = True
        Me.PowerButton3.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton3.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton3.Name = "PowerButton3"
        Me.PowerButton3.ShowDefaultBorder = False
        Me.PowerButton3.Size = New System.Drawing.Size(368, 30)
        Me.PowerButton3.TabIndex = 364
        Me.PowerButton3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton3.TextMargins = "0;0;18;0"
        Me.PowerButton3.Visible = False
        Me.PowerButton3.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PbBarraRodape.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdDarkenImage
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightenImage
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 536)
        Me.PbBarraRodape.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(800, 19)
        Me.PbBarraRodape.TabIndex = 366
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = "   F2 - Gaveta   |   F3 - Desconto   |   F5 - Gaveta s/ Imprimir   |   F9 - Val" & _
            "etes   |   F12 - Conferência   |   + Calculadora   |   * Carrega Total   |   / Di" & _
            "vide   "
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "0;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PwAprovacaoTEF
        '
        Me.PwAprovacaoTEF.Active = False
        Me.PwAprovacaoTEF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwAprovacaoTEF.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PwAprovacaoTEF.BackColor = System.Drawing.SystemColors.Control
        Me.PwAprovacaoTEF.Bevel = 0
        Me.PwAprovacaoTEF.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwAprovacaoTEF.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PwAprovacaoTEF.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PwAprovacaoTEF.CornerRoundingLevel = "0;0;0;0"
        Me.PwAprovacaoTEF.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwAprovacaoTEF.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwAprovacaoTEF.DisabledGradient = True
        Me.PwAprovacaoTEF.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwAprovacaoTEF.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwAprovacaoTEF.DownGradient = True
        Me.PwAprovacaoTEF.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwAprovacaoTEF.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwAprovacaoTEF.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PwAprovacaoTEF.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PwAprovacaoTEF.Font = New System.Drawing.Font("Arial", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwAprovacaoTEF.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PwAprovacaoTEF.Gradient = True
        Me.PwAprovacaoTEF.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwAprovacaoTEF.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PwAprovacaoTEF.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PwAprovacaoTEF.Location = New System.Drawing.Point(0, 534)
        Me.PwAprovacaoTEF.Menu = True
        Me.PwAprovacaoTEF.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PwAprovacaoTEF.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PwAprovacaoTEF.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwAprovacaoTEF.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PwAprovacaoTEF.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwAprovacaoTEF.MouseInGradient = True
        Me.PwAprovacaoTEF.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwAprovacaoTEF.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwAprovacaoTEF.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PwAprovacaoTEF.Name = "PwAprovacaoTEF"
        Me.PwAprovacaoTEF.ShowDefaultBorder = False
        Me.PwAprovacaoTEF.ShowMenuButtonTriangle = False
        Me.PwAprovacaoTEF.Size = New System.Drawing.Size(794, 32)
        Me.PwAprovacaoTEF.TabIndex = 366
        Me.PwAprovacaoTEF.TabStop = False
        Me.PwAprovacaoTEF.Text = "Transação Aprovada"
        Me.PwAprovacaoTEF.TextMargins = "0;0;0;0"
        Me.PwAprovacaoTEF.TextWrap = True
        Me.PwAprovacaoTEF.Visible = False
        Me.PwAprovacaoTEF.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'StiGroupBox2
        '
        Me.StiGroupBox2.Controls.Add(Me.ControleTeclado1)
        Me.StiGroupBox2.Controls.Add(Me.PBFinaliza)
        Me.StiGroupBox2.Controls.Add(Me.PbFim_Touch)
        Me.StiGroupBox2.DockPadding.Bottom = 6
        Me.StiGroupBox2.DockPadding.Left = 6
        Me.StiGroupBox2.DockPadding.Right = 6
        Me.StiGroupBox2.DockPadding.Top = 16
        Me.StiGroupBox2.Location = New System.Drawing.Point(224, 8)
        Me.StiGroupBox2.Name = "StiGroupBox2"
        Me.StiGroupBox2.Size = New System.Drawing.Size(240, 408)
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
        Me.ControleTeclado1.Location = New System.Drawing.Point(8, 8)
        Me.ControleTeclado1.Name = "ControleTeclado1"
        Me.ControleTeclado1.Size = New System.Drawing.Size(224, 336)
        Me.ControleTeclado1.TabIndex = 466
        '
        'PBFinaliza
        '
        Me.PBFinaliza.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PBFinaliza.BackColor = System.Drawing.SystemColors.Control
        Me.PBFinaliza.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBFinaliza.CornerRoundingLevel = "2;2;2;2"
        Me.PBFinaliza.CornerStyle = "2;2;2;2"
        Me.PBFinaliza.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBFinaliza.DisabledFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PBFinaliza.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBFinaliza.DisabledGradient = True
        Me.PBFinaliza.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PBFinaliza.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PBFinaliza.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBFinaliza.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.PBFinaliza.DownGradient = True
        Me.PBFinaliza.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PBFinaliza.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PBFinaliza.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PBFinaliza.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PBFinaliza.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PBFinaliza.ForeColor = System.Drawing.Color.LightCyan
        Me.PBFinaliza.Gradient = True
        Me.PBFinaliza.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PBFinaliza.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PBFinaliza.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PBFinaliza.ImageMargins = "4;3;6;6"
        Me.PBFinaliza.Location = New System.Drawing.Point(88, 344)
        Me.PBFinaliza.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBFinaliza.MouseInFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PBFinaliza.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBFinaliza.MouseInGradient = True
        Me.PBFinaliza.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PBFinaliza.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PBFinaliza.Name = "PBFinaliza"
        Me.PBFinaliza.Size = New System.Drawing.Size(136, 56)
        Me.PBFinaliza.TabIndex = 465
        Me.PBFinaliza.Text = "Gaveta"
        Me.PBFinaliza.TextMargins = "0;0;0;0"
        Me.PBFinaliza.TextWrap = True
        Me.PBFinaliza.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PbFim_Touch
        '
        Me.PbFim_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PbFim_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbFim_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbFim_Touch.CornerStyle = "2;2;2;2"
        Me.PbFim_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFim_Touch.DisabledGradient = True
        Me.PbFim_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbFim_Touch.DownGradient = True
        Me.PbFim_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbFim_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbFim_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PbFim_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PbFim_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbFim_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbFim_Touch.Gradient = True
        Me.PbFim_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbFim_Touch.ImageMargins = "4;3;6;6"
        Me.PbFim_Touch.Location = New System.Drawing.Point(16, 344)
        Me.PbFim_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFim_Touch.MouseInGradient = True
        Me.PbFim_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.Name = "PbFim_Touch"
        Me.PbFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.PbFim_Touch.TabIndex = 464
        Me.PbFim_Touch.Text = "Fim"
        Me.PbFim_Touch.TextMargins = "0;0;0;0"
        Me.PbFim_Touch.TextWrap = True
        Me.PbFim_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PnTouch
        '
        Me.PnTouch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PnTouch.Controls.Add(Me.PbCartaoTouch)
        Me.PnTouch.Controls.Add(Me.PbTEFTouch)
        Me.PnTouch.Controls.Add(Me.PbHiperCardTouch)
        Me.PnTouch.Controls.Add(Me.PbChequeTouch)
        Me.PnTouch.Controls.Add(Me.PbDinheiroTouch)
        Me.PnTouch.Controls.Add(Me.PbCortesiaTouch)
        Me.PnTouch.Controls.Add(Me.PbAssinadaTouch)
        Me.PnTouch.Controls.Add(Me.PbCValeTouch)
        Me.PnTouch.Controls.Add(Me.PbTicketTouch)
        Me.PnTouch.Controls.Add(Me.GroupBox2)
        Me.PnTouch.Controls.Add(Me.StiGroupBox2)
        Me.PnTouch.DockPadding.Bottom = 6
        Me.PnTouch.DockPadding.Left = 6
        Me.PnTouch.DockPadding.Right = 6
        Me.PnTouch.DockPadding.Top = 16
        Me.PnTouch.Location = New System.Drawing.Point(4, 32)
        Me.PnTouch.Name = "PnTouch"
        Me.PnTouch.Size = New System.Drawing.Size(470, 500)
        Me.PnTouch.TabIndex = 368
        '
        'PbTEFTouch
        '
        Me.PbTEFTouch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PbTEFTouch.BackColor = System.Drawing.SystemColors.Control
        Me.PbTEFTouch.Bevel = 0
        Me.PbTEFTouch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbTEFTouch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PbTEFTouch.CornerRoundingLevel = "0;0;0;0"
        Me.PbTEFTouch.CornerStyle = "1;1;1;1"
        Me.PbTEFTouch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbTEFTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbTEFTouch.DisabledGradient = True
        Me.PbTEFTouch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTEFTouch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTEFTouch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTEFTouch.DownFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PbTEFTouch.DownGradient = True
        Me.PbTEFTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbTEFTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbTEFTouch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PbTEFTouch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PbTEFTouch.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.PbTEFTouch.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbTEFTouch.Gradient = True
        Me.PbTEFTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTEFTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTEFTouch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbTEFTouch.Location = New System.Drawing.Point(160, 126)
        Me.PbTEFTouch.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PbTEFTouch.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbTEFTouch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTEFTouch.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PbTEFTouch.MouseInFont = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.PbTEFTouch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PbTEFTouch.MouseInGradient = True
        Me.PbTEFTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTEFTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTEFTouch.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PbTEFTouch.Name = "PbTEFTouch"
        Me.PbTEFTouch.ShowDefaultBorder = False
        Me.PbTEFTouch.ShowMenuButtonTriangle = False
        Me.PbTEFTouch.Size = New System.Drawing.Size(56, 56)
        Me.PbTEFTouch.TabIndex = 381
        Me.PbTEFTouch.Text = "TEF"
        Me.PbTEFTouch.TextMargins = "0;0;0;0"
        Me.PbTEFTouch.TextWrap = True
        Me.PbTEFTouch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PbHiperCardTouch
        '
        Me.PbHiperCardTouch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PbHiperCardTouch.BackColor = System.Drawing.SystemColors.Control
        Me.PbHiperCardTouch.Bevel = 0
        Me.PbHiperCardTouch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHiperCardTouch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PbHiperCardTouch.CornerRoundingLevel = "0;0;0;0"
        Me.PbHiperCardTouch.CornerStyle = "1;1;1;1"
        Me.PbHiperCardTouch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHiperCardTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHiperCardTouch.DisabledGradient = True
        Me.PbHiperCardTouch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbHiperCardTouch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHiperCardTouch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHiperCardTouch.DownFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PbHiperCardTouch.DownGradient = True
        Me.PbHiperCardTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbHiperCardTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbHiperCardTouch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PbHiperCardTouch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PbHiperCardTouch.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.PbHiperCardTouch.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbHiperCardTouch.Gradient = True
        Me.PbHiperCardTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbHiperCardTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHiperCardTouch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHiperCardTouch.Location = New System.Drawing.Point(104, 126)
        Me.PbHiperCardTouch.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PbHiperCardTouch.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHiperCardTouch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHiperCardTouch.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PbHiperCardTouch.MouseInFont = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.PbHiperCardTouch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PbHiperCardTouch.MouseInGradient = True
        Me.PbHiperCardTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbHiperCardTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHiperCardTouch.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PbHiperCardTouch.Name = "PbHiperCardTouch"
        Me.PbHiperCardTouch.ShowDefaultBorder = False
        Me.PbHiperCardTouch.ShowMenuButtonTriangle = False
        Me.PbHiperCardTouch.Size = New System.Drawing.Size(48, 56)
        Me.PbHiperCardTouch.TabIndex = 380
        Me.PbHiperCardTouch.Text = "HC"
        Me.PbHiperCardTouch.TextMargins = "0;0;0;0"
        Me.PbHiperCardTouch.TextWrap = True
        Me.PbHiperCardTouch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PowerButton10)
        Me.GroupBox2.Controls.Add(Me.ListaDetalhesTouch)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 425)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(456, 76)
        Me.GroupBox2.TabIndex = 379
        Me.GroupBox2.TabStop = False
        '
        'PowerButton10
        '
        Me.PowerButton10.Active = False
        Me.PowerButton10.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PowerButton10.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton10.Bevel = 0
        Me.PowerButton10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton10.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PowerButton10.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PowerButton10.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton10.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton10.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton10.DisabledGradient = True
        Me.PowerButton10.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton10.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton10.DownGradient = True
        Me.PowerButton10.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton10.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton10.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PowerButton10.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PowerButton10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton10.ForeColor = System.Drawing.Color.White
        Me.PowerButton10.Gradient = True
        Me.PowerButton10.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton10.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton10.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton10.Location = New System.Drawing.Point(1, -2)
        Me.PowerButton10.Menu = True
        Me.PowerButton10.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PowerButton10.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton10.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton10.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PowerButton10.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton10.MouseInGradient = True
        Me.PowerButton10.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton10.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton10.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PowerButton10.Name = "PowerButton10"
        Me.PowerButton10.ShowDefaultBorder = False
        Me.PowerButton10.ShowMenuButtonTriangle = False
        Me.PowerButton10.Size = New System.Drawing.Size(538, 21)
        Me.PowerButton10.TabIndex = 377
        Me.PowerButton10.TabStop = False
        Me.PowerButton10.Text = "Formas de Pagamento"
        Me.PowerButton10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton10.TextMargins = "6;0;0;0"
        Me.PowerButton10.TextWrap = True
        Me.PowerButton10.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'ListaDetalhesTouch
        '
        Me.ListaDetalhesTouch.BackColor = System.Drawing.Color.LightCyan
        Me.ListaDetalhesTouch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaDetalhesTouch.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_FormaPgto, Me.Col_Valor, Me.Col_Cartao, Me.Col_Ticket, Me.Col_Cliente})
        Me.ListaDetalhesTouch.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaDetalhesTouch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListaDetalhesTouch.FullRowSelect = True
        Me.ListaDetalhesTouch.GridLines = True
        Me.ListaDetalhesTouch.HideSelection = False
        Me.ListaDetalhesTouch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaDetalhesTouch.Location = New System.Drawing.Point(1, 4)
        Me.ListaDetalhesTouch.MultiSelect = False
        Me.ListaDetalhesTouch.Name = "ListaDetalhesTouch"
        Me.ListaDetalhesTouch.Size = New System.Drawing.Size(455, 70)
        Me.ListaDetalhesTouch.TabIndex = 378
        Me.ListaDetalhesTouch.TabStop = False
        Me.ListaDetalhesTouch.View = System.Windows.Forms.View.Details
        '
        'Col_FormaPgto
        '
        Me.Col_FormaPgto.Text = "Forma Pagamento"
        Me.Col_FormaPgto.Width = 200
        '
        'Col_Valor
        '
        Me.Col_Valor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Col_Cartao
        '
        Me.Col_Cartao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Cartao.Width = 0
        '
        'Col_Ticket
        '
        Me.Col_Ticket.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Ticket.Width = 0
        '
        'Col_Cliente
        '
        Me.Col_Cliente.Width = 150
        '
        'lblRetornoTouch
        '
        Me.lblRetornoTouch.Location = New System.Drawing.Point(272, 8)
        Me.lblRetornoTouch.Name = "lblRetornoTouch"
        Me.lblRetornoTouch.Size = New System.Drawing.Size(120, 24)
        Me.lblRetornoTouch.TabIndex = 380
        Me.lblRetornoTouch.Text = "Retorno Touch"
        Me.lblRetornoTouch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRetornoTouch.Visible = False
        '
        'PbMenuCalculadora
        '
        Me.PbMenuCalculadora.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PbMenuCalculadora.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuCalculadora.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuCalculadora.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PbMenuCalculadora.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PbMenuCalculadora.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuCalculadora.DisabledGradient = True
        Me.PbMenuCalculadora.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCalculadora.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCalculadora.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCalculadora.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCalculadora.DownGradient = True
        Me.PbMenuCalculadora.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuCalculadora.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuCalculadora.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PbMenuCalculadora.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PbMenuCalculadora.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuCalculadora.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuCalculadora.Gradient = True
        Me.PbMenuCalculadora.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCalculadora.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCalculadora.Image = CType(resources.GetObject("PbMenuCalculadora.Image"), System.Drawing.Image)
        Me.PbMenuCalculadora.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuCalculadora.ImageMargins = "3;2;0;0"
        Me.PbMenuCalculadora.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuCalculadora.Location = New System.Drawing.Point(120, 0)
        Me.PbMenuCalculadora.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCalculadora.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuCalculadora.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCalculadora.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PbMenuCalculadora.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCalculadora.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCalculadora.MouseInGradient = True
        Me.PbMenuCalculadora.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCalculadora.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCalculadora.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PbMenuCalculadora.Name = "PbMenuCalculadora"
        Me.PbMenuCalculadora.ShowDefaultBorder = False
        Me.PbMenuCalculadora.ShowMenuButtonTriangle = False
        Me.PbMenuCalculadora.Size = New System.Drawing.Size(64, 30)
        Me.PbMenuCalculadora.TabIndex = 381
        Me.PbMenuCalculadora.TabStop = False
        Me.PbMenuCalculadora.Text = "&Calc"
        Me.PbMenuCalculadora.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuCalculadora.TextMargins = "0;0;12;0"
        Me.PbMenuCalculadora.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'pbEvitaErro
        '
        Me.pbEvitaErro.Active = False
        Me.pbEvitaErro.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.pbEvitaErro.BackColor = System.Drawing.SystemColors.Control
        Me.pbEvitaErro.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pbEvitaErro.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.pbEvitaErro.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.pbEvitaErro.DisabledGradient = True
        Me.pbEvitaErro.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.pbEvitaErro.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pbEvitaErro.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbEvitaErro.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.pbEvitaErro.DownGradient = True
        Me.pbEvitaErro.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.pbEvitaErro.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.pbEvitaErro.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.pbEvitaErro.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.pbEvitaErro.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbEvitaErro.ForeColor = System.Drawing.Color.Navy
        Me.pbEvitaErro.Gradient = True
        Me.pbEvitaErro.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.pbEvitaErro.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pbEvitaErro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pbEvitaErro.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdDarkenImage
        Me.pbEvitaErro.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdLightenImage
        Me.pbEvitaErro.ImageMargins = "2;1;0;0"
        Me.pbEvitaErro.Location = New System.Drawing.Point(0, 0)
        Me.pbEvitaErro.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.pbEvitaErro.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.pbEvitaErro.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pbEvitaErro.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.pbEvitaErro.MouseInGradient = True
        Me.pbEvitaErro.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.pbEvitaErro.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.pbEvitaErro.Name = "pbEvitaErro"
        Me.pbEvitaErro.ShowDefaultBorder = False
        Me.pbEvitaErro.Size = New System.Drawing.Size(248, 30)
        Me.pbEvitaErro.TabIndex = 382
        Me.pbEvitaErro.TextMargins = "0;1;0;0"
        Me.pbEvitaErro.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'PwBtOperacaoTouch
        '
        Me.PwBtOperacaoTouch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdBasic
        Me.PwBtOperacaoTouch.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtOperacaoTouch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtOperacaoTouch.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderUp
        Me.PwBtOperacaoTouch.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PwBtOperacaoTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtOperacaoTouch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperacaoTouch.DisabledGradient = True
        Me.PwBtOperacaoTouch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtOperacaoTouch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtOperacaoTouch.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtOperacaoTouch.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtOperacaoTouch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperacaoTouch.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperacaoTouch.DownGradient = True
        Me.PwBtOperacaoTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtOperacaoTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtOperacaoTouch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdFormalVariant
        Me.PwBtOperacaoTouch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatNone
        Me.PwBtOperacaoTouch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtOperacaoTouch.ForeColor = System.Drawing.Color.Navy
        Me.PwBtOperacaoTouch.Gradient = True
        Me.PwBtOperacaoTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtOperacaoTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtOperacaoTouch.Image = CType(resources.GetObject("PwBtOperacaoTouch.Image"), System.Drawing.Image)
        Me.PwBtOperacaoTouch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtOperacaoTouch.ImageMargins = "5;3;5;5"
        Me.PwBtOperacaoTouch.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtOperacaoTouch.Location = New System.Drawing.Point(0, 0)
        Me.PwBtOperacaoTouch.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdSingleTriangle
        Me.PwBtOperacaoTouch.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperacaoTouch.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtOperacaoTouch.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwBtOperacaoTouch.MenuSidebar = True
        Me.PwBtOperacaoTouch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperacaoTouch.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderOver
        Me.PwBtOperacaoTouch.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperacaoTouch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperacaoTouch.MouseInGradient = True
        Me.PwBtOperacaoTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtOperacaoTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtOperacaoTouch.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoClick
        Me.PwBtOperacaoTouch.Name = "PwBtOperacaoTouch"
        Me.PwBtOperacaoTouch.ShowDefaultBorder = False
        Me.PwBtOperacaoTouch.Size = New System.Drawing.Size(120, 30)
        Me.PwBtOperacaoTouch.TabIndex = 383
        Me.PwBtOperacaoTouch.TabStop = False
        Me.PwBtOperacaoTouch.Text = "&Operações"
        Me.PwBtOperacaoTouch.TextMargins = "0;0;-20;0"
        Me.PwBtOperacaoTouch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorNone
        '
        'FRM_Pagamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.PwBtOperacoes)
        Me.Controls.Add(Me.PwAprovacaoTEF)
        Me.Controls.Add(Me.txtExibeMesa)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PowerButton3)
        Me.Controls.Add(Me.PbMenuCalculadora)
        Me.Controls.Add(Me.PwBtFim)
        Me.Controls.Add(Me.PwBtOperacaoTouch)
        Me.Controls.Add(Me.pbEvitaErro)
        Me.Controls.Add(Me.lblRetornoTouch)
        Me.Controls.Add(Me.PnTouch)
        Me.Controls.Add(Me.PnNaoTouch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Pagamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Recebimento ::"
        Me.PnNaoTouch.ResumeLayout(False)
        CType(Me.IO1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.StiGroupBox2.ResumeLayout(False)
        Me.PnTouch.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
