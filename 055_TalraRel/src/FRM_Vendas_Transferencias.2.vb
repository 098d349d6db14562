Partial Public Class FRM_Vendas_Transferencias
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Transferencias))
        Me.PwbFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbNomeProduto = New Pelvatra.PowerTouch.PowerButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.lblServicoEmbutido = New System.Windows.Forms.Label
        Me.txtTransfere = New System.Windows.Forms.Label
        Me.txtPermanece = New System.Windows.Forms.Label
        Me.PwbAguarde = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem2 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem3 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PwbPermanece = New Pelvatra.PowerTouch.PowerButton
        Me.PwbTransfere = New Pelvatra.PowerTouch.PowerButton
        Me.PwbOK = New Pelvatra.PowerTouch.PowerButton
        Me.PwbSobe = New Pelvatra.PowerTouch.PowerButton
        Me.PwbDesce = New Pelvatra.PowerTouch.PowerButton
        Me.gcAdicional = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaQuantidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaQuantidadeTransferida = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemQuantidade = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.ColunaContador = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaMais = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMais = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.ColunaMenos = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMenos = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.ColunaUmTerco = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaQuantidadeOriginal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaPreco = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCobrarServico = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcAdicional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemQuantidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMenos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PwbFim
        '
        Me.PwbFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwbFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Vista
        Me.PwbFim.BackColor = System.Drawing.SystemColors.Control
        Me.PwbFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PwbFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwbFim.DisabledGradient = True
        Me.PwbFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbFim.DownGradient = True
        Me.PwbFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.StyleB
        Me.PwbFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PwbFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbFim.ForeColor = System.Drawing.Color.Navy
        Me.PwbFim.Gradient = True
        Me.PwbFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbFim.Image = CType(resources.GetObject("PwbFim.Image"), System.Drawing.Image)
        Me.PwbFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Movement
        Me.PwbFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Scaling
        Me.PwbFim.ImageMargins = "3;0;0;0"
        Me.PwbFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbFim.Location = New System.Drawing.Point(946, 0)
        Me.PwbFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbFim.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PwbFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbFim.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbFim.MouseInGradient = True
        Me.PwbFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbFim.Name = "PwbFim"
        Me.PwbFim.ShowDefaultBorder = False
        Me.PwbFim.ShowFocusBorder = False
        Me.PwbFim.ShowMenuButtonTriangle = False
        Me.PwbFim.Size = New System.Drawing.Size(64, 32)
        Me.PwbFim.TabIndex = 105
        Me.PwbFim.Text = "&Fim"
        Me.PwbFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PwbFim.TextMargins = "0;0;10;0"
        Me.PwbFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'PbNomeProduto
        '
        Me.PbNomeProduto.Active = False
        Me.PbNomeProduto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbNomeProduto.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Vista
        Me.PbNomeProduto.BackColor = System.Drawing.SystemColors.Control
        Me.PbNomeProduto.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbNomeProduto.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbNomeProduto.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbNomeProduto.DisabledFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PbNomeProduto.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbNomeProduto.DisabledGradient = True
        Me.PbNomeProduto.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbNomeProduto.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbNomeProduto.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbNomeProduto.DownFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PbNomeProduto.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbNomeProduto.DownGradient = True
        Me.PbNomeProduto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbNomeProduto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbNomeProduto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.StyleB
        Me.PbNomeProduto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbNomeProduto.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.PbNomeProduto.Gradient = True
        Me.PbNomeProduto.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbNomeProduto.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbNomeProduto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbNomeProduto.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Movement
        Me.PbNomeProduto.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Scaling
        Me.PbNomeProduto.ImageMargins = "3;0;0;0"
        Me.PbNomeProduto.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbNomeProduto.Location = New System.Drawing.Point(0, 0)
        Me.PbNomeProduto.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Down_Arrow
        Me.PbNomeProduto.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbNomeProduto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbNomeProduto.MouseInFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PbNomeProduto.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbNomeProduto.MouseInGradient = True
        Me.PbNomeProduto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbNomeProduto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbNomeProduto.Name = "PbNomeProduto"
        Me.PbNomeProduto.ShowDefaultBorder = False
        Me.PbNomeProduto.ShowMenuButtonTriangle = False
        Me.PbNomeProduto.Size = New System.Drawing.Size(1072, 32)
        Me.PbNomeProduto.TabIndex = 106
        Me.PbNomeProduto.Text = "Origem: 10  >>>  Destino: 11"
        Me.PbNomeProduto.TextMargins = "0;0;118;0"
        Me.PbNomeProduto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.lblServicoEmbutido)
        Me.PanelControl1.Controls.Add(Me.txtTransfere)
        Me.PanelControl1.Controls.Add(Me.txtPermanece)
        Me.PanelControl1.Controls.Add(Me.PwbAguarde)
        Me.PanelControl1.Controls.Add(Me.PwbPermanece)
        Me.PanelControl1.Controls.Add(Me.PwbTransfere)
        Me.PanelControl1.Controls.Add(Me.PwbOK)
        Me.PanelControl1.Controls.Add(Me.PwbSobe)
        Me.PanelControl1.Controls.Add(Me.PwbDesce)
        Me.PanelControl1.Controls.Add(Me.gcAdicional)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(994, 526)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'lblServicoEmbutido
        '
        Me.lblServicoEmbutido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblServicoEmbutido.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblServicoEmbutido.ForeColor = System.Drawing.Color.Navy
        Me.lblServicoEmbutido.Location = New System.Drawing.Point(16, 491)
        Me.lblServicoEmbutido.Name = "lblServicoEmbutido"
        Me.lblServicoEmbutido.Size = New System.Drawing.Size(176, 23)
        Me.lblServicoEmbutido.TabIndex = 471
        Me.lblServicoEmbutido.Text = "c/ Serviço Embutido (*)"
        Me.lblServicoEmbutido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTransfere
        '
        Me.txtTransfere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransfere.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtTransfere.ForeColor = System.Drawing.Color.Navy
        Me.txtTransfere.Location = New System.Drawing.Point(584, 491)
        Me.txtTransfere.Name = "txtTransfere"
        Me.txtTransfere.Size = New System.Drawing.Size(328, 23)
        Me.txtTransfere.TabIndex = 470
        Me.txtTransfere.Text = "Total que Transfere: 1,30"
        Me.txtTransfere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPermanece
        '
        Me.txtPermanece.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPermanece.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtPermanece.ForeColor = System.Drawing.Color.Navy
        Me.txtPermanece.Location = New System.Drawing.Point(224, 491)
        Me.txtPermanece.Name = "txtPermanece"
        Me.txtPermanece.Size = New System.Drawing.Size(328, 23)
        Me.txtPermanece.TabIndex = 469
        Me.txtPermanece.Text = "Total que Permance: 1,60"
        Me.txtPermanece.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PwbAguarde
        '
        Me.PwbAguarde.Active = False
        Me.PwbAguarde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwbAguarde.BackColor = System.Drawing.SystemColors.Info
        Me.PwbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.FixedSingle
        Me.PwbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbAguarde.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PwbAguarde.DisabledFont = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.PwbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbAguarde.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbAguarde.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbAguarde.DownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PwbAguarde.DownFont = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.PwbAguarde.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PwbAguarde.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbAguarde.ForeColor = System.Drawing.Color.Navy
        Me.PwbAguarde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbAguarde.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Movement
        Me.PwbAguarde.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Scaling
        Me.PwbAguarde.ImageIndex = 0
        Me.PwbAguarde.ImageMargins = "5;4;5;5"
        Me.PwbAguarde.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbAguarde.Location = New System.Drawing.Point(208, 227)
        Me.PwbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Down_Arrow
        Me.PwbAguarde.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbAguarde.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1, Me.PowerButtonMenuItem2, Me.PowerButtonMenuItem3})
        Me.PwbAguarde.MenuSidebar = True
        Me.PwbAguarde.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbAguarde.Name = "PwbAguarde"
        Me.PwbAguarde.ShowDefaultBorder = False
        Me.PwbAguarde.ShowFocusBorder = False
        Me.PwbAguarde.Size = New System.Drawing.Size(528, 32)
        Me.PwbAguarde.TabIndex = 468
        Me.PwbAguarde.Text = "Aguarde, transferindo itens..."
        Me.PwbAguarde.TextMargins = "0;0;0;0"
        Me.PwbAguarde.Visible = False
        Me.PwbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'PowerButtonMenuItem1
        '
        Me.PowerButtonMenuItem1.Index = 0
        Me.PowerButtonMenuItem1.Shortcut = CType(System.Windows.Forms.Shortcut.F2, System.Windows.Forms.Shortcut)
        Me.PowerButtonMenuItem1.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem1.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem1.Text = "&Clientes"
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.Index = 1
        Me.PowerButtonMenuItem2.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem3
        '
        Me.PowerButtonMenuItem3.Index = 2
        Me.PowerButtonMenuItem3.Text = "&Produtos"
        '
        'PwbPermanece
        '
        Me.PwbPermanece.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Vista
        Me.PwbPermanece.BackColor = System.Drawing.SystemColors.Control
        Me.PwbPermanece.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbPermanece.CornerRoundingLevel = "0;0;0;0"
        Me.PwbPermanece.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbPermanece.DisabledFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PwbPermanece.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbPermanece.DisabledGradient = True
        Me.PwbPermanece.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PwbPermanece.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PwbPermanece.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbPermanece.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.PwbPermanece.DownGradient = True
        Me.PwbPermanece.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbPermanece.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbPermanece.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.StyleB
        Me.PwbPermanece.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PwbPermanece.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PwbPermanece.ForeColor = System.Drawing.Color.White
        Me.PwbPermanece.Gradient = True
        Me.PwbPermanece.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PwbPermanece.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PwbPermanece.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PwbPermanece.ImageMargins = "4;3;6;6"
        Me.PwbPermanece.Location = New System.Drawing.Point(925, 240)
        Me.PwbPermanece.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbPermanece.MouseInFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PwbPermanece.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbPermanece.MouseInGradient = True
        Me.PwbPermanece.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PwbPermanece.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PwbPermanece.Name = "PwbPermanece"
        Me.PwbPermanece.ShowDefaultBorder = False
        Me.PwbPermanece.ShowFocusBorder = False
        Me.PwbPermanece.Size = New System.Drawing.Size(56, 64)
        Me.PwbPermanece.TabIndex = 467
        Me.PwbPermanece.Text = "[  ]"
        Me.PwbPermanece.TextMargins = "0;0;0;0"
        Me.PwbPermanece.TextWrap = True
        Me.PwbPermanece.TooltipText = "Desmarca todos os itens para transferência."
        Me.PwbPermanece.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'PwbTransfere
        '
        Me.PwbTransfere.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Vista
        Me.PwbTransfere.BackColor = System.Drawing.SystemColors.Control
        Me.PwbTransfere.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbTransfere.CornerRoundingLevel = "0;0;0;0"
        Me.PwbTransfere.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbTransfere.DisabledFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PwbTransfere.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbTransfere.DisabledGradient = True
        Me.PwbTransfere.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PwbTransfere.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PwbTransfere.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbTransfere.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.PwbTransfere.DownGradient = True
        Me.PwbTransfere.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbTransfere.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbTransfere.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.StyleB
        Me.PwbTransfere.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PwbTransfere.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PwbTransfere.ForeColor = System.Drawing.Color.White
        Me.PwbTransfere.Gradient = True
        Me.PwbTransfere.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PwbTransfere.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PwbTransfere.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PwbTransfere.ImageMargins = "4;3;6;6"
        Me.PwbTransfere.Location = New System.Drawing.Point(925, 168)
        Me.PwbTransfere.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbTransfere.MouseInFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PwbTransfere.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbTransfere.MouseInGradient = True
        Me.PwbTransfere.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PwbTransfere.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PwbTransfere.Name = "PwbTransfere"
        Me.PwbTransfere.ShowDefaultBorder = False
        Me.PwbTransfere.ShowFocusBorder = False
        Me.PwbTransfere.Size = New System.Drawing.Size(56, 64)
        Me.PwbTransfere.TabIndex = 466
        Me.PwbTransfere.Text = "[x]"
        Me.PwbTransfere.TextMargins = "0;0;0;0"
        Me.PwbTransfere.TextWrap = True
        Me.PwbTransfere.TooltipText = "Marca todos os itens para transferência."
        Me.PwbTransfere.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'PwbOK
        '
        Me.PwbOK.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Vista
        Me.PwbOK.BackColor = System.Drawing.SystemColors.Control
        Me.PwbOK.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbOK.CornerRoundingLevel = "0;0;0;0"
        Me.PwbOK.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbOK.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PwbOK.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbOK.DisabledGradient = True
        Me.PwbOK.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbOK.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.PwbOK.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbOK.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PwbOK.DownGradient = True
        Me.PwbOK.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbOK.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbOK.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.StyleB
        Me.PwbOK.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PwbOK.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbOK.ForeColor = System.Drawing.Color.White
        Me.PwbOK.Gradient = True
        Me.PwbOK.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbOK.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.PwbOK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PwbOK.ImageMargins = "4;3;6;6"
        Me.PwbOK.Location = New System.Drawing.Point(925, 415)
        Me.PwbOK.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbOK.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PwbOK.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbOK.MouseInGradient = True
        Me.PwbOK.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbOK.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.PwbOK.Name = "PwbOK"
        Me.PwbOK.ShowDefaultBorder = False
        Me.PwbOK.ShowFocusBorder = False
        Me.PwbOK.Size = New System.Drawing.Size(56, 64)
        Me.PwbOK.TabIndex = 9
        Me.PwbOK.Text = "OK"
        Me.PwbOK.TextMargins = "0;0;0;0"
        Me.PwbOK.TextWrap = True
        Me.PwbOK.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'PwbSobe
        '
        Me.PwbSobe.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Vista
        Me.PwbSobe.BackColor = System.Drawing.SystemColors.Control
        Me.PwbSobe.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PwbSobe.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbSobe.CornerRoundingLevel = "0;0;0;0"
        Me.PwbSobe.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbSobe.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PwbSobe.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbSobe.DisabledGradient = True
        Me.PwbSobe.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PwbSobe.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PwbSobe.DisabledImage = CType(resources.GetObject("PwbSobe.DisabledImage"), System.Drawing.Image)
        Me.PwbSobe.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbSobe.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PwbSobe.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbSobe.DownGradient = True
        Me.PwbSobe.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbSobe.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbSobe.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.StyleB
        Me.PwbSobe.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PwbSobe.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbSobe.ForeColor = System.Drawing.Color.Navy
        Me.PwbSobe.Gradient = True
        Me.PwbSobe.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PwbSobe.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PwbSobe.Image = CType(resources.GetObject("PwbSobe.Image"), System.Drawing.Image)
        Me.PwbSobe.Location = New System.Drawing.Point(925, 8)
        Me.PwbSobe.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PwbSobe.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PwbSobe.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbSobe.MouseInGradient = True
        Me.PwbSobe.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PwbSobe.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PwbSobe.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbSobe.Name = "PwbSobe"
        Me.PwbSobe.ShowDefaultBorder = False
        Me.PwbSobe.ShowFocusBorder = False
        Me.PwbSobe.Size = New System.Drawing.Size(56, 64)
        Me.PwbSobe.TabIndex = 4
        Me.PwbSobe.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PwbSobe.TextMargins = "0;0;0;0"
        Me.PwbSobe.TextWrap = True
        Me.PwbSobe.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'PwbDesce
        '
        Me.PwbDesce.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Vista
        Me.PwbDesce.BackColor = System.Drawing.SystemColors.Control
        Me.PwbDesce.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PwbDesce.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbDesce.CornerRoundingLevel = "0;0;0;0"
        Me.PwbDesce.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbDesce.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PwbDesce.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbDesce.DisabledGradient = True
        Me.PwbDesce.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PwbDesce.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PwbDesce.DisabledImage = CType(resources.GetObject("PwbDesce.DisabledImage"), System.Drawing.Image)
        Me.PwbDesce.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbDesce.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PwbDesce.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbDesce.DownGradient = True
        Me.PwbDesce.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbDesce.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbDesce.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.StyleB
        Me.PwbDesce.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PwbDesce.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbDesce.ForeColor = System.Drawing.Color.Navy
        Me.PwbDesce.Gradient = True
        Me.PwbDesce.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PwbDesce.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PwbDesce.Image = CType(resources.GetObject("PwbDesce.Image"), System.Drawing.Image)
        Me.PwbDesce.Location = New System.Drawing.Point(925, 80)
        Me.PwbDesce.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PwbDesce.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PwbDesce.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbDesce.MouseInGradient = True
        Me.PwbDesce.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PwbDesce.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PwbDesce.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbDesce.Name = "PwbDesce"
        Me.PwbDesce.ShowDefaultBorder = False
        Me.PwbDesce.ShowFocusBorder = False
        Me.PwbDesce.Size = New System.Drawing.Size(56, 64)
        Me.PwbDesce.TabIndex = 5
        Me.PwbDesce.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PwbDesce.TextMargins = "0;0;0;0"
        Me.PwbDesce.TextWrap = True
        Me.PwbDesce.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'gcAdicional
        '
        Me.gcAdicional.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcAdicional.EmbeddedNavigator.Name = ""
        Me.gcAdicional.Location = New System.Drawing.Point(8, 8)
        Me.gcAdicional.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcAdicional.MainView = Me.GridView1
        Me.gcAdicional.Name = "gcAdicional"
        Me.gcAdicional.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMais, Me.RepositoryItemMenos, Me.RepositoryItemQuantidade})
        Me.gcAdicional.Size = New System.Drawing.Size(904, 472)
        Me.gcAdicional.TabIndex = 0
        Me.gcAdicional.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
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
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Red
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
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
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
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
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
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigo, Me.ColunaProduto, Me.ColunaQuantidade, Me.ColunaQuantidadeTransferida, Me.ColunaContador, Me.ColunaMais, Me.ColunaMenos, Me.ColunaUmTerco, Me.ColunaQuantidadeOriginal, Me.ColunaPreco, Me.ColunaCobrarServico})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.GridControl = Me.gcAdicional
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", Me.ColunaQuantidade, "{0:n2}")})
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorzLines = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaCodigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCodigo.AppearanceCell.Options.UseFont = True
        Me.ColunaCodigo.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaCodigo.AppearanceHeader.Options.UseFont = True
        Me.ColunaCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.Caption = "Código"
        Me.ColunaCodigo.FieldName = "Código Produto"
        Me.ColunaCodigo.Name = "ColunaCodigo"
        Me.ColunaCodigo.OptionsColumn.AllowEdit = False
        Me.ColunaCodigo.OptionsColumn.AllowFocus = False
        Me.ColunaCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCodigo.OptionsColumn.AllowMove = False
        Me.ColunaCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaCodigo.OptionsColumn.ReadOnly = True
        Me.ColunaCodigo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigo.OptionsFilter.AllowFilter = False
        Me.ColunaCodigo.Visible = True
        Me.ColunaCodigo.VisibleIndex = 0
        Me.ColunaCodigo.Width = 100
        '
        'ColunaProduto
        '
        Me.ColunaProduto.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaProduto.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaProduto.AppearanceCell.Options.UseFont = True
        Me.ColunaProduto.AppearanceCell.Options.UseForeColor = True
        Me.ColunaProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaProduto.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaProduto.AppearanceHeader.Options.UseFont = True
        Me.ColunaProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaProduto.Caption = "Produto"
        Me.ColunaProduto.FieldName = "Nome Produto"
        Me.ColunaProduto.Name = "ColunaProduto"
        Me.ColunaProduto.OptionsColumn.AllowEdit = False
        Me.ColunaProduto.OptionsColumn.AllowFocus = False
        Me.ColunaProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaProduto.OptionsColumn.AllowMove = False
        Me.ColunaProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaProduto.OptionsColumn.ReadOnly = True
        Me.ColunaProduto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaProduto.OptionsFilter.AllowFilter = False
        Me.ColunaProduto.Visible = True
        Me.ColunaProduto.VisibleIndex = 1
        Me.ColunaProduto.Width = 302
        '
        'ColunaQuantidade
        '
        Me.ColunaQuantidade.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaQuantidade.AppearanceCell.Options.UseFont = True
        Me.ColunaQuantidade.AppearanceCell.Options.UseForeColor = True
        Me.ColunaQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidade.AppearanceHeader.Options.UseFont = True
        Me.ColunaQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.Caption = "Permanece"
        Me.ColunaQuantidade.FieldName = "Quantidade"
        Me.ColunaQuantidade.Name = "ColunaQuantidade"
        Me.ColunaQuantidade.OptionsColumn.AllowEdit = False
        Me.ColunaQuantidade.OptionsColumn.AllowFocus = False
        Me.ColunaQuantidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidade.OptionsColumn.AllowMove = False
        Me.ColunaQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidade.OptionsColumn.ReadOnly = True
        Me.ColunaQuantidade.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidade.OptionsFilter.AllowFilter = False
        Me.ColunaQuantidade.Visible = True
        Me.ColunaQuantidade.VisibleIndex = 3
        Me.ColunaQuantidade.Width = 130
        '
        'ColunaQuantidadeTransferida
        '
        Me.ColunaQuantidadeTransferida.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidadeTransferida.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaQuantidadeTransferida.AppearanceCell.Options.UseFont = True
        Me.ColunaQuantidadeTransferida.AppearanceCell.Options.UseForeColor = True
        Me.ColunaQuantidadeTransferida.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQuantidadeTransferida.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidadeTransferida.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidadeTransferida.AppearanceHeader.Options.UseFont = True
        Me.ColunaQuantidadeTransferida.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidadeTransferida.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidadeTransferida.Caption = "Transfere"
        Me.ColunaQuantidadeTransferida.ColumnEdit = Me.RepositoryItemQuantidade
        Me.ColunaQuantidadeTransferida.FieldName = "Quantidade Transferida"
        Me.ColunaQuantidadeTransferida.Name = "ColunaQuantidadeTransferida"
        Me.ColunaQuantidadeTransferida.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidadeTransferida.OptionsColumn.AllowMove = False
        Me.ColunaQuantidadeTransferida.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidadeTransferida.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidadeTransferida.OptionsFilter.AllowFilter = False
        Me.ColunaQuantidadeTransferida.Visible = True
        Me.ColunaQuantidadeTransferida.VisibleIndex = 4
        Me.ColunaQuantidadeTransferida.Width = 116
        '
        'RepositoryItemQuantidade
        '
        Me.RepositoryItemQuantidade.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemQuantidade.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemQuantidade.Appearance.Options.UseFont = True
        Me.RepositoryItemQuantidade.Appearance.Options.UseForeColor = True
        Me.RepositoryItemQuantidade.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemQuantidade.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RepositoryItemQuantidade.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemQuantidade.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemQuantidade.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemQuantidade.AppearanceDisabled.Options.UseForeColor = True
        Me.RepositoryItemQuantidade.AppearanceDisabled.Options.UseTextOptions = True
        Me.RepositoryItemQuantidade.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RepositoryItemQuantidade.AppearanceFocused.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemQuantidade.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemQuantidade.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemQuantidade.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemQuantidade.AppearanceFocused.Options.UseTextOptions = True
        Me.RepositoryItemQuantidade.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RepositoryItemQuantidade.AutoHeight = False
        Me.RepositoryItemQuantidade.Mask.EditMask = "f3"
        Me.RepositoryItemQuantidade.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemQuantidade.Name = "RepositoryItemQuantidade"
        '
        'ColunaContador
        '
        Me.ColunaContador.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaContador.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaContador.AppearanceCell.Options.UseFont = True
        Me.ColunaContador.AppearanceCell.Options.UseForeColor = True
        Me.ColunaContador.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaContador.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaContador.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaContador.AppearanceHeader.Options.UseFont = True
        Me.ColunaContador.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaContador.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaContador.Caption = "Contador"
        Me.ColunaContador.FieldName = "Contador Inteiros"
        Me.ColunaContador.Name = "ColunaContador"
        Me.ColunaContador.OptionsColumn.AllowEdit = False
        Me.ColunaContador.OptionsColumn.AllowFocus = False
        Me.ColunaContador.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaContador.OptionsColumn.AllowMove = False
        Me.ColunaContador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaContador.OptionsColumn.ReadOnly = True
        Me.ColunaContador.OptionsFilter.AllowAutoFilter = False
        Me.ColunaContador.OptionsFilter.AllowFilter = False
        '
        'ColunaMais
        '
        Me.ColunaMais.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMais.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaMais.AppearanceCell.Options.UseFont = True
        Me.ColunaMais.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMais.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMais.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMais.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMais.AppearanceHeader.Options.UseFont = True
        Me.ColunaMais.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaMais.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMais.ColumnEdit = Me.RepositoryItemMais
        Me.ColunaMais.FieldName = "Mais"
        Me.ColunaMais.Name = "ColunaMais"
        Me.ColunaMais.OptionsColumn.AllowEdit = False
        Me.ColunaMais.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMais.OptionsColumn.AllowMove = False
        Me.ColunaMais.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMais.OptionsColumn.ReadOnly = True
        Me.ColunaMais.OptionsFilter.AllowAutoFilter = False
        Me.ColunaMais.OptionsFilter.AllowFilter = False
        Me.ColunaMais.Visible = True
        Me.ColunaMais.VisibleIndex = 6
        Me.ColunaMais.Width = 63
        '
        'RepositoryItemMais
        '
        Me.RepositoryItemMais.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMais.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemMais.Appearance.Options.UseFont = True
        Me.RepositoryItemMais.Appearance.Options.UseForeColor = True
        Me.RepositoryItemMais.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMais.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemMais.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemMais.AppearanceDisabled.Options.UseForeColor = True
        Me.RepositoryItemMais.AppearanceFocused.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMais.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemMais.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemMais.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemMais.AutoHeight = False
        Me.RepositoryItemMais.Name = "RepositoryItemMais"
        '
        'ColunaMenos
        '
        Me.ColunaMenos.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMenos.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.ColunaMenos.AppearanceCell.Options.UseFont = True
        Me.ColunaMenos.AppearanceCell.Options.UseForeColor = True
        Me.ColunaMenos.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMenos.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMenos.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaMenos.AppearanceHeader.ForeColor = System.Drawing.Color.Red
        Me.ColunaMenos.AppearanceHeader.Options.UseFont = True
        Me.ColunaMenos.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaMenos.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaMenos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaMenos.ColumnEdit = Me.RepositoryItemMenos
        Me.ColunaMenos.FieldName = "Menos"
        Me.ColunaMenos.Name = "ColunaMenos"
        Me.ColunaMenos.OptionsColumn.AllowEdit = False
        Me.ColunaMenos.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMenos.OptionsColumn.AllowMove = False
        Me.ColunaMenos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaMenos.OptionsColumn.ReadOnly = True
        Me.ColunaMenos.OptionsFilter.AllowAutoFilter = False
        Me.ColunaMenos.OptionsFilter.AllowFilter = False
        Me.ColunaMenos.Visible = True
        Me.ColunaMenos.VisibleIndex = 5
        Me.ColunaMenos.Width = 63
        '
        'RepositoryItemMenos
        '
        Me.RepositoryItemMenos.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMenos.Appearance.ForeColor = System.Drawing.Color.Red
        Me.RepositoryItemMenos.Appearance.Options.UseFont = True
        Me.RepositoryItemMenos.Appearance.Options.UseForeColor = True
        Me.RepositoryItemMenos.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMenos.AppearanceDisabled.ForeColor = System.Drawing.Color.Red
        Me.RepositoryItemMenos.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemMenos.AppearanceDisabled.Options.UseForeColor = True
        Me.RepositoryItemMenos.AppearanceFocused.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemMenos.AppearanceFocused.ForeColor = System.Drawing.Color.Red
        Me.RepositoryItemMenos.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemMenos.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemMenos.AutoHeight = False
        Me.RepositoryItemMenos.Name = "RepositoryItemMenos"
        '
        'ColunaUmTerco
        '
        Me.ColunaUmTerco.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaUmTerco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaUmTerco.AppearanceCell.Options.UseFont = True
        Me.ColunaUmTerco.AppearanceCell.Options.UseForeColor = True
        Me.ColunaUmTerco.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaUmTerco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaUmTerco.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaUmTerco.AppearanceHeader.Options.UseFont = True
        Me.ColunaUmTerco.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaUmTerco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaUmTerco.Caption = "Fração"
        Me.ColunaUmTerco.FieldName = "1/3"
        Me.ColunaUmTerco.Name = "ColunaUmTerco"
        Me.ColunaUmTerco.OptionsColumn.AllowEdit = False
        Me.ColunaUmTerco.OptionsColumn.AllowFocus = False
        Me.ColunaUmTerco.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaUmTerco.OptionsColumn.AllowMove = False
        Me.ColunaUmTerco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaUmTerco.OptionsColumn.ReadOnly = True
        Me.ColunaUmTerco.OptionsFilter.AllowAutoFilter = False
        Me.ColunaUmTerco.OptionsFilter.AllowFilter = False
        '
        'ColunaQuantidadeOriginal
        '
        Me.ColunaQuantidadeOriginal.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidadeOriginal.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaQuantidadeOriginal.AppearanceCell.Options.UseFont = True
        Me.ColunaQuantidadeOriginal.AppearanceCell.Options.UseForeColor = True
        Me.ColunaQuantidadeOriginal.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQuantidadeOriginal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidadeOriginal.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaQuantidadeOriginal.AppearanceHeader.Options.UseFont = True
        Me.ColunaQuantidadeOriginal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidadeOriginal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidadeOriginal.Caption = "Disponível"
        Me.ColunaQuantidadeOriginal.FieldName = "Quantidade Original"
        Me.ColunaQuantidadeOriginal.Name = "ColunaQuantidadeOriginal"
        Me.ColunaQuantidadeOriginal.OptionsColumn.AllowEdit = False
        Me.ColunaQuantidadeOriginal.OptionsColumn.AllowFocus = False
        Me.ColunaQuantidadeOriginal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidadeOriginal.OptionsColumn.AllowMove = False
        Me.ColunaQuantidadeOriginal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaQuantidadeOriginal.OptionsColumn.ReadOnly = True
        Me.ColunaQuantidadeOriginal.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidadeOriginal.OptionsFilter.AllowFilter = False
        Me.ColunaQuantidadeOriginal.Visible = True
        Me.ColunaQuantidadeOriginal.VisibleIndex = 2
        Me.ColunaQuantidadeOriginal.Width = 128
        '
        'ColunaPreco
        '
        Me.ColunaPreco.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaPreco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaPreco.AppearanceCell.Options.UseFont = True
        Me.ColunaPreco.AppearanceCell.Options.UseForeColor = True
        Me.ColunaPreco.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaPreco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaPreco.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaPreco.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaPreco.AppearanceHeader.Options.UseFont = True
        Me.ColunaPreco.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaPreco.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaPreco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaPreco.Caption = "Preço"
        Me.ColunaPreco.FieldName = "Preço"
        Me.ColunaPreco.Name = "ColunaPreco"
        Me.ColunaPreco.OptionsFilter.AllowAutoFilter = False
        Me.ColunaPreco.OptionsFilter.AllowFilter = False
        '
        'ColunaCobrarServico
        '
        Me.ColunaCobrarServico.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaCobrarServico.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCobrarServico.AppearanceCell.Options.UseFont = True
        Me.ColunaCobrarServico.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCobrarServico.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCobrarServico.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCobrarServico.AppearanceHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaCobrarServico.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCobrarServico.AppearanceHeader.Options.UseFont = True
        Me.ColunaCobrarServico.AppearanceHeader.Options.UseForeColor = True
        Me.ColunaCobrarServico.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCobrarServico.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaCobrarServico.Caption = "Cobrar Serviço"
        Me.ColunaCobrarServico.FieldName = "Cobrar Serviço"
        Me.ColunaCobrarServico.Name = "ColunaCobrarServico"
        Me.ColunaCobrarServico.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCobrarServico.OptionsFilter.AllowFilter = False
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Vista
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.Bevel = 0
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbBarraRodape.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbBarraRodape.CornerRoundingLevel = "0;0;0;0"
        Me.PbBarraRodape.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.StyleB
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 574)
        Me.PbBarraRodape.Menu = True
        Me.PbBarraRodape.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Down_Arrow
        Me.PbBarraRodape.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(1016, 18)
        Me.PbBarraRodape.TabIndex = 477
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = "F2 - Confirmar   |   F9 - [x] Transferir Completo   |   F10 - [  ] Permanecer Com" & _
        "pleto   |  </> - Transferir Item Completo   |   <*> - Permanecer Item Completo"
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.TextWrap = True
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'FRM_Vendas_Transferencias
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1010, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PwbFim)
        Me.Controls.Add(Me.PbNomeProduto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Transferencias"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transferência de Itens"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcAdicional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemQuantidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMenos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
