<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Validador_Desconto
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Validador_Desconto))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtValidador = New Controles.TextoNumerico
        Me.lblMotivo = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.sbtFim = New DevExpress.XtraEditors.SimpleButton
        Me.sbtFinaliza = New DevExpress.XtraEditors.SimpleButton
        Me.sbtTeclado = New DevExpress.XtraEditors.SimpleButton
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton4 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem2 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem3 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.GroupBox1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtValidador)
        Me.GroupBox1.Controls.Add(Me.lblMotivo)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(664, 76)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtValidador
        '
        Me.txtValidador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValidador.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValidador.BackColor = System.Drawing.Color.White
        Me.txtValidador.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtValidador.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtValidador.Foco = Controles.TextoNumerico.TipoGotFocus.NaoEspecificado
        Me.txtValidador.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValidador.ForeColor = System.Drawing.Color.Navy
        Me.txtValidador.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtValidador.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Outra
        Me.txtValidador.Location = New System.Drawing.Point(120, 25)
        Me.txtValidador.MaxLength = 50
        Me.txtValidador.Name = "txtValidador"
        Me.txtValidador.Size = New System.Drawing.Size(528, 32)
        Me.txtValidador.TabIndex = 2
        Me.txtValidador.Tag = "OBRIGATORIO"
        Me.txtValidador.Text = ""
        '
        'lblMotivo
        '
        Me.lblMotivo.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblMotivo.ForeColor = System.Drawing.Color.Navy
        Me.lblMotivo.Location = New System.Drawing.Point(16, 24)
        Me.lblMotivo.Name = "lblMotivo"
        Me.lblMotivo.Size = New System.Drawing.Size(112, 32)
        Me.lblMotivo.TabIndex = 100
        Me.lblMotivo.Text = "Validador:"
        Me.lblMotivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Controls.Add(Me.sbtFim)
        Me.PanelControl1.Controls.Add(Me.sbtFinaliza)
        Me.PanelControl1.Controls.Add(Me.sbtTeclado)
        Me.PanelControl1.Location = New System.Drawing.Point(9, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(680, 168)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'sbtFim
        '
        Me.sbtFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbtFim.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.sbtFim.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.sbtFim.Appearance.Options.UseFont = True
        Me.sbtFim.Appearance.Options.UseForeColor = True
        Me.sbtFim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.sbtFim.Location = New System.Drawing.Point(592, 96)
        Me.sbtFim.Name = "sbtFim"
        Me.sbtFim.Size = New System.Drawing.Size(64, 56)
        Me.sbtFim.TabIndex = 476
        Me.sbtFim.Text = "Fim"
        '
        'sbtFinaliza
        '
        Me.sbtFinaliza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbtFinaliza.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.sbtFinaliza.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.sbtFinaliza.Appearance.Options.UseFont = True
        Me.sbtFinaliza.Appearance.Options.UseForeColor = True
        Me.sbtFinaliza.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.sbtFinaliza.Location = New System.Drawing.Point(508, 96)
        Me.sbtFinaliza.Name = "sbtFinaliza"
        Me.sbtFinaliza.Size = New System.Drawing.Size(64, 56)
        Me.sbtFinaliza.TabIndex = 475
        Me.sbtFinaliza.Text = "OK"
        '
        'sbtTeclado
        '
        Me.sbtTeclado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbtTeclado.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.sbtTeclado.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.sbtTeclado.Appearance.Options.UseFont = True
        Me.sbtTeclado.Appearance.Options.UseForeColor = True
        Me.sbtTeclado.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.sbtTeclado.Location = New System.Drawing.Point(376, 96)
        Me.sbtTeclado.Name = "sbtTeclado"
        Me.sbtTeclado.Size = New System.Drawing.Size(112, 56)
        Me.sbtTeclado.TabIndex = 474
        Me.sbtTeclado.Text = "Teclado"
        '
        'PowerButtonFim
        '
        Me.PowerButtonFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdStyle_Windows
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdWhidbey
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefault
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariantTop
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdXP
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.imDarker
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.imLighter
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(632, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefault
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(66, 32)
        Me.PowerButtonFim.TabIndex = 10
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdStyle_Windows
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdWhidbey
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefault
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariantTop
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdXP
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.imDarker
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.imLighter
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(0, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonEnabled
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(632, 32)
        Me.PowerButton7.TabIndex = 11
        Me.PowerButton7.TabStop = False
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        '
        'PowerButton4
        '
        Me.PowerButton4.Active = False
        Me.PowerButton4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton4.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdStyle_Windows
        Me.PowerButton4.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdWhidbey
        Me.PowerButton4.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefault
        Me.PowerButton4.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton4.DisabledGradient = True
        Me.PowerButton4.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.DownGradient = True
        Me.PowerButton4.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdVariantTop
        Me.PowerButton4.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdXP
        Me.PowerButton4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton4.Gradient = True
        Me.PowerButton4.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.imDarker
        Me.PowerButton4.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.imLighter
        Me.PowerButton4.ImageIndex = 0
        Me.PowerButton4.ImageMargins = "5;4;5;5"
        Me.PowerButton4.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.Location = New System.Drawing.Point(0, 215)
        Me.PowerButton4.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonEnabled
        Me.PowerButton4.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem2, Me.PowerButtonMenuItem3, Me.PowerButtonMenuItem4})
        Me.PowerButton4.MenuSidebar = True
        Me.PowerButton4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton4.MouseInGradient = True
        Me.PowerButton4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdDefault
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.ShowDefaultBorder = False
        Me.PowerButton4.Size = New System.Drawing.Size(704, 17)
        Me.PowerButton4.TabIndex = 474
        Me.PowerButton4.TabStop = False
        Me.PowerButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.TextMargins = "2;0;0;0"
        Me.PowerButton4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.Index = 0
        Me.PowerButtonMenuItem2.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem2.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem2.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem2.Text = "&Clientes"
        '
        'PowerButtonMenuItem3
        '
        Me.PowerButtonMenuItem3.Index = 1
        Me.PowerButtonMenuItem3.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 2
        Me.PowerButtonMenuItem4.Text = "&Produtos"
        '
        'FRM_Validador_Desconto
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(698, 232)
        Me.ControlBox = False
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PowerButton4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Validador_Desconto"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Validador de Desconto"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents sbtFinaliza As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblMotivo As System.Windows.Forms.Label
    Friend WithEvents sbtFim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents sbtTeclado As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtValidador As Controles.TextoNumerico
#End Region

End Class
