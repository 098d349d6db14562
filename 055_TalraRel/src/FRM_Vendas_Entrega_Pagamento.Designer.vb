<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Vendas_Entrega_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Bbox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTrocoPara As System.Windows.Forms.Label
    Friend WithEvents cbTempoEntrega As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbFormaPgto As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblFormaPgto As System.Windows.Forms.Label
    Friend WithEvents txtTrocoPara As Controles.TextoNumerico
    Friend WithEvents lblTempoEntrega As System.Windows.Forms.Label
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents chkBalcao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbBalcao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem6 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Entrega_Pagamento))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.Bbox1 = New System.Windows.Forms.GroupBox
        Me.chkBalcao = New DevExpress.XtraEditors.CheckEdit
        Me.txtTrocoPara = New Controles.TextoNumerico
        Me.lblTrocoPara = New System.Windows.Forms.Label
        Me.cbTempoEntrega = New Stimulsoft.Controls.StiComboBox
        Me.cbFormaPgto = New Stimulsoft.Controls.StiComboBox
        Me.lblFormaPgto = New System.Windows.Forms.Label
        Me.lblTempoEntrega = New System.Windows.Forms.Label
        Me.PbBalcao = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem3 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem2 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem6 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.Bbox1.SuspendLayout()
        CType(Me.chkBalcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.Bbox1)
        Me.PanelControl2.Controls.Add(Me.PbBalcao)
        Me.PanelControl2.Controls.Add(Me.PowerButton2)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(312, 240)
        Me.PanelControl2.TabIndex = 0
        Me.PanelControl2.Text = "PanelControl2"
        '
        'Bbox1
        '
        Me.Bbox1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Bbox1.Controls.Add(Me.chkBalcao)
        Me.Bbox1.Controls.Add(Me.txtTrocoPara)
        Me.Bbox1.Controls.Add(Me.lblTrocoPara)
        Me.Bbox1.Controls.Add(Me.cbTempoEntrega)
        Me.Bbox1.Controls.Add(Me.cbFormaPgto)
        Me.Bbox1.Controls.Add(Me.lblFormaPgto)
        Me.Bbox1.Controls.Add(Me.lblTempoEntrega)
        Me.Bbox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Bbox1.Location = New System.Drawing.Point(12, 6)
        Me.Bbox1.Name = "Bbox1"
        Me.Bbox1.Size = New System.Drawing.Size(288, 154)
        Me.Bbox1.TabIndex = 0
        Me.Bbox1.TabStop = False
        '
        'chkBalcao
        '
        Me.chkBalcao.Location = New System.Drawing.Point(216, 16)
        Me.chkBalcao.Name = "chkBalcao"
        Me.chkBalcao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao.Properties.Caption = "Balcao"
        Me.chkBalcao.Size = New System.Drawing.Size(56, 18)
        Me.chkBalcao.TabIndex = 317
        Me.chkBalcao.Visible = False
        '
        'txtTrocoPara
        '
        Me.txtTrocoPara.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTrocoPara.BackColor = System.Drawing.Color.White
        Me.txtTrocoPara.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrao
        Me.txtTrocoPara.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTrocoPara.Foco = Controles.TextoNumerico.TipoGotFocus.Cor1
        Me.txtTrocoPara.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrocoPara.ForeColor = System.Drawing.Color.Navy
        Me.txtTrocoPara.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal_Positivo
        Me.txtTrocoPara.Location = New System.Drawing.Point(16, 106)
        Me.txtTrocoPara.MaxLength = 8
        Me.txtTrocoPara.Name = "txtTrocoPara"
        Me.txtTrocoPara.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTrocoPara.Size = New System.Drawing.Size(96, 29)
        Me.txtTrocoPara.TabIndex = 1
        Me.txtTrocoPara.Tag = "OBRIGATORIO"
        Me.txtTrocoPara.Text = "10,00"
        Me.txtTrocoPara.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTrocoPara
        '
        Me.lblTrocoPara.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lblTrocoPara.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrocoPara.ForeColor = System.Drawing.Color.Navy
        Me.lblTrocoPara.Location = New System.Drawing.Point(16, 85)
        Me.lblTrocoPara.Name = "lblTrocoPara"
        Me.lblTrocoPara.Size = New System.Drawing.Size(88, 20)
        Me.lblTrocoPara.TabIndex = 255
        Me.lblTrocoPara.Text = "Troco Para :"
        Me.lblTrocoPara.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTempoEntrega
        '
        Me.cbTempoEntrega.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.cbTempoEntrega.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTempoEntrega.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTempoEntrega.ForeColor = System.Drawing.Color.Navy
        Me.cbTempoEntrega.Items.AddRange(New Object() {"10 MIN", "20 MIN", "30 MIN", "40 MIN", "50 MIN", "1 HORA", "1:10 HORA", "1:20 HORA", "1:30 HORA", "1:40 HORA", "1:50 HORA", "2 HORAS", "2:10 HORAS", "2:20 HORAS", "2:30 HORAS", "2:40 HORAS", "2:50 HORAS", "3 HORAS", "3:10 HORAS", "3:20 HORAS", "3:30 HORAS", "3:40 HORAS", "3:50 HORAS", "4 HORAS", "4:10 HORAS", "4:20 HORAS", "4:30 HORAS", "4:40 HORAS", "4:50 HORAS", "5 HORAS"})
        Me.cbTempoEntrega.Location = New System.Drawing.Point(128, 106)
        Me.cbTempoEntrega.Name = "cbTempoEntrega"
        Me.cbTempoEntrega.Size = New System.Drawing.Size(144, 29)
        Me.cbTempoEntrega.TabIndex = 2
        '
        'cbFormaPgto
        '
        Me.cbFormaPgto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormaPgto.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFormaPgto.ForeColor = System.Drawing.Color.Navy
        Me.cbFormaPgto.Location = New System.Drawing.Point(14, 44)
        Me.cbFormaPgto.Name = "cbFormaPgto"
        Me.cbFormaPgto.Size = New System.Drawing.Size(258, 29)
        Me.cbFormaPgto.TabIndex = 0
        '
        'lblFormaPgto
        '
        Me.lblFormaPgto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormaPgto.ForeColor = System.Drawing.Color.Navy
        Me.lblFormaPgto.Location = New System.Drawing.Point(14, 20)
        Me.lblFormaPgto.Name = "lblFormaPgto"
        Me.lblFormaPgto.Size = New System.Drawing.Size(138, 20)
        Me.lblFormaPgto.TabIndex = 256
        Me.lblFormaPgto.Text = "Forma de Pagamento :"
        Me.lblFormaPgto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTempoEntrega
        '
        Me.lblTempoEntrega.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lblTempoEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempoEntrega.ForeColor = System.Drawing.Color.Navy
        Me.lblTempoEntrega.Location = New System.Drawing.Point(128, 85)
        Me.lblTempoEntrega.Name = "lblTempoEntrega"
        Me.lblTempoEntrega.Size = New System.Drawing.Size(112, 20)
        Me.lblTempoEntrega.TabIndex = 316
        Me.lblTempoEntrega.Text = "Tempo Previsto :"
        Me.lblTempoEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PbBalcao
        '
        Me.PbBalcao.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PbBalcao.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.xpWinLogoXPStyle
        Me.PbBalcao.BackColor = System.Drawing.SystemColors.Control
        Me.PbBalcao.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBalcao.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.NoBorder
        Me.PbBalcao.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbBalcao.CornerRoundingLevel = "0;0;0;0"
        Me.PbBalcao.CornerStyle = "1;1;1;1"
        Me.PbBalcao.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBalcao.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBalcao.DisabledGradient = True
        Me.PbBalcao.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBalcao.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBalcao.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBalcao.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBalcao.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBalcao.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBalcao.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBalcao.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBalcao.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FirstVariant
        Me.PbBalcao.EnableDownProperties = False
        Me.PbBalcao.EnableMouseInProperties = False
        Me.PbBalcao.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbBalcao.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBalcao.ForeColor = System.Drawing.Color.White
        Me.PbBalcao.Gradient = True
        Me.PbBalcao.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.PbBalcao.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PbBalcao.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBalcao.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Darken
        Me.PbBalcao.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PbBalcao.ImageMargins = "5;5;5;5"
        Me.PbBalcao.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBalcao.Location = New System.Drawing.Point(12, 167)
        Me.PbBalcao.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Split
        Me.PbBalcao.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBalcao.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem5})
        Me.PbBalcao.MenuSidebar = True
        Me.PbBalcao.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBalcao.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBalcao.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBalcao.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBalcao.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PbBalcao.Name = "PbBalcao"
        Me.PbBalcao.ShowDefaultBorder = False
        Me.PbBalcao.Size = New System.Drawing.Size(287, 29)
        Me.PbBalcao.TabIndex = 408
        Me.PbBalcao.TabStop = False
        Me.PbBalcao.Text = "Pressione + para retirada no balcão"
        Me.PbBalcao.TextMargins = "0;0;0;0"
        Me.PbBalcao.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PowerButtonMenuItem5
        '
        Me.PowerButtonMenuItem5.Index = 0
        Me.PowerButtonMenuItem5.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem5.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem5.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem5.Text = "Fechar Conta"
        '
        'PowerButton2
        '
        Me.PowerButton2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.xpWinLogoXPStyle
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.NoBorder
        Me.PowerButton2.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton2.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton2.CornerStyle = "1;1;1;1"
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FirstVariant
        Me.PowerButton2.EnableDownProperties = False
        Me.PowerButton2.EnableMouseInProperties = False
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.White
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Darken
        Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PowerButton2.ImageMargins = "5;5;5;5"
        Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.Location = New System.Drawing.Point(44, 203)
        Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Split
        Me.PowerButton2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem3})
        Me.PowerButton2.MenuSidebar = True
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.Size = New System.Drawing.Size(224, 29)
        Me.PowerButton2.TabIndex = 409
        Me.PowerButton2.TabStop = False
        Me.PowerButton2.Text = "Pressione * para desconto"
        Me.PowerButton2.TextMargins = "0;0;0;0"
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PowerButtonMenuItem3
        '
        Me.PowerButtonMenuItem3.Index = 0
        Me.PowerButtonMenuItem3.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem3.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem3.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem3.Text = "Fechar Conta"
        '
        'PowerButtonMenuItem1
        '
        Me.PowerButtonMenuItem1.Index = 0
        Me.PowerButtonMenuItem1.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem1.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem1.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem1.Text = "&Clientes"
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.Index = 1
        Me.PowerButtonMenuItem2.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem6
        '
        Me.PowerButtonMenuItem6.Index = 2
        Me.PowerButtonMenuItem6.Text = "&Produtos"
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.xpWinLogoXPStyle
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.NoBorder
        Me.PowerButton1.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FirstVariant
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Darken
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PowerButton1.ImageIndex = 0
        Me.PowerButton1.ImageMargins = "5;4;5;5"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(0, 287)
        Me.PowerButton1.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Split
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1, Me.PowerButtonMenuItem2, Me.PowerButtonMenuItem6})
        Me.PowerButton1.MenuSidebar = True
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.Size = New System.Drawing.Size(336, 17)
        Me.PowerButton1.TabIndex = 14
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "2;-2;0;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.xpWinLogoXPStyle
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.NoBorder
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FirstVariant
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Darken
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(0, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Split
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(264, 32)
        Me.PowerButton7.TabIndex = 15
        Me.PowerButton7.TabStop = False
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PowerButtonFim
        '
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.xpWinLogoXPStyle
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.NoBorder
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.FirstVariant
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Darken
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(264, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(66, 32)
        Me.PowerButtonFim.TabIndex = 16
        Me.PowerButtonFim.TabStop = False
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'FRM_Vendas_Entrega_Pagamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(330, 304)
        Me.ControlBox = False
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Entrega_Pagamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Finaliza Entrega ::"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.Bbox1.ResumeLayout(False)
        CType(Me.chkBalcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
