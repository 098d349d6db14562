Partial Public Class FRM_Compras_Seleciona_Produto
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Compras_Seleciona_Produto))
        Me.PbMenuBarra = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuLeituraX = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMeuReducaoZ = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuCardapio = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuAddProduto = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuAlterarFator = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLimpa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblValorICMS = New System.Windows.Forms.Label
        Me.txtUnVenda = New Controles.TextoNumerico
        Me.lblFator = New System.Windows.Forms.Label
        Me.txtFator = New Controles.TextoNumerico
        Me.cb_Tributo = New Stimulsoft.Controls.StiComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cb_CFOP = New Stimulsoft.Controls.StiComboBox
        Me.lblICMS = New System.Windows.Forms.Label
        Me.txtICMS = New Controles.TextoNumerico
        Me.txtCodigoReferencia = New Controles.TextoNumerico
        Me.lblUnCompra = New System.Windows.Forms.Label
        Me.txtQtde = New Controles.TextoNumerico
        Me.txtValor = New Controles.TextoNumerico
        Me.lblNomeProduto = New System.Windows.Forms.Label
        Me.lblQtde = New System.Windows.Forms.Label
        Me.txtNomeProduto = New Controles.TextoNumerico
        Me.lblPrecoUn = New System.Windows.Forms.Label
        Me.txtPrecoUn = New Controles.TextoNumerico
        Me.lblCFOP = New System.Windows.Forms.Label
        Me.txtCodigoProduto = New Controles.TextoNumerico
        Me.lblSubgrupo = New System.Windows.Forms.Label
        Me.lblCodigoProduto = New System.Windows.Forms.Label
        Me.txtUnCompra = New Controles.TextoNumerico
        Me.txtGrupo = New Controles.TextoNumerico
        Me.txtSubgrupo = New Controles.TextoNumerico
        Me.lblValor = New System.Windows.Forms.Label
        Me.lblCodigoReferencia = New System.Windows.Forms.Label
        Me.lblIPI = New System.Windows.Forms.Label
        Me.lblGrupo = New System.Windows.Forms.Label
        Me.txtIPI = New Controles.TextoNumerico
        Me.btAdicionar = New Stimulsoft.Controls.StiButton
        Me.txtAliquotaIPI = New Controles.TextoNumerico
        Me.lblBaseICMS = New System.Windows.Forms.Label
        Me.txtBaseICMS = New Controles.TextoNumerico
        Me.txtValorICMS = New Controles.TextoNumerico
        Me.txtBaseICMSST = New Controles.TextoNumerico
        Me.lblBaseICMSST = New System.Windows.Forms.Label
        Me.lblValorICMSST = New System.Windows.Forms.Label
        Me.txtValorICMSST = New Controles.TextoNumerico
        Me.cb_CST = New Stimulsoft.Controls.StiComboBox
        Me.lblCST = New System.Windows.Forms.Label
        Me.lbldesconto = New System.Windows.Forms.Label
        Me.txtValorDesconto = New Controles.TextoNumerico
        Me.lblacrescimo = New System.Windows.Forms.Label
        Me.txtValorAcrescimo = New Controles.TextoNumerico
        Me.lblUnVenda = New System.Windows.Forms.Label
        Me.TxtPlano1 = New Controles.TextoNumerico
        Me.TxtPlano2 = New Controles.TextoNumerico
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PbMenuBarra
        '
        Me.PbMenuBarra.Active = False
        Me.PbMenuBarra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbMenuBarra.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PbMenuBarra.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuBarra.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuBarra.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PbMenuBarra.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuBarra.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuBarra.DisabledGradient = True
        Me.PbMenuBarra.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuBarra.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuBarra.DisabledImage = CType(resources.GetObject("PbMenuBarra.DisabledImage"), System.Drawing.Image)
        Me.PbMenuBarra.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuBarra.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuBarra.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuBarra.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuBarra.DownGradient = True
        Me.PbMenuBarra.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuBarra.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuBarra.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantNormal
        Me.PbMenuBarra.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleNone
        Me.PbMenuBarra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuBarra.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuBarra.Gradient = True
        Me.PbMenuBarra.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuBarra.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuBarra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuBarra.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarken
        Me.PbMenuBarra.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectGlowing
        Me.PbMenuBarra.ImageMargins = "3;2;0;0"
        Me.PbMenuBarra.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuBarra.Location = New System.Drawing.Point(184, 0)
        Me.PbMenuBarra.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleSidebar
        Me.PbMenuBarra.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuBarra.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuBarra.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuLeituraX, Me.PbMeuReducaoZ})
        Me.PbMenuBarra.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuBarra.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuBarra.MouseInGradient = True
        Me.PbMenuBarra.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuBarra.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuBarra.Name = "PbMenuBarra"
        Me.PbMenuBarra.ShowDefaultBorder = False
        Me.PbMenuBarra.Size = New System.Drawing.Size(712, 30)
        Me.PbMenuBarra.TabIndex = 3
        Me.PbMenuBarra.TabStop = False
        Me.PbMenuBarra.TextMargins = "16;0;0;0"
        Me.PbMenuBarra.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'PbMenuLeituraX
        '
        Me.PbMenuLeituraX.Index = 0
        Me.PbMenuLeituraX.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.PbMenuLeituraX.Text = "Leitura X"
        '
        'PbMeuReducaoZ
        '
        Me.PbMeuReducaoZ.Index = 1
        Me.PbMeuReducaoZ.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.PbMeuReducaoZ.Text = "Redução Z"
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantNormal
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleNone
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarken
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectGlowing
        Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleSidebar
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCardapio, Me.PbMenuAddProduto, Me.PbMenuAlterarFator, Me.PbMenuLimpa})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(112, 30)
        Me.PbMenuOperacoes.TabIndex = 2
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'PbMenuCardapio
        '
        Me.PbMenuCardapio.Index = 0
        Me.PbMenuCardapio.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuCardapio.Text = "Pesquisar"
        '
        'PbMenuAddProduto
        '
        Me.PbMenuAddProduto.Index = 1
        Me.PbMenuAddProduto.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuAddProduto.Text = "Adicionar"
        '
        'PbMenuAlterarFator
        '
        Me.PbMenuAlterarFator.Index = 2
        Me.PbMenuAlterarFator.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuAlterarFator.Text = "Alterar Fator"
        '
        'PbMenuLimpa
        '
        Me.PbMenuLimpa.Index = 3
        Me.PbMenuLimpa.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuLimpa.Text = "Apagar"
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefault
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantNormal
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleNone
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarken
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectGlowing
        Me.PbMenuFim.ImageMargins = "10;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(112, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefault
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(72, 30)
        Me.PbMenuFim.TabIndex = 4
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(17, 14)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList2
        '
        Me.ImageList2.ImageSize = New System.Drawing.Size(58, 60)
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList3
        '
        Me.ImageList3.ImageSize = New System.Drawing.Size(58, 60)
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantNormal
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleNone
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDarken
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectGlowing
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 277)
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
        Me.PbBarraRodape.Size = New System.Drawing.Size(896, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = " F2 - Pesquisa  |  F5 - Adicionar  |  F6 - Alterar Fator  |  F8 - Limpa"
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(9, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(871, 234)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblValorICMS)
        Me.GroupBox1.Controls.Add(Me.txtUnVenda)
        Me.GroupBox1.Controls.Add(Me.lblFator)
        Me.GroupBox1.Controls.Add(Me.txtFator)
        Me.GroupBox1.Controls.Add(Me.cb_Tributo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cb_CFOP)
        Me.GroupBox1.Controls.Add(Me.lblICMS)
        Me.GroupBox1.Controls.Add(Me.txtICMS)
        Me.GroupBox1.Controls.Add(Me.txtCodigoReferencia)
        Me.GroupBox1.Controls.Add(Me.lblUnCompra)
        Me.GroupBox1.Controls.Add(Me.txtQtde)
        Me.GroupBox1.Controls.Add(Me.txtValor)
        Me.GroupBox1.Controls.Add(Me.lblNomeProduto)
        Me.GroupBox1.Controls.Add(Me.lblQtde)
        Me.GroupBox1.Controls.Add(Me.txtNomeProduto)
        Me.GroupBox1.Controls.Add(Me.lblPrecoUn)
        Me.GroupBox1.Controls.Add(Me.txtPrecoUn)
        Me.GroupBox1.Controls.Add(Me.lblCFOP)
        Me.GroupBox1.Controls.Add(Me.txtCodigoProduto)
        Me.GroupBox1.Controls.Add(Me.lblSubgrupo)
        Me.GroupBox1.Controls.Add(Me.lblCodigoProduto)
        Me.GroupBox1.Controls.Add(Me.txtUnCompra)
        Me.GroupBox1.Controls.Add(Me.txtGrupo)
        Me.GroupBox1.Controls.Add(Me.txtSubgrupo)
        Me.GroupBox1.Controls.Add(Me.lblValor)
        Me.GroupBox1.Controls.Add(Me.lblCodigoReferencia)
        Me.GroupBox1.Controls.Add(Me.lblIPI)
        Me.GroupBox1.Controls.Add(Me.lblGrupo)
        Me.GroupBox1.Controls.Add(Me.txtIPI)
        Me.GroupBox1.Controls.Add(Me.btAdicionar)
        Me.GroupBox1.Controls.Add(Me.txtAliquotaIPI)
        Me.GroupBox1.Controls.Add(Me.lblBaseICMS)
        Me.GroupBox1.Controls.Add(Me.txtBaseICMS)
        Me.GroupBox1.Controls.Add(Me.txtValorICMS)
        Me.GroupBox1.Controls.Add(Me.txtBaseICMSST)
        Me.GroupBox1.Controls.Add(Me.lblBaseICMSST)
        Me.GroupBox1.Controls.Add(Me.lblValorICMSST)
        Me.GroupBox1.Controls.Add(Me.txtValorICMSST)
        Me.GroupBox1.Controls.Add(Me.cb_CST)
        Me.GroupBox1.Controls.Add(Me.lblCST)
        Me.GroupBox1.Controls.Add(Me.lbldesconto)
        Me.GroupBox1.Controls.Add(Me.txtValorDesconto)
        Me.GroupBox1.Controls.Add(Me.lblacrescimo)
        Me.GroupBox1.Controls.Add(Me.txtValorAcrescimo)
        Me.GroupBox1.Controls.Add(Me.lblUnVenda)
        Me.GroupBox1.Controls.Add(Me.TxtPlano1)
        Me.GroupBox1.Controls.Add(Me.TxtPlano2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(857, 216)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Produto"
        '
        'lblValorICMS
        '
        Me.lblValorICMS.BackColor = System.Drawing.Color.Transparent
        Me.lblValorICMS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorICMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValorICMS.Location = New System.Drawing.Point(120, 120)
        Me.lblValorICMS.Name = "lblValorICMS"
        Me.lblValorICMS.Size = New System.Drawing.Size(88, 12)
        Me.lblValorICMS.TabIndex = 313
        Me.lblValorICMS.Text = "Valor ICMS"
        Me.lblValorICMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnVenda
        '
        Me.txtUnVenda.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnVenda.BackColor = System.Drawing.Color.White
        Me.txtUnVenda.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUnVenda.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnVenda.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtUnVenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnVenda.ForeColor = System.Drawing.Color.Navy
        Me.txtUnVenda.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtUnVenda.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtUnVenda.Location = New System.Drawing.Point(288, 91)
        Me.txtUnVenda.MaxLength = 4
        Me.txtUnVenda.Name = "txtUnVenda"
        Me.txtUnVenda.ReadOnly = True
        Me.txtUnVenda.Size = New System.Drawing.Size(48, 20)
        Me.txtUnVenda.TabIndex = 8
        Me.txtUnVenda.TabStop = False
        Me.txtUnVenda.Tag = "OBRIGATORIO"
        Me.txtUnVenda.Text = "UN"
        '
        'lblFator
        '
        Me.lblFator.BackColor = System.Drawing.Color.Transparent
        Me.lblFator.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFator.Location = New System.Drawing.Point(224, 75)
        Me.lblFator.Name = "lblFator"
        Me.lblFator.Size = New System.Drawing.Size(32, 12)
        Me.lblFator.TabIndex = 319
        Me.lblFator.Text = "Fator"
        Me.lblFator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFator
        '
        Me.txtFator.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtFator.BackColor = System.Drawing.Color.White
        Me.txtFator.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtFator.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtFator.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtFator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFator.ForeColor = System.Drawing.Color.Navy
        Me.txtFator.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
        Me.txtFator.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtFator.Location = New System.Drawing.Point(224, 91)
        Me.txtFator.MaxLength = 10
        Me.txtFator.Name = "txtFator"
        Me.txtFator.ReadOnly = True
        Me.txtFator.Size = New System.Drawing.Size(48, 20)
        Me.txtFator.TabIndex = 7
        Me.txtFator.Tag = "OBRIGATORIO"
        Me.txtFator.Text = "12"
        '
        'cb_Tributo
        '
        Me.cb_Tributo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_Tributo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cb_Tributo.ForeColor = System.Drawing.Color.Navy
        Me.cb_Tributo.Items.AddRange(New Object() {"", "I", "T", "F", "N"})
        Me.cb_Tributo.Location = New System.Drawing.Point(752, 136)
        Me.cb_Tributo.Name = "cb_Tributo"
        Me.cb_Tributo.Size = New System.Drawing.Size(88, 20)
        Me.cb_Tributo.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(752, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 12)
        Me.Label1.TabIndex = 316
        Me.Label1.Text = "Tributo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cb_CFOP
        '
        Me.cb_CFOP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_CFOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cb_CFOP.ForeColor = System.Drawing.Color.Navy
        Me.cb_CFOP.Location = New System.Drawing.Point(488, 136)
        Me.cb_CFOP.Name = "cb_CFOP"
        Me.cb_CFOP.Size = New System.Drawing.Size(66, 20)
        Me.cb_CFOP.TabIndex = 17
        '
        'lblICMS
        '
        Me.lblICMS.BackColor = System.Drawing.Color.Transparent
        Me.lblICMS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblICMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblICMS.Location = New System.Drawing.Point(658, 120)
        Me.lblICMS.Name = "lblICMS"
        Me.lblICMS.Size = New System.Drawing.Size(64, 12)
        Me.lblICMS.TabIndex = 311
        Me.lblICMS.Text = "ICMS (%)"
        Me.lblICMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtICMS
        '
        Me.txtICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtICMS.BackColor = System.Drawing.Color.White
        Me.txtICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
        Me.txtICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtICMS.Location = New System.Drawing.Point(656, 136)
        Me.txtICMS.MaxLength = 10
        Me.txtICMS.Name = "txtICMS"
        Me.txtICMS.Size = New System.Drawing.Size(83, 20)
        Me.txtICMS.TabIndex = 19
        Me.txtICMS.Tag = "OBRIGATORIO"
        Me.txtICMS.Text = "10,00"
        '
        'txtCodigoReferencia
        '
        Me.txtCodigoReferencia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoReferencia.BackColor = System.Drawing.Color.White
        Me.txtCodigoReferencia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoReferencia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoReferencia.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtCodigoReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoReferencia.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoReferencia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtCodigoReferencia.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtCodigoReferencia.Location = New System.Drawing.Point(16, 43)
        Me.txtCodigoReferencia.MaxLength = 50
        Me.txtCodigoReferencia.Name = "txtCodigoReferencia"
        Me.txtCodigoReferencia.Size = New System.Drawing.Size(88, 20)
        Me.txtCodigoReferencia.TabIndex = 0
        Me.txtCodigoReferencia.Tag = "OBRIGATORIO"
        Me.txtCodigoReferencia.Text = "9871541255"
        '
        'lblUnCompra
        '
        Me.lblUnCompra.BackColor = System.Drawing.Color.Transparent
        Me.lblUnCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnCompra.Location = New System.Drawing.Point(120, 75)
        Me.lblUnCompra.Name = "lblUnCompra"
        Me.lblUnCompra.Size = New System.Drawing.Size(72, 12)
        Me.lblUnCompra.TabIndex = 301
        Me.lblUnCompra.Text = "Un Compra"
        Me.lblUnCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQtde
        '
        Me.txtQtde.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtde.BackColor = System.Drawing.Color.White
        Me.txtQtde.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtQtde.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQtde.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtQtde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtde.ForeColor = System.Drawing.Color.Navy
        Me.txtQtde.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
        Me.txtQtde.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtQtde.Location = New System.Drawing.Point(16, 91)
        Me.txtQtde.MaxLength = 10
        Me.txtQtde.Name = "txtQtde"
        Me.txtQtde.Size = New System.Drawing.Size(88, 20)
        Me.txtQtde.TabIndex = 5
        Me.txtQtde.Tag = "OBRIGATORIO"
        Me.txtQtde.Text = "10"
        '
        'txtValor
        '
        Me.txtValor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor.BackColor = System.Drawing.Color.White
        Me.txtValor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.ForeColor = System.Drawing.Color.Navy
        Me.txtValor.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
        Me.txtValor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtValor.Location = New System.Drawing.Point(488, 91)
        Me.txtValor.MaxLength = 10
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Size = New System.Drawing.Size(152, 20)
        Me.txtValor.TabIndex = 10
        Me.txtValor.Tag = "OBRIGATORIO"
        Me.txtValor.Text = "120,00"
        '
        'lblNomeProduto
        '
        Me.lblNomeProduto.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeProduto.Location = New System.Drawing.Point(224, 27)
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.Size = New System.Drawing.Size(96, 12)
        Me.lblNomeProduto.TabIndex = 293
        Me.lblNomeProduto.Text = "Nome Produto"
        Me.lblNomeProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQtde
        '
        Me.lblQtde.BackColor = System.Drawing.Color.Transparent
        Me.lblQtde.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtde.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtde.Location = New System.Drawing.Point(16, 75)
        Me.lblQtde.Name = "lblQtde"
        Me.lblQtde.Size = New System.Drawing.Size(56, 12)
        Me.lblQtde.TabIndex = 299
        Me.lblQtde.Text = "Qtde"
        Me.lblQtde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeProduto
        '
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtNomeProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtNomeProduto.Location = New System.Drawing.Point(224, 43)
        Me.txtNomeProduto.MaxLength = 100
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.ReadOnly = True
        Me.txtNomeProduto.Size = New System.Drawing.Size(248, 20)
        Me.txtNomeProduto.TabIndex = 2
        Me.txtNomeProduto.TabStop = False
        Me.txtNomeProduto.Tag = "OBRIGATORIO"
        Me.txtNomeProduto.Text = "COCA COLA LATA"
        '
        'lblPrecoUn
        '
        Me.lblPrecoUn.BackColor = System.Drawing.Color.Transparent
        Me.lblPrecoUn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoUn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrecoUn.Location = New System.Drawing.Point(360, 75)
        Me.lblPrecoUn.Name = "lblPrecoUn"
        Me.lblPrecoUn.Size = New System.Drawing.Size(56, 12)
        Me.lblPrecoUn.TabIndex = 303
        Me.lblPrecoUn.Text = "Preco Un"
        Me.lblPrecoUn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrecoUn
        '
        Me.txtPrecoUn.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoUn.BackColor = System.Drawing.Color.White
        Me.txtPrecoUn.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPrecoUn.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoUn.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtPrecoUn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoUn.ForeColor = System.Drawing.Color.Navy
        Me.txtPrecoUn.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
        Me.txtPrecoUn.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtPrecoUn.Location = New System.Drawing.Point(352, 91)
        Me.txtPrecoUn.MaxLength = 10
        Me.txtPrecoUn.Name = "txtPrecoUn"
        Me.txtPrecoUn.Size = New System.Drawing.Size(120, 20)
        Me.txtPrecoUn.TabIndex = 9
        Me.txtPrecoUn.Tag = "OBRIGATORIO"
        Me.txtPrecoUn.Text = "15,00"
        '
        'lblCFOP
        '
        Me.lblCFOP.BackColor = System.Drawing.Color.Transparent
        Me.lblCFOP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCFOP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCFOP.Location = New System.Drawing.Point(488, 120)
        Me.lblCFOP.Name = "lblCFOP"
        Me.lblCFOP.Size = New System.Drawing.Size(56, 12)
        Me.lblCFOP.TabIndex = 308
        Me.lblCFOP.Text = "CFOP"
        Me.lblCFOP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
        Me.txtCodigoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtCodigoProduto.Location = New System.Drawing.Point(120, 43)
        Me.txtCodigoProduto.MaxLength = 13
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Size = New System.Drawing.Size(88, 20)
        Me.txtCodigoProduto.TabIndex = 1
        Me.txtCodigoProduto.Tag = "OBRIGATORIO"
        Me.txtCodigoProduto.Text = ""
        '
        'lblSubgrupo
        '
        Me.lblSubgrupo.BackColor = System.Drawing.Color.Transparent
        Me.lblSubgrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubgrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubgrupo.Location = New System.Drawing.Point(680, 27)
        Me.lblSubgrupo.Name = "lblSubgrupo"
        Me.lblSubgrupo.Size = New System.Drawing.Size(56, 12)
        Me.lblSubgrupo.TabIndex = 297
        Me.lblSubgrupo.Text = "Subgrupo"
        Me.lblSubgrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoProduto.Location = New System.Drawing.Point(120, 27)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(88, 16)
        Me.lblCodigoProduto.TabIndex = 291
        Me.lblCodigoProduto.Text = "Código Produto"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnCompra
        '
        Me.txtUnCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUnCompra.BackColor = System.Drawing.Color.White
        Me.txtUnCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtUnCompra.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtUnCompra.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtUnCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtUnCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtUnCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtUnCompra.Location = New System.Drawing.Point(120, 91)
        Me.txtUnCompra.MaxLength = 4
        Me.txtUnCompra.Name = "txtUnCompra"
        Me.txtUnCompra.ReadOnly = True
        Me.txtUnCompra.Size = New System.Drawing.Size(88, 20)
        Me.txtUnCompra.TabIndex = 6
        Me.txtUnCompra.TabStop = False
        Me.txtUnCompra.Tag = "OBRIGATORIO"
        Me.txtUnCompra.Text = "CX"
        '
        'txtGrupo
        '
        Me.txtGrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.BackColor = System.Drawing.Color.White
        Me.txtGrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtGrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtGrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtGrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtGrupo.Location = New System.Drawing.Point(488, 43)
        Me.txtGrupo.MaxLength = 50
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.ReadOnly = True
        Me.txtGrupo.Size = New System.Drawing.Size(152, 20)
        Me.txtGrupo.TabIndex = 3
        Me.txtGrupo.TabStop = False
        Me.txtGrupo.Tag = "OBRIGATORIO"
        Me.txtGrupo.Text = "BEBIDAS"
        '
        'txtSubgrupo
        '
        Me.txtSubgrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.BackColor = System.Drawing.Color.White
        Me.txtSubgrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtSubgrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtSubgrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtSubgrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtSubgrupo.Location = New System.Drawing.Point(656, 43)
        Me.txtSubgrupo.MaxLength = 50
        Me.txtSubgrupo.Name = "txtSubgrupo"
        Me.txtSubgrupo.ReadOnly = True
        Me.txtSubgrupo.Size = New System.Drawing.Size(184, 20)
        Me.txtSubgrupo.TabIndex = 4
        Me.txtSubgrupo.TabStop = False
        Me.txtSubgrupo.Tag = "OBRIGATORIO"
        Me.txtSubgrupo.Text = "REFRIGERANTES"
        '
        'lblValor
        '
        Me.lblValor.BackColor = System.Drawing.Color.Transparent
        Me.lblValor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValor.Location = New System.Drawing.Point(488, 76)
        Me.lblValor.Name = "lblValor"
        Me.lblValor.Size = New System.Drawing.Size(104, 12)
        Me.lblValor.TabIndex = 305
        Me.lblValor.Text = "Valor Total"
        Me.lblValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoReferencia
        '
        Me.lblCodigoReferencia.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoReferencia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoReferencia.Location = New System.Drawing.Point(16, 27)
        Me.lblCodigoReferencia.Name = "lblCodigoReferencia"
        Me.lblCodigoReferencia.Size = New System.Drawing.Size(88, 16)
        Me.lblCodigoReferencia.TabIndex = 289
        Me.lblCodigoReferencia.Text = "Codigo Refência"
        Me.lblCodigoReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIPI
        '
        Me.lblIPI.BackColor = System.Drawing.Color.Transparent
        Me.lblIPI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIPI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIPI.Location = New System.Drawing.Point(656, 168)
        Me.lblIPI.Name = "lblIPI"
        Me.lblIPI.Size = New System.Drawing.Size(56, 12)
        Me.lblIPI.TabIndex = 313
        Me.lblIPI.Text = "IPI (R$)"
        Me.lblIPI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGrupo
        '
        Me.lblGrupo.BackColor = System.Drawing.Color.Transparent
        Me.lblGrupo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGrupo.Location = New System.Drawing.Point(488, 27)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(56, 12)
        Me.lblGrupo.TabIndex = 295
        Me.lblGrupo.Text = "Grupo"
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIPI
        '
        Me.txtIPI.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIPI.BackColor = System.Drawing.Color.White
        Me.txtIPI.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtIPI.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIPI.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtIPI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIPI.ForeColor = System.Drawing.Color.Navy
        Me.txtIPI.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
        Me.txtIPI.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtIPI.Location = New System.Drawing.Point(656, 184)
        Me.txtIPI.MaxLength = 10
        Me.txtIPI.Name = "txtIPI"
        Me.txtIPI.Size = New System.Drawing.Size(83, 20)
        Me.txtIPI.TabIndex = 21
        Me.txtIPI.Tag = "OBRIGATORIO"
        Me.txtIPI.Text = "12,00"
        '
        'btAdicionar
        '
        Me.btAdicionar.BackColor = System.Drawing.Color.Transparent
        Me.btAdicionar.Image = Nothing
        Me.btAdicionar.Location = New System.Drawing.Point(752, 181)
        Me.btAdicionar.Name = "btAdicionar"
        Me.btAdicionar.Size = New System.Drawing.Size(88, 23)
        Me.btAdicionar.TabIndex = 22
        Me.btAdicionar.Text = "&Adicionar"
        '
        'txtAliquotaIPI
        '
        Me.txtAliquotaIPI.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaIPI.BackColor = System.Drawing.Color.White
        Me.txtAliquotaIPI.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtAliquotaIPI.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtAliquotaIPI.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtAliquotaIPI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliquotaIPI.ForeColor = System.Drawing.Color.Navy
        Me.txtAliquotaIPI.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
        Me.txtAliquotaIPI.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtAliquotaIPI.Location = New System.Drawing.Point(672, 184)
        Me.txtAliquotaIPI.MaxLength = 10
        Me.txtAliquotaIPI.Name = "txtAliquotaIPI"
        Me.txtAliquotaIPI.ReadOnly = True
        Me.txtAliquotaIPI.Size = New System.Drawing.Size(48, 20)
        Me.txtAliquotaIPI.TabIndex = 15
        Me.txtAliquotaIPI.TabStop = False
        Me.txtAliquotaIPI.Tag = "OBRIGATORIO"
        Me.txtAliquotaIPI.Text = "10,00"
        Me.txtAliquotaIPI.Visible = False
        '
        'lblBaseICMS
        '
        Me.lblBaseICMS.BackColor = System.Drawing.Color.Transparent
        Me.lblBaseICMS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseICMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaseICMS.Location = New System.Drawing.Point(16, 120)
        Me.lblBaseICMS.Name = "lblBaseICMS"
        Me.lblBaseICMS.Size = New System.Drawing.Size(128, 12)
        Me.lblBaseICMS.TabIndex = 313
        Me.lblBaseICMS.Text = "Base Cálculo ICMS"
        Me.lblBaseICMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBaseICMS
        '
        Me.txtBaseICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseICMS.BackColor = System.Drawing.Color.White
        Me.txtBaseICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtBaseICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtBaseICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtBaseICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
        Me.txtBaseICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtBaseICMS.Location = New System.Drawing.Point(16, 136)
        Me.txtBaseICMS.MaxLength = 10
        Me.txtBaseICMS.Name = "txtBaseICMS"
        Me.txtBaseICMS.Size = New System.Drawing.Size(88, 20)
        Me.txtBaseICMS.TabIndex = 13
        Me.txtBaseICMS.Tag = "OBRIGATORIO"
        Me.txtBaseICMS.Text = "12,00"
        '
        'txtValorICMS
        '
        Me.txtValorICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMS.BackColor = System.Drawing.Color.White
        Me.txtValorICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValorICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMS.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtValorICMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtValorICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
        Me.txtValorICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtValorICMS.Location = New System.Drawing.Point(120, 136)
        Me.txtValorICMS.MaxLength = 10
        Me.txtValorICMS.Name = "txtValorICMS"
        Me.txtValorICMS.Size = New System.Drawing.Size(88, 20)
        Me.txtValorICMS.TabIndex = 14
        Me.txtValorICMS.Tag = "OBRIGATORIO"
        Me.txtValorICMS.Text = "12,00"
        '
        'txtBaseICMSST
        '
        Me.txtBaseICMSST.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseICMSST.BackColor = System.Drawing.Color.White
        Me.txtBaseICMSST.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtBaseICMSST.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBaseICMSST.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtBaseICMSST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseICMSST.ForeColor = System.Drawing.Color.Navy
        Me.txtBaseICMSST.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
        Me.txtBaseICMSST.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtBaseICMSST.Location = New System.Drawing.Point(225, 136)
        Me.txtBaseICMSST.MaxLength = 10
        Me.txtBaseICMSST.Name = "txtBaseICMSST"
        Me.txtBaseICMSST.Size = New System.Drawing.Size(111, 20)
        Me.txtBaseICMSST.TabIndex = 15
        Me.txtBaseICMSST.Tag = "OBRIGATORIO"
        Me.txtBaseICMSST.Text = "12,00"
        '
        'lblBaseICMSST
        '
        Me.lblBaseICMSST.BackColor = System.Drawing.Color.Transparent
        Me.lblBaseICMSST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseICMSST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaseICMSST.Location = New System.Drawing.Point(225, 120)
        Me.lblBaseICMSST.Name = "lblBaseICMSST"
        Me.lblBaseICMSST.Size = New System.Drawing.Size(128, 12)
        Me.lblBaseICMSST.TabIndex = 313
        Me.lblBaseICMSST.Text = "Base Cálc ICMS ST"
        Me.lblBaseICMSST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValorICMSST
        '
        Me.lblValorICMSST.BackColor = System.Drawing.Color.Transparent
        Me.lblValorICMSST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorICMSST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValorICMSST.Location = New System.Drawing.Point(352, 120)
        Me.lblValorICMSST.Name = "lblValorICMSST"
        Me.lblValorICMSST.Size = New System.Drawing.Size(112, 12)
        Me.lblValorICMSST.TabIndex = 313
        Me.lblValorICMSST.Text = "Valor ICMS ST"
        Me.lblValorICMSST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorICMSST
        '
        Me.txtValorICMSST.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMSST.BackColor = System.Drawing.Color.White
        Me.txtValorICMSST.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValorICMSST.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorICMSST.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtValorICMSST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorICMSST.ForeColor = System.Drawing.Color.Navy
        Me.txtValorICMSST.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
        Me.txtValorICMSST.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtValorICMSST.Location = New System.Drawing.Point(352, 136)
        Me.txtValorICMSST.MaxLength = 10
        Me.txtValorICMSST.Name = "txtValorICMSST"
        Me.txtValorICMSST.Size = New System.Drawing.Size(120, 20)
        Me.txtValorICMSST.TabIndex = 16
        Me.txtValorICMSST.Tag = "OBRIGATORIO"
        Me.txtValorICMSST.Text = "12,00"
        '
        'cb_CST
        '
        Me.cb_CST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_CST.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.cb_CST.ForeColor = System.Drawing.Color.Navy
        Me.cb_CST.Location = New System.Drawing.Point(573, 136)
        Me.cb_CST.Name = "cb_CST"
        Me.cb_CST.Size = New System.Drawing.Size(66, 20)
        Me.cb_CST.TabIndex = 18
        '
        'lblCST
        '
        Me.lblCST.BackColor = System.Drawing.Color.Transparent
        Me.lblCST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCST.Location = New System.Drawing.Point(576, 120)
        Me.lblCST.Name = "lblCST"
        Me.lblCST.Size = New System.Drawing.Size(56, 12)
        Me.lblCST.TabIndex = 309
        Me.lblCST.Text = "CST"
        Me.lblCST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbldesconto
        '
        Me.lbldesconto.BackColor = System.Drawing.Color.Transparent
        Me.lbldesconto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldesconto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldesconto.Location = New System.Drawing.Point(752, 75)
        Me.lbldesconto.Name = "lbldesconto"
        Me.lbldesconto.Size = New System.Drawing.Size(56, 12)
        Me.lbldesconto.TabIndex = 305
        Me.lbldesconto.Text = "Desconto"
        Me.lbldesconto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorDesconto
        '
        Me.txtValorDesconto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorDesconto.BackColor = System.Drawing.Color.White
        Me.txtValorDesconto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValorDesconto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorDesconto.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtValorDesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorDesconto.ForeColor = System.Drawing.Color.Navy
        Me.txtValorDesconto.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
        Me.txtValorDesconto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtValorDesconto.Location = New System.Drawing.Point(752, 91)
        Me.txtValorDesconto.MaxLength = 10
        Me.txtValorDesconto.Name = "txtValorDesconto"
        Me.txtValorDesconto.Size = New System.Drawing.Size(88, 20)
        Me.txtValorDesconto.TabIndex = 12
        Me.txtValorDesconto.Tag = "OBRIGATORIO"
        Me.txtValorDesconto.Text = "120,00"
        '
        'lblacrescimo
        '
        Me.lblacrescimo.BackColor = System.Drawing.Color.Transparent
        Me.lblacrescimo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblacrescimo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblacrescimo.Location = New System.Drawing.Point(656, 75)
        Me.lblacrescimo.Name = "lblacrescimo"
        Me.lblacrescimo.Size = New System.Drawing.Size(64, 12)
        Me.lblacrescimo.TabIndex = 303
        Me.lblacrescimo.Text = "Acréscimo"
        Me.lblacrescimo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValorAcrescimo
        '
        Me.txtValorAcrescimo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorAcrescimo.BackColor = System.Drawing.Color.White
        Me.txtValorAcrescimo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValorAcrescimo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValorAcrescimo.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.txtValorAcrescimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorAcrescimo.ForeColor = System.Drawing.Color.Navy
        Me.txtValorAcrescimo.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
        Me.txtValorAcrescimo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.txtValorAcrescimo.Location = New System.Drawing.Point(656, 91)
        Me.txtValorAcrescimo.MaxLength = 10
        Me.txtValorAcrescimo.Name = "txtValorAcrescimo"
        Me.txtValorAcrescimo.Size = New System.Drawing.Size(83, 20)
        Me.txtValorAcrescimo.TabIndex = 11
        Me.txtValorAcrescimo.Tag = "OBRIGATORIO"
        Me.txtValorAcrescimo.Text = "15,00"
        '
        'lblUnVenda
        '
        Me.lblUnVenda.BackColor = System.Drawing.Color.Transparent
        Me.lblUnVenda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnVenda.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnVenda.Location = New System.Drawing.Point(288, 75)
        Me.lblUnVenda.Name = "lblUnVenda"
        Me.lblUnVenda.Size = New System.Drawing.Size(64, 12)
        Me.lblUnVenda.TabIndex = 320
        Me.lblUnVenda.Text = "Un Venda"
        Me.lblUnVenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPlano1
        '
        Me.TxtPlano1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.TxtPlano1.BackColor = System.Drawing.Color.White
        Me.TxtPlano1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.TxtPlano1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.TxtPlano1.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.TxtPlano1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlano1.ForeColor = System.Drawing.Color.Navy
        Me.TxtPlano1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.TxtPlano1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.TxtPlano1.Location = New System.Drawing.Point(776, 16)
        Me.TxtPlano1.MaxLength = 100
        Me.TxtPlano1.Name = "TxtPlano1"
        Me.TxtPlano1.ReadOnly = True
        Me.TxtPlano1.Size = New System.Drawing.Size(80, 20)
        Me.TxtPlano1.TabIndex = 2
        Me.TxtPlano1.TabStop = False
        Me.TxtPlano1.Tag = "OBRIGATORIO"
        Me.TxtPlano1.Text = "Plano 1 Invisivel"
        Me.TxtPlano1.Visible = False
        '
        'TxtPlano2
        '
        Me.TxtPlano2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.TxtPlano2.BackColor = System.Drawing.Color.White
        Me.TxtPlano2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.TxtPlano2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.TxtPlano2.Foco = Controles.TextoNumerico.TipoGotFocus.Select
        Me.TxtPlano2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlano2.ForeColor = System.Drawing.Color.Navy
        Me.TxtPlano2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.TxtPlano2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Normal
        Me.TxtPlano2.Location = New System.Drawing.Point(720, 16)
        Me.TxtPlano2.MaxLength = 100
        Me.TxtPlano2.Name = "TxtPlano2"
        Me.TxtPlano2.ReadOnly = True
        Me.TxtPlano2.Size = New System.Drawing.Size(88, 20)
        Me.TxtPlano2.TabIndex = 2
        Me.TxtPlano2.TabStop = False
        Me.TxtPlano2.Tag = "OBRIGATORIO"
        Me.TxtPlano2.Text = "Plano 2 Invisivel"
        Me.TxtPlano2.Visible = False
        '
        'FRM_Compras_Seleciona_Produto
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(890, 296)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbMenuBarra)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Compras_Seleciona_Produto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Seleciona Produto ::"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
