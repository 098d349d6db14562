Partial Class FRM_Vendas_Mesas_Final
    Inherits DevExpress.XtraEditors.XtraForm

    'OBS: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Mesas_Final))
        Me.PowerButton3 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.cmdSupport = New Pelvatra.PowerTouch.PowerButton
        Me.cmdHome = New Pelvatra.PowerTouch.PowerButton
        Me.cmdNext = New Pelvatra.PowerTouch.PowerButton
        Me.cmdPrevious = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFechaConta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRecebeConta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Menu_Operacoes_Cancelar_Tudo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PwBtFim = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton14 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtInputDado = New Controles.TextoNumerico
        Me.PBOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PBExibicao = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem2 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.StiGroupBox1 = New Stimulsoft.Controls.StiGroupBox
        Me.PowerButton15 = New Pelvatra.PowerTouch.PowerButton
        Me.lblTotal = New Pelvatra.PowerTouch.PowerButton
        Me.StiGroupLine1 = New Stimulsoft.Controls.StiGroupLine
        Me.Label4 = New System.Windows.Forms.Label
        Me.StiGroupLine2 = New Stimulsoft.Controls.StiGroupLine
        Me.StiGroupLine3 = New Stimulsoft.Controls.StiGroupLine
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDesconto = New System.Windows.Forms.Label
        Me.lblServico = New System.Windows.Forms.Label
        Me.lblSubtotal = New System.Windows.Forms.Label
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem5 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton20 = New Pelvatra.PowerTouch.PowerButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ArmazenaMesa = New System.Windows.Forms.Label
        Me.PwBtVersaoSelleRio = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton4 = New Pelvatra.PowerTouch.PowerButton
        Me.lblTotalMesasAbertas = New System.Windows.Forms.Label
        Me.pboxStatusMesa = New System.Windows.Forms.PictureBox
        Me.PWBtHora = New Pelvatra.PowerTouch.PowerButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblItens = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.PowerButton19 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton18 = New Pelvatra.PowerTouch.PowerButton
        Me.ListaAgrupadas = New System.Windows.Forms.ListView
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.Label8 = New System.Windows.Forms.Label
        Me.PwBtOperador = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton11 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton9 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton32 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton31 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton30 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton29 = New Pelvatra.PowerTouch.PowerButton
        Me.lblStatusMesa = New System.Windows.Forms.Label
        Me.PowerButton17 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton8 = New Pelvatra.PowerTouch.PowerButton
        Me.ListaProdutos = New System.Windows.Forms.ListView
        Me.ColumnCodigo = New System.Windows.Forms.ColumnHeader
        Me.ColunaProduto = New System.Windows.Forms.ColumnHeader
        Me.ColunaQtde = New System.Windows.Forms.ColumnHeader
        Me.ColunaPreco = New System.Windows.Forms.ColumnHeader
        Me.ColunaValor = New System.Windows.Forms.ColumnHeader
        Me.ColunaAtendente = New System.Windows.Forms.ColumnHeader
        Me.ColunaItem = New System.Windows.Forms.ColumnHeader
        Me.ColunaHora = New System.Windows.Forms.ColumnHeader
        Me.PowerButton13 = New Pelvatra.PowerTouch.PowerButton
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Timers.Timer
        Me.pboxMesaAberta = New System.Windows.Forms.PictureBox
        Me.pboxMesaFechada = New System.Windows.Forms.PictureBox
        Me.pboxSemMesa = New System.Windows.Forms.PictureBox
        Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton
        Me.Panel1.SuspendLayout()
        Me.StiGroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PowerButton3
        '
        Me.PowerButton3.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton3.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton3.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton3.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton3.DisabledGradient = True
        Me.PowerButton3.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton3.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3.DownGradient = True
        Me.PowerButton3.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton3.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton3.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton3.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton3.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton3.Gradient = True
        Me.PowerButton3.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton3.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton3.Image = CType(resources.GetObject("PowerButton3.Image"), System.Drawing.Image)
        Me.PowerButton3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDrop
        Me.PowerButton3.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectHotLight
        Me.PowerButton3.ImageMargins = "3;0;0;0"
        Me.PowerButton3.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton3.Location = New System.Drawing.Point(360, 0)
        Me.PowerButton3.Menu = True
        Me.PowerButton3.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton3.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton3.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton3.MouseInGradient = True
        Me.PowerButton3.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton3.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton3.Name = "PowerButton3"
        Me.PowerButton3.ShowDefaultBorder = False
        Me.PowerButton3.ShowFocusBorder = True
        Me.PowerButton3.Size = New System.Drawing.Size(112, 30)
        Me.PowerButton3.TabIndex = 4
        Me.PowerButton3.Text = "&Cadastros"
        Me.PowerButton3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton3.TextMargins = "0;0;20;0"
        Me.PowerButton3.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButton1
        '
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.Image = CType(resources.GetObject("PowerButton1.Image"), System.Drawing.Image)
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDrop
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectHotLight
        Me.PowerButton1.ImageMargins = "3;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(472, 0)
        Me.PowerButton1.Menu = True
        Me.PowerButton1.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowFocusBorder = True
        Me.PowerButton1.Size = New System.Drawing.Size(121, 30)
        Me.PowerButton1.TabIndex = 5
        Me.PowerButton1.Text = "&Manutenção"
        Me.PowerButton1.TextMargins = "0;0;-15;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'cmdSupport
        '
        Me.cmdSupport.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.cmdSupport.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSupport.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdSupport.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.cmdSupport.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.cmdSupport.DisabledGradient = True
        Me.cmdSupport.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdSupport.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cmdSupport.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdSupport.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.cmdSupport.DownGradient = True
        Me.cmdSupport.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.cmdSupport.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.cmdSupport.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.cmdSupport.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.cmdSupport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSupport.ForeColor = System.Drawing.Color.Navy
        Me.cmdSupport.Gradient = True
        Me.cmdSupport.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdSupport.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cmdSupport.Image = CType(resources.GetObject("cmdSupport.Image"), System.Drawing.Image)
        Me.cmdSupport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSupport.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDrop
        Me.cmdSupport.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectHotLight
        Me.cmdSupport.ImageMargins = "3;0;0;0"
        Me.cmdSupport.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdSupport.Location = New System.Drawing.Point(272, 0)
        Me.cmdSupport.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.cmdSupport.MenuForeColor = System.Drawing.Color.Navy
        Me.cmdSupport.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdSupport.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.cmdSupport.MouseInGradient = True
        Me.cmdSupport.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.cmdSupport.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.cmdSupport.Name = "cmdSupport"
        Me.cmdSupport.ShowDefaultBorder = False
        Me.cmdSupport.ShowFocusBorder = True
        Me.cmdSupport.ShowMenuButtonTriangle = False
        Me.cmdSupport.Size = New System.Drawing.Size(88, 30)
        Me.cmdSupport.TabIndex = 3
        Me.cmdSupport.Text = "&Assinadas"
        Me.cmdSupport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSupport.TextMargins = "0;0;7;0"
        Me.cmdSupport.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'cmdHome
        '
        Me.cmdHome.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.cmdHome.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHome.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdHome.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.cmdHome.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.cmdHome.DisabledGradient = True
        Me.cmdHome.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdHome.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cmdHome.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdHome.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.cmdHome.DownGradient = True
        Me.cmdHome.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.cmdHome.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.cmdHome.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.cmdHome.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.cmdHome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHome.ForeColor = System.Drawing.Color.Navy
        Me.cmdHome.Gradient = True
        Me.cmdHome.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdHome.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cmdHome.Image = CType(resources.GetObject("cmdHome.Image"), System.Drawing.Image)
        Me.cmdHome.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdHome.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDrop
        Me.cmdHome.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectHotLight
        Me.cmdHome.ImageMargins = "2;1;0;0"
        Me.cmdHome.Location = New System.Drawing.Point(192, 0)
        Me.cmdHome.Menu = True
        Me.cmdHome.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.cmdHome.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.cmdHome.MenuForeColor = System.Drawing.Color.Navy
        Me.cmdHome.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdHome.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.cmdHome.MouseInGradient = True
        Me.cmdHome.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.cmdHome.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.cmdHome.Name = "cmdHome"
        Me.cmdHome.ShowDefaultBorder = False
        Me.cmdHome.ShowFocusBorder = True
        Me.cmdHome.Size = New System.Drawing.Size(80, 30)
        Me.cmdHome.TabIndex = 2
        Me.cmdHome.Text = "&Caixa"
        Me.cmdHome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdHome.TextMargins = "0;0;18;0"
        Me.cmdHome.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'cmdNext
        '
        Me.cmdNext.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdNext.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.cmdNext.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.cmdNext.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdNext.DisabledGradient = True
        Me.cmdNext.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdNext.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cmdNext.DisabledImage = CType(resources.GetObject("cmdNext.DisabledImage"), System.Drawing.Image)
        Me.cmdNext.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNext.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdNext.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdNext.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.cmdNext.DownGradient = True
        Me.cmdNext.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.cmdNext.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.cmdNext.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.cmdNext.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.cmdNext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.ForeColor = System.Drawing.Color.Navy
        Me.cmdNext.Gradient = True
        Me.cmdNext.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdNext.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cmdNext.Image = CType(resources.GetObject("cmdNext.Image"), System.Drawing.Image)
        Me.cmdNext.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNext.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDrop
        Me.cmdNext.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectHotLight
        Me.cmdNext.ImageMargins = "3;2;0;0"
        Me.cmdNext.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdNext.Location = New System.Drawing.Point(112, 0)
        Me.cmdNext.Menu = True
        Me.cmdNext.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.cmdNext.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.cmdNext.MenuForeColor = System.Drawing.Color.Navy
        Me.cmdNext.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdNext.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.cmdNext.MouseInGradient = True
        Me.cmdNext.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.cmdNext.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.ShowDefaultBorder = False
        Me.cmdNext.ShowFocusBorder = True
        Me.cmdNext.Size = New System.Drawing.Size(80, 30)
        Me.cmdNext.TabIndex = 1
        Me.cmdNext.Text = "Fisca&l"
        Me.cmdNext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdNext.TextMargins = "0;0;21;0"
        Me.cmdNext.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'cmdPrevious
        '
        Me.cmdPrevious.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.cmdPrevious.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrevious.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdPrevious.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.cmdPrevious.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.cmdPrevious.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdPrevious.DisabledGradient = True
        Me.cmdPrevious.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdPrevious.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cmdPrevious.DisabledImage = CType(resources.GetObject("cmdPrevious.DisabledImage"), System.Drawing.Image)
        Me.cmdPrevious.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPrevious.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdPrevious.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdPrevious.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.cmdPrevious.DownGradient = True
        Me.cmdPrevious.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.cmdPrevious.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.cmdPrevious.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.cmdPrevious.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.cmdPrevious.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrevious.ForeColor = System.Drawing.Color.Navy
        Me.cmdPrevious.Gradient = True
        Me.cmdPrevious.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdPrevious.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cmdPrevious.Image = CType(resources.GetObject("cmdPrevious.Image"), System.Drawing.Image)
        Me.cmdPrevious.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPrevious.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDrop
        Me.cmdPrevious.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectHotLight
        Me.cmdPrevious.ImageMargins = "5;1;5;5"
        Me.cmdPrevious.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdPrevious.Location = New System.Drawing.Point(0, 0)
        Me.cmdPrevious.Menu = True
        Me.cmdPrevious.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.cmdPrevious.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.cmdPrevious.MenuForeColor = System.Drawing.Color.Navy
        Me.cmdPrevious.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFechaConta, Me.PbMenuRecebeConta, Me.Menu_Operacoes_Cancelar_Tudo})
        Me.cmdPrevious.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.cmdPrevious.MenuSidebar = True
        Me.cmdPrevious.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdPrevious.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.cmdPrevious.MouseInGradient = True
        Me.cmdPrevious.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.cmdPrevious.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.cmdPrevious.Name = "cmdPrevious"
        Me.cmdPrevious.ShowDefaultBorder = False
        Me.cmdPrevious.ShowFocusBorder = True
        Me.cmdPrevious.Size = New System.Drawing.Size(112, 30)
        Me.cmdPrevious.TabIndex = 0
        Me.cmdPrevious.Text = "&Operações"
        Me.cmdPrevious.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdPrevious.TextMargins = "0;0;18;0"
        Me.cmdPrevious.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PbMenuFechaConta
        '
        Me.PbMenuFechaConta.Index = 0
        Me.PbMenuFechaConta.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PbMenuFechaConta.SidebarImage = CType(resources.GetObject("PbMenuFechaConta.SidebarImage"), System.Drawing.Image)
        Me.PbMenuFechaConta.Text = "Fechar Conta"
        '
        'PbMenuRecebeConta
        '
        Me.PbMenuRecebeConta.Index = 1
        Me.PbMenuRecebeConta.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuRecebeConta.SidebarImage = CType(resources.GetObject("PbMenuRecebeConta.SidebarImage"), System.Drawing.Image)
        Me.PbMenuRecebeConta.Text = "Recebimento"
        '
        'Menu_Operacoes_Cancelar_Tudo
        '
        Me.Menu_Operacoes_Cancelar_Tudo.Index = 2
        Me.Menu_Operacoes_Cancelar_Tudo.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.Menu_Operacoes_Cancelar_Tudo.SidebarImage = CType(resources.GetObject("Menu_Operacoes_Cancelar_Tudo.SidebarImage"), System.Drawing.Image)
        Me.Menu_Operacoes_Cancelar_Tudo.Text = "&Cancelar Tudo"
        '
        'PwBtFim
        '
        Me.PwBtFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwBtFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PwBtFim.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PwBtFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtFim.DisabledGradient = True
        Me.PwBtFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFim.DownGradient = True
        Me.PwBtFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PwBtFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PwBtFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtFim.ForeColor = System.Drawing.Color.Navy
        Me.PwBtFim.Gradient = True
        Me.PwBtFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtFim.Image = CType(resources.GetObject("PwBtFim.Image"), System.Drawing.Image)
        Me.PwBtFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDrop
        Me.PwBtFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectHotLight
        Me.PwBtFim.ImageMargins = "3;0;0;0"
        Me.PwBtFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtFim.Location = New System.Drawing.Point(729, 0)
        Me.PwBtFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtFim.MouseInGradient = True
        Me.PwBtFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwBtFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwBtFim.Name = "PwBtFim"
        Me.PwBtFim.ShowDefaultBorder = False
        Me.PwBtFim.ShowFocusBorder = True
        Me.PwBtFim.ShowMenuButtonTriangle = False
        Me.PwBtFim.Size = New System.Drawing.Size(64, 30)
        Me.PwBtFim.TabIndex = 7
        Me.PwBtFim.Text = "&Fim"
        Me.PwBtFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PwBtFim.TextMargins = "0;0;10;0"
        Me.PwBtFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButton14
        '
        Me.PowerButton14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton14.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton14.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton14.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton14.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton14.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton14.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton14.DisabledGradient = True
        Me.PowerButton14.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton14.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton14.DisabledImage = CType(resources.GetObject("PowerButton14.DisabledImage"), System.Drawing.Image)
        Me.PowerButton14.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton14.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton14.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton14.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton14.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton14.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton14.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton14.EnableDownProperties = False
        Me.PowerButton14.EnableMouseInProperties = False
        Me.PowerButton14.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton14.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton14.ForeColor = System.Drawing.SystemColors.Desktop
        Me.PowerButton14.Gradient = True
        Me.PowerButton14.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton14.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton14.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDrop
        Me.PowerButton14.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectHotLight
        Me.PowerButton14.ImageMargins = "5;5;5;5"
        Me.PowerButton14.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton14.Location = New System.Drawing.Point(0, 32)
        Me.PowerButton14.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton14.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton14.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1})
        Me.PowerButton14.MenuSidebar = True
        Me.PowerButton14.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton14.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton14.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton14.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton14.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton14.Name = "PowerButton14"
        Me.PowerButton14.ShowDefaultBorder = False
        Me.PowerButton14.ShowFocusBorder = True
        Me.PowerButton14.Size = New System.Drawing.Size(794, 38)
        Me.PowerButton14.TabIndex = 8
        Me.PowerButton14.TabStop = False
        Me.PowerButton14.Text = "SELLERIO GRILL - Tela 3"
        Me.PowerButton14.TextMargins = "10;5;0;0"
        Me.PowerButton14.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButtonMenuItem1
        '
        Me.PowerButtonMenuItem1.Index = 0
        Me.PowerButtonMenuItem1.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem1.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem1.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem1.Text = "Fechar Conta"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Panel1.Controls.Add(Me.txtInputDado)
        Me.Panel1.Controls.Add(Me.PBOperacoes)
        Me.Panel1.Controls.Add(Me.PBExibicao)
        Me.Panel1.Controls.Add(Me.StiGroupBox1)
        Me.Panel1.Controls.Add(Me.PowerButton6)
        Me.Panel1.Controls.Add(Me.PowerButton20)
        Me.Panel1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Panel1.Location = New System.Drawing.Point(-4, 72)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(802, 216)
        Me.Panel1.TabIndex = 0
        '
        'txtInputDado
        '
        Me.txtInputDado.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtInputDado.BackColor = System.Drawing.Color.White
        Me.txtInputDado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.siFixa
        Me.txtInputDado.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtInputDado.Foco = Controles.TextoNumerico.TipoGotFocus.digitoNoInicio
        Me.txtInputDado.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputDado.ForeColor = System.Drawing.Color.Navy
        Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.fStringNumerosLetras
        Me.txtInputDado.Location = New System.Drawing.Point(29, 48)
        Me.txtInputDado.Name = "txtInputDado"
        Me.txtInputDado.Size = New System.Drawing.Size(367, 53)
        Me.txtInputDado.TabIndex = 1
        Me.txtInputDado.Text = "1251"
        '
        'PBOperacoes
        '
        Me.PBOperacoes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PBOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PBOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PBOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PBOperacoes.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PBOperacoes.CornerStyle = "10;0;10;0"
        Me.PBOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PBOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBOperacoes.DisabledGradient = True
        Me.PBOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBOperacoes.DisabledImage = CType(resources.GetObject("PBOperacoes.DisabledImage"), System.Drawing.Image)
        Me.PBOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PBOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PBOperacoes.EnableDownProperties = False
        Me.PBOperacoes.EnableMouseInProperties = False
        Me.PBOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PBOperacoes.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOperacoes.ForeColor = System.Drawing.Color.White
        Me.PBOperacoes.Gradient = True
        Me.PBOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PBOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PBOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PBOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDrop
        Me.PBOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectHotLight
        Me.PBOperacoes.ImageMargins = "5;5;5;5"
        Me.PBOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBOperacoes.Location = New System.Drawing.Point(19, 13)
        Me.PBOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PBOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4})
        Me.PBOperacoes.MenuSidebar = True
        Me.PBOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PBOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBOperacoes.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PBOperacoes.Name = "PBOperacoes"
        Me.PBOperacoes.ShowDefaultBorder = False
        Me.PBOperacoes.ShowFocusBorder = True
        Me.PBOperacoes.Size = New System.Drawing.Size(391, 96)
        Me.PBOperacoes.TabIndex = 244
        Me.PBOperacoes.TabStop = False
        Me.PBOperacoes.Text = "Mesa"
        Me.PBOperacoes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBOperacoes.TextMargins = "4;-61;0;0"
        Me.PBOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "Fechar Conta"
        '
        'PBExibicao
        '
        Me.PBExibicao.Active = False
        Me.PBExibicao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBExibicao.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PBExibicao.BackColor = System.Drawing.SystemColors.Control
        Me.PBExibicao.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PBExibicao.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PBExibicao.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PBExibicao.CornerStyle = "5;5;5;5"
        Me.PBExibicao.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PBExibicao.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBExibicao.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBExibicao.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBExibicao.DisabledImage = CType(resources.GetObject("PBExibicao.DisabledImage"), System.Drawing.Image)
        Me.PBExibicao.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBExibicao.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBExibicao.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBExibicao.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBExibicao.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PBExibicao.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBExibicao.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PBExibicao.EnableDownProperties = False
        Me.PBExibicao.EnableMouseInProperties = False
        Me.PBExibicao.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PBExibicao.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBExibicao.ForeColor = System.Drawing.Color.White
        Me.PBExibicao.Gradient = True
        Me.PBExibicao.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PBExibicao.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PBExibicao.Image = CType(resources.GetObject("PBExibicao.Image"), System.Drawing.Image)
        Me.PBExibicao.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PBExibicao.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDrop
        Me.PBExibicao.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectHotLight
        Me.PBExibicao.ImageMargins = "1;11;48;-25"
        Me.PBExibicao.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PBExibicao.Location = New System.Drawing.Point(19, 104)
        Me.PBExibicao.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PBExibicao.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PBExibicao.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem2})
        Me.PBExibicao.MenuSidebar = True
        Me.PBExibicao.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBExibicao.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PBExibicao.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PBExibicao.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBExibicao.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PBExibicao.Name = "PBExibicao"
        Me.PBExibicao.ShowDefaultBorder = False
        Me.PBExibicao.ShowFocusBorder = True
        Me.PBExibicao.Size = New System.Drawing.Size(391, 96)
        Me.PBExibicao.TabIndex = 249
        Me.PBExibicao.TabStop = False
        Me.PBExibicao.Text = "BATATA FRITA"
        Me.PBExibicao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PBExibicao.TextMargins = "4;-50;0;0"
        Me.PBExibicao.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.Index = 0
        Me.PowerButtonMenuItem2.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem2.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem2.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem2.Text = "Fechar Conta"
        '
        'StiGroupBox1
        '
        Me.StiGroupBox1.BackColor = System.Drawing.Color.Azure
        Me.StiGroupBox1.Controls.Add(Me.PowerButton15)
        Me.StiGroupBox1.Controls.Add(Me.lblTotal)
        Me.StiGroupBox1.Controls.Add(Me.StiGroupLine1)
        Me.StiGroupBox1.Controls.Add(Me.Label4)
        Me.StiGroupBox1.Controls.Add(Me.StiGroupLine2)
        Me.StiGroupBox1.Controls.Add(Me.StiGroupLine3)
        Me.StiGroupBox1.Controls.Add(Me.Label1)
        Me.StiGroupBox1.Controls.Add(Me.Label2)
        Me.StiGroupBox1.Controls.Add(Me.lblDesconto)
        Me.StiGroupBox1.Controls.Add(Me.lblServico)
        Me.StiGroupBox1.Controls.Add(Me.lblSubtotal)
        Me.StiGroupBox1.DockPadding.Bottom = 6
        Me.StiGroupBox1.DockPadding.Left = 6
        Me.StiGroupBox1.DockPadding.Right = 6
        Me.StiGroupBox1.DockPadding.Top = 16
        Me.StiGroupBox1.Location = New System.Drawing.Point(488, 13)
        Me.StiGroupBox1.Name = "StiGroupBox1"
        Me.StiGroupBox1.Size = New System.Drawing.Size(288, 187)
        Me.StiGroupBox1.TabIndex = 279
        Me.StiGroupBox1.TabStop = False
        '
        'PowerButton15
        '
        Me.PowerButton15.Active = False
        Me.PowerButton15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton15.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton15.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton15.Bevel = CType(0, Short)
        Me.PowerButton15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton15.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton15.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton15.CornerStyle = "1;1;1;1"
        Me.PowerButton15.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton15.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton15.DisabledGradient = True
        Me.PowerButton15.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton15.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton15.DownGradient = True
        Me.PowerButton15.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton15.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton15.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton15.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton15.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton15.ForeColor = System.Drawing.Color.White
        Me.PowerButton15.Gradient = True
        Me.PowerButton15.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton15.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton15.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton15.Location = New System.Drawing.Point(24, 129)
        Me.PowerButton15.Menu = True
        Me.PowerButton15.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton15.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton15.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton15.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton15.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton15.MouseInGradient = True
        Me.PowerButton15.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton15.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton15.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton15.Name = "PowerButton15"
        Me.PowerButton15.ShowDefaultBorder = False
        Me.PowerButton15.ShowFocusBorder = True
        Me.PowerButton15.ShowMenuButtonTriangle = False
        Me.PowerButton15.Size = New System.Drawing.Size(88, 48)
        Me.PowerButton15.TabIndex = 266
        Me.PowerButton15.TabStop = False
        Me.PowerButton15.Text = "Total"
        Me.PowerButton15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton15.TextMargins = "0;0;0;0"
        Me.PowerButton15.TextWrap = True
        Me.PowerButton15.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'lblTotal
        '
        Me.lblTotal.Active = False
        Me.lblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.lblTotal.BackColor = System.Drawing.SystemColors.Control
        Me.lblTotal.Bevel = CType(0, Short)
        Me.lblTotal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.lblTotal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.lblTotal.CornerStyle = "1;1;1;1"
        Me.lblTotal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTotal.DisabledGradient = True
        Me.lblTotal.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTotal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTotal.DownGradient = True
        Me.lblTotal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblTotal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblTotal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.lblTotal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotal.Gradient = True
        Me.lblTotal.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotal.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTotal.Location = New System.Drawing.Point(50, 129)
        Me.lblTotal.Menu = True
        Me.lblTotal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.lblTotal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.lblTotal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTotal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.lblTotal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTotal.MouseInGradient = True
        Me.lblTotal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblTotal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblTotal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.ShowDefaultBorder = False
        Me.lblTotal.ShowFocusBorder = True
        Me.lblTotal.ShowMenuButtonTriangle = False
        Me.lblTotal.Size = New System.Drawing.Size(219, 48)
        Me.lblTotal.TabIndex = 267
        Me.lblTotal.TabStop = False
        Me.lblTotal.Text = "999.999,00"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotal.TextMargins = "0;0;0;0"
        Me.lblTotal.TextWrap = True
        Me.lblTotal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'StiGroupLine1
        '
        Me.StiGroupLine1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupLine1.BackColor = System.Drawing.Color.Azure
        Me.StiGroupLine1.Location = New System.Drawing.Point(24, 33)
        Me.StiGroupLine1.Name = "StiGroupLine1"
        Me.StiGroupLine1.Size = New System.Drawing.Size(240, 8)
        Me.StiGroupLine1.TabIndex = 274
        Me.StiGroupLine1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Azure
        Me.Label4.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(16, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 23)
        Me.Label4.TabIndex = 268
        Me.Label4.Text = "Subtotal"
        '
        'StiGroupLine2
        '
        Me.StiGroupLine2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupLine2.BackColor = System.Drawing.Color.Azure
        Me.StiGroupLine2.Location = New System.Drawing.Point(24, 65)
        Me.StiGroupLine2.Name = "StiGroupLine2"
        Me.StiGroupLine2.Size = New System.Drawing.Size(240, 8)
        Me.StiGroupLine2.TabIndex = 275
        Me.StiGroupLine2.TabStop = False
        '
        'StiGroupLine3
        '
        Me.StiGroupLine3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiGroupLine3.BackColor = System.Drawing.Color.Azure
        Me.StiGroupLine3.Location = New System.Drawing.Point(24, 97)
        Me.StiGroupLine3.Name = "StiGroupLine3"
        Me.StiGroupLine3.Size = New System.Drawing.Size(240, 8)
        Me.StiGroupLine3.TabIndex = 275
        Me.StiGroupLine3.TabStop = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Azure
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(16, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 272
        Me.Label1.Text = "Desconto"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Azure
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label2.Location = New System.Drawing.Point(16, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 23)
        Me.Label2.TabIndex = 270
        Me.Label2.Text = "Serviço"
        '
        'lblDesconto
        '
        Me.lblDesconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDesconto.BackColor = System.Drawing.Color.Azure
        Me.lblDesconto.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDesconto.Location = New System.Drawing.Point(144, 73)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblDesconto.Size = New System.Drawing.Size(128, 22)
        Me.lblDesconto.TabIndex = 273
        Me.lblDesconto.Text = "0,00"
        '
        'lblServico
        '
        Me.lblServico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblServico.BackColor = System.Drawing.Color.Azure
        Me.lblServico.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServico.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblServico.Location = New System.Drawing.Point(120, 41)
        Me.lblServico.Name = "lblServico"
        Me.lblServico.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblServico.Size = New System.Drawing.Size(152, 22)
        Me.lblServico.TabIndex = 271
        Me.lblServico.Text = "10,00"
        '
        'lblSubtotal
        '
        Me.lblSubtotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSubtotal.BackColor = System.Drawing.Color.Azure
        Me.lblSubtotal.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubtotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblSubtotal.Location = New System.Drawing.Point(96, 9)
        Me.lblSubtotal.Name = "lblSubtotal"
        Me.lblSubtotal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSubtotal.Size = New System.Drawing.Size(176, 22)
        Me.lblSubtotal.TabIndex = 269
        Me.lblSubtotal.Text = "100,00"
        '
        'PowerButton6
        '
        Me.PowerButton6.Active = False
        Me.PowerButton6.BackColor = System.Drawing.Color.LightCyan
        Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton6.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton6.CornerStyle = "10;0;10;0"
        Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DisabledImage = CType(resources.GetObject("PowerButton6.DisabledImage"), System.Drawing.Image)
        Me.PowerButton6.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.White
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDrop
        Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectHotLight
        Me.PowerButton6.ImageMargins = "\"
        Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton6.Location = New System.Drawing.Point(8, 8)
        Me.PowerButton6.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton6.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem5})
        Me.PowerButton6.MenuSidebar = True
        Me.PowerButton6.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton6.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton6.Name = "PowerButton6"
        Me.PowerButton6.ShowDefaultBorder = False
        Me.PowerButton6.ShowFocusBorder = True
        Me.PowerButton6.Size = New System.Drawing.Size(782, 204)
        Me.PowerButton6.TabIndex = 0
        Me.PowerButton6.TabStop = False
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.TextMargins = "2;-65;0;0"
        Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButtonMenuItem5
        '
        Me.PowerButtonMenuItem5.Index = 0
        Me.PowerButtonMenuItem5.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem5.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem5.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem5.Text = "Fechar Conta"
        '
        'PowerButton20
        '
        Me.PowerButton20.Active = False
        Me.PowerButton20.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton20.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton20.Bevel = CType(0, Short)
        Me.PowerButton20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton20.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton20.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton20.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton20.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton20.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton20.DisabledGradient = True
        Me.PowerButton20.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton20.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton20.DownGradient = True
        Me.PowerButton20.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton20.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton20.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton20.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton20.Font = New System.Drawing.Font("Arial", 2.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton20.ForeColor = System.Drawing.Color.White
        Me.PowerButton20.Gradient = True
        Me.PowerButton20.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton20.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton20.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton20.Location = New System.Drawing.Point(9, 199)
        Me.PowerButton20.Menu = True
        Me.PowerButton20.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton20.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton20.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton20.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton20.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton20.MouseInGradient = True
        Me.PowerButton20.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton20.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton20.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton20.Name = "PowerButton20"
        Me.PowerButton20.ShowDefaultBorder = False
        Me.PowerButton20.ShowFocusBorder = True
        Me.PowerButton20.ShowMenuButtonTriangle = False
        Me.PowerButton20.Size = New System.Drawing.Size(781, 17)
        Me.PowerButton20.TabIndex = 276
        Me.PowerButton20.TabStop = False
        Me.PowerButton20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton20.TextMargins = "6;0;0;0"
        Me.PowerButton20.TextWrap = True
        Me.PowerButton20.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Panel2.Controls.Add(Me.ArmazenaMesa)
        Me.Panel2.Controls.Add(Me.PwBtVersaoSelleRio)
        Me.Panel2.Controls.Add(Me.PowerButton4)
        Me.Panel2.Controls.Add(Me.lblTotalMesasAbertas)
        Me.Panel2.Controls.Add(Me.pboxStatusMesa)
        Me.Panel2.Controls.Add(Me.PWBtHora)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.lblItens)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.PowerButton19)
        Me.Panel2.Controls.Add(Me.PowerButton18)
        Me.Panel2.Controls.Add(Me.ListaAgrupadas)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.PwBtOperador)
        Me.Panel2.Controls.Add(Me.PowerButton11)
        Me.Panel2.Controls.Add(Me.PowerButton9)
        Me.Panel2.Controls.Add(Me.PowerButton32)
        Me.Panel2.Controls.Add(Me.PowerButton31)
        Me.Panel2.Controls.Add(Me.PowerButton30)
        Me.Panel2.Controls.Add(Me.PowerButton29)
        Me.Panel2.Controls.Add(Me.lblStatusMesa)
        Me.Panel2.Controls.Add(Me.PowerButton17)
        Me.Panel2.Controls.Add(Me.PowerButton8)
        Me.Panel2.Controls.Add(Me.ListaProdutos)
        Me.Panel2.Controls.Add(Me.PowerButton13)
        Me.Panel2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Panel2.Location = New System.Drawing.Point(-4, 295)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(802, 272)
        Me.Panel2.TabIndex = 227
        '
        'ArmazenaMesa
        '
        Me.ArmazenaMesa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ArmazenaMesa.BackColor = System.Drawing.Color.Transparent
        Me.ArmazenaMesa.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArmazenaMesa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ArmazenaMesa.Location = New System.Drawing.Point(674, 88)
        Me.ArmazenaMesa.Name = "ArmazenaMesa"
        Me.ArmazenaMesa.Size = New System.Drawing.Size(71, 27)
        Me.ArmazenaMesa.TabIndex = 291
        Me.ArmazenaMesa.Text = "99999"
        Me.ArmazenaMesa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PwBtVersaoSelleRio
        '
        Me.PwBtVersaoSelleRio.Active = False
        Me.PwBtVersaoSelleRio.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PwBtVersaoSelleRio.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtVersaoSelleRio.Bevel = CType(0, Short)
        Me.PwBtVersaoSelleRio.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtVersaoSelleRio.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PwBtVersaoSelleRio.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PwBtVersaoSelleRio.CornerRoundingLevel = "0;0;0;0"
        Me.PwBtVersaoSelleRio.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtVersaoSelleRio.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtVersaoSelleRio.DisabledGradient = True
        Me.PwBtVersaoSelleRio.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtVersaoSelleRio.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtVersaoSelleRio.DownGradient = True
        Me.PwBtVersaoSelleRio.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwBtVersaoSelleRio.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwBtVersaoSelleRio.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PwBtVersaoSelleRio.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PwBtVersaoSelleRio.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtVersaoSelleRio.ForeColor = System.Drawing.Color.LightCyan
        Me.PwBtVersaoSelleRio.Gradient = True
        Me.PwBtVersaoSelleRio.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtVersaoSelleRio.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwBtVersaoSelleRio.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PwBtVersaoSelleRio.Location = New System.Drawing.Point(0, 254)
        Me.PwBtVersaoSelleRio.Menu = True
        Me.PwBtVersaoSelleRio.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PwBtVersaoSelleRio.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PwBtVersaoSelleRio.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtVersaoSelleRio.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PwBtVersaoSelleRio.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtVersaoSelleRio.MouseInGradient = True
        Me.PwBtVersaoSelleRio.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwBtVersaoSelleRio.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwBtVersaoSelleRio.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PwBtVersaoSelleRio.Name = "PwBtVersaoSelleRio"
        Me.PwBtVersaoSelleRio.ShowDefaultBorder = False
        Me.PwBtVersaoSelleRio.ShowFocusBorder = True
        Me.PwBtVersaoSelleRio.ShowMenuButtonTriangle = False
        Me.PwBtVersaoSelleRio.Size = New System.Drawing.Size(145, 18)
        Me.PwBtVersaoSelleRio.TabIndex = 290
        Me.PwBtVersaoSelleRio.TabStop = False
        Me.PwBtVersaoSelleRio.Text = "SelleRio NFD G III 1.0"
        Me.PwBtVersaoSelleRio.TextMargins = "0;0;0;0"
        Me.PwBtVersaoSelleRio.TextWrap = True
        Me.PwBtVersaoSelleRio.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButton4
        '
        Me.PowerButton4.Active = False
        Me.PowerButton4.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton4.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4.Bevel = CType(0, Short)
        Me.PowerButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton4.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton4.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton4.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton4.DisabledGradient = True
        Me.PowerButton4.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton4.DownGradient = True
        Me.PowerButton4.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton4.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton4.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton4.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4.ForeColor = System.Drawing.Color.LightCyan
        Me.PowerButton4.Gradient = True
        Me.PowerButton4.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton4.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton4.Location = New System.Drawing.Point(144, 254)
        Me.PowerButton4.Menu = True
        Me.PowerButton4.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton4.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton4.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton4.MouseInGradient = True
        Me.PowerButton4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.ShowDefaultBorder = False
        Me.PowerButton4.ShowFocusBorder = True
        Me.PowerButton4.ShowMenuButtonTriangle = False
        Me.PowerButton4.Size = New System.Drawing.Size(424, 18)
        Me.PowerButton4.TabIndex = 289
        Me.PowerButton4.TabStop = False
        Me.PowerButton4.Text = "Operador:"
        Me.PowerButton4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton4.TextMargins = "0;0;0;0"
        Me.PowerButton4.TextWrap = True
        Me.PowerButton4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'lblTotalMesasAbertas
        '
        Me.lblTotalMesasAbertas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalMesasAbertas.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalMesasAbertas.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalMesasAbertas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTotalMesasAbertas.Location = New System.Drawing.Point(732, 8)
        Me.lblTotalMesasAbertas.Name = "lblTotalMesasAbertas"
        Me.lblTotalMesasAbertas.Size = New System.Drawing.Size(54, 27)
        Me.lblTotalMesasAbertas.TabIndex = 269
        Me.lblTotalMesasAbertas.Text = "58"
        Me.lblTotalMesasAbertas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pboxStatusMesa
        '
        Me.pboxStatusMesa.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pboxStatusMesa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxStatusMesa.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pboxStatusMesa.ForeColor = System.Drawing.SystemColors.Desktop
        Me.pboxStatusMesa.Location = New System.Drawing.Point(744, 82)
        Me.pboxStatusMesa.Name = "pboxStatusMesa"
        Me.pboxStatusMesa.Size = New System.Drawing.Size(38, 35)
        Me.pboxStatusMesa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxStatusMesa.TabIndex = 288
        Me.pboxStatusMesa.TabStop = False
        '
        'PWBtHora
        '
        Me.PWBtHora.Active = False
        Me.PWBtHora.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PWBtHora.BackColor = System.Drawing.SystemColors.Control
        Me.PWBtHora.Bevel = CType(0, Short)
        Me.PWBtHora.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtHora.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PWBtHora.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PWBtHora.CornerRoundingLevel = "0;0;0;0"
        Me.PWBtHora.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtHora.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBtHora.DisabledGradient = True
        Me.PWBtHora.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtHora.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBtHora.DownGradient = True
        Me.PWBtHora.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PWBtHora.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PWBtHora.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PWBtHora.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PWBtHora.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtHora.ForeColor = System.Drawing.Color.LightCyan
        Me.PWBtHora.Gradient = True
        Me.PWBtHora.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtHora.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PWBtHora.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBtHora.Location = New System.Drawing.Point(677, 254)
        Me.PWBtHora.Menu = True
        Me.PWBtHora.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PWBtHora.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PWBtHora.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtHora.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PWBtHora.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBtHora.MouseInGradient = True
        Me.PWBtHora.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PWBtHora.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PWBtHora.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PWBtHora.Name = "PWBtHora"
        Me.PWBtHora.ShowDefaultBorder = False
        Me.PWBtHora.ShowFocusBorder = True
        Me.PWBtHora.ShowMenuButtonTriangle = False
        Me.PWBtHora.Size = New System.Drawing.Size(120, 18)
        Me.PWBtHora.TabIndex = 286
        Me.PWBtHora.TabStop = False
        Me.PWBtHora.Text = "Hora"
        Me.PWBtHora.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PWBtHora.TextMargins = "0;0;10;0"
        Me.PWBtHora.TextWrap = True
        Me.PWBtHora.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label11.Location = New System.Drawing.Point(626, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 27)
        Me.Label11.TabIndex = 266
        Me.Label11.Text = "Total Mesas :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblItens
        '
        Me.lblItens.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblItens.BackColor = System.Drawing.Color.Transparent
        Me.lblItens.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItens.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblItens.Location = New System.Drawing.Point(714, 40)
        Me.lblItens.Name = "lblItens"
        Me.lblItens.Size = New System.Drawing.Size(64, 27)
        Me.lblItens.TabIndex = 285
        Me.lblItens.Text = "16"
        Me.lblItens.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label12.Location = New System.Drawing.Point(626, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 27)
        Me.Label12.TabIndex = 284
        Me.Label12.Text = "Total Itens:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PowerButton19
        '
        Me.PowerButton19.Active = False
        Me.PowerButton19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton19.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton19.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton19.Bevel = CType(0, Short)
        Me.PowerButton19.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton19.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton19.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton19.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton19.CornerStyle = "1;0;1;0"
        Me.PowerButton19.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton19.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton19.DisabledGradient = True
        Me.PowerButton19.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton19.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton19.DownGradient = True
        Me.PowerButton19.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton19.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton19.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton19.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton19.ForeColor = System.Drawing.Color.White
        Me.PowerButton19.Gradient = True
        Me.PowerButton19.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton19.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton19.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton19.Location = New System.Drawing.Point(626, 142)
        Me.PowerButton19.Menu = True
        Me.PowerButton19.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton19.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton19.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton19.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton19.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton19.MouseInGradient = True
        Me.PowerButton19.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton19.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton19.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton19.Name = "PowerButton19"
        Me.PowerButton19.ShowDefaultBorder = False
        Me.PowerButton19.ShowFocusBorder = True
        Me.PowerButton19.ShowMenuButtonTriangle = False
        Me.PowerButton19.Size = New System.Drawing.Size(160, 18)
        Me.PowerButton19.TabIndex = 283
        Me.PowerButton19.TabStop = False
        Me.PowerButton19.Text = "Mesas Agrupadas"
        Me.PowerButton19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton19.TextMargins = "6;0;0;0"
        Me.PowerButton19.TextWrap = True
        Me.PowerButton19.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButton18
        '
        Me.PowerButton18.Active = False
        Me.PowerButton18.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton18.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton18.Bevel = CType(0, Short)
        Me.PowerButton18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton18.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton18.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton18.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton18.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton18.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton18.DisabledGradient = True
        Me.PowerButton18.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton18.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton18.DownGradient = True
        Me.PowerButton18.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton18.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton18.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton18.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton18.ForeColor = System.Drawing.Color.White
        Me.PowerButton18.Gradient = True
        Me.PowerButton18.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton18.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton18.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton18.Location = New System.Drawing.Point(406, 2)
        Me.PowerButton18.Menu = True
        Me.PowerButton18.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton18.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton18.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton18.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton18.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton18.MouseInGradient = True
        Me.PowerButton18.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton18.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton18.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton18.Name = "PowerButton18"
        Me.PowerButton18.ShowDefaultBorder = False
        Me.PowerButton18.ShowFocusBorder = True
        Me.PowerButton18.ShowMenuButtonTriangle = False
        Me.PowerButton18.Size = New System.Drawing.Size(82, 18)
        Me.PowerButton18.TabIndex = 282
        Me.PowerButton18.TabStop = False
        Me.PowerButton18.Text = "Atendente"
        Me.PowerButton18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton18.TextMargins = "1;0;3;0"
        Me.PowerButton18.TextWrap = True
        Me.PowerButton18.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'ListaAgrupadas
        '
        Me.ListaAgrupadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaAgrupadas.BackColor = System.Drawing.Color.LightCyan
        Me.ListaAgrupadas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaAgrupadas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12})
        Me.ListaAgrupadas.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaAgrupadas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListaAgrupadas.FullRowSelect = True
        Me.ListaAgrupadas.GridLines = True
        Me.ListaAgrupadas.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListaAgrupadas.HideSelection = False
        Me.ListaAgrupadas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaAgrupadas.Location = New System.Drawing.Point(626, 160)
        Me.ListaAgrupadas.MultiSelect = False
        Me.ListaAgrupadas.Name = "ListaAgrupadas"
        Me.ListaAgrupadas.Size = New System.Drawing.Size(160, 80)
        Me.ListaAgrupadas.TabIndex = 280
        Me.ListaAgrupadas.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Mesas"
        Me.ColumnHeader12.Width = 35
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label8.Location = New System.Drawing.Point(626, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 27)
        Me.Label8.TabIndex = 270
        Me.Label8.Text = "Mesa:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PwBtOperador
        '
        Me.PwBtOperador.Active = False
        Me.PwBtOperador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PwBtOperador.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtOperador.Bevel = CType(0, Short)
        Me.PwBtOperador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtOperador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PwBtOperador.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PwBtOperador.CornerRoundingLevel = "0;0;0;0"
        Me.PwBtOperador.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtOperador.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtOperador.DisabledGradient = True
        Me.PwBtOperador.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperador.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtOperador.DownGradient = True
        Me.PwBtOperador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwBtOperador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwBtOperador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PwBtOperador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PwBtOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtOperador.ForeColor = System.Drawing.Color.LightCyan
        Me.PwBtOperador.Gradient = True
        Me.PwBtOperador.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtOperador.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwBtOperador.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PwBtOperador.Location = New System.Drawing.Point(568, 254)
        Me.PwBtOperador.Menu = True
        Me.PwBtOperador.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PwBtOperador.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PwBtOperador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperador.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PwBtOperador.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtOperador.MouseInGradient = True
        Me.PwBtOperador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwBtOperador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PwBtOperador.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PwBtOperador.Name = "PwBtOperador"
        Me.PwBtOperador.ShowDefaultBorder = False
        Me.PwBtOperador.ShowFocusBorder = True
        Me.PwBtOperador.ShowMenuButtonTriangle = False
        Me.PwBtOperador.Size = New System.Drawing.Size(112, 18)
        Me.PwBtOperador.TabIndex = 256
        Me.PwBtOperador.TabStop = False
        Me.PwBtOperador.Text = "USUARIO MASTER"
        Me.PwBtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtOperador.TextMargins = "0;0;0;0"
        Me.PwBtOperador.TextWrap = True
        Me.PwBtOperador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButton11
        '
        Me.PowerButton11.Active = False
        Me.PowerButton11.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton11.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton11.Bevel = CType(0, Short)
        Me.PowerButton11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton11.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton11.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton11.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton11.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton11.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton11.DisabledGradient = True
        Me.PowerButton11.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton11.DownGradient = True
        Me.PowerButton11.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton11.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton11.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton11.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton11.ForeColor = System.Drawing.Color.White
        Me.PowerButton11.Gradient = True
        Me.PowerButton11.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton11.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton11.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton11.Location = New System.Drawing.Point(350, 2)
        Me.PowerButton11.Menu = True
        Me.PowerButton11.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton11.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton11.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton11.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton11.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton11.MouseInGradient = True
        Me.PowerButton11.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton11.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton11.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton11.Name = "PowerButton11"
        Me.PowerButton11.ShowDefaultBorder = False
        Me.PowerButton11.ShowFocusBorder = True
        Me.PowerButton11.ShowMenuButtonTriangle = False
        Me.PowerButton11.Size = New System.Drawing.Size(56, 18)
        Me.PowerButton11.TabIndex = 252
        Me.PowerButton11.TabStop = False
        Me.PowerButton11.Text = "Valor"
        Me.PowerButton11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton11.TextMargins = "0;0;3;0"
        Me.PowerButton11.TextWrap = True
        Me.PowerButton11.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButton9
        '
        Me.PowerButton9.Active = False
        Me.PowerButton9.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton9.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton9.Bevel = CType(0, Short)
        Me.PowerButton9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton9.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton9.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton9.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton9.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton9.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton9.DisabledGradient = True
        Me.PowerButton9.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton9.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton9.DownGradient = True
        Me.PowerButton9.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton9.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton9.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton9.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton9.ForeColor = System.Drawing.Color.White
        Me.PowerButton9.Gradient = True
        Me.PowerButton9.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton9.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton9.Location = New System.Drawing.Point(64, 2)
        Me.PowerButton9.Menu = True
        Me.PowerButton9.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton9.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton9.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton9.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton9.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton9.MouseInGradient = True
        Me.PowerButton9.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton9.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton9.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton9.Name = "PowerButton9"
        Me.PowerButton9.ShowDefaultBorder = False
        Me.PowerButton9.ShowFocusBorder = True
        Me.PowerButton9.ShowMenuButtonTriangle = False
        Me.PowerButton9.Size = New System.Drawing.Size(150, 18)
        Me.PowerButton9.TabIndex = 249
        Me.PowerButton9.TabStop = False
        Me.PowerButton9.Text = "Produto"
        Me.PowerButton9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton9.TextMargins = "6;0;0;0"
        Me.PowerButton9.TextWrap = True
        Me.PowerButton9.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButton32
        '
        Me.PowerButton32.Active = False
        Me.PowerButton32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton32.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton32.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton32.Bevel = CType(0, Short)
        Me.PowerButton32.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton32.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton32.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton32.CornerRoundingLevel = "0;0;1;0"
        Me.PowerButton32.CornerStyle = "0;0;1;0"
        Me.PowerButton32.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton32.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton32.DisabledGradient = True
        Me.PowerButton32.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton32.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton32.DownGradient = True
        Me.PowerButton32.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton32.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton32.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton32.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton32.ForeColor = System.Drawing.Color.White
        Me.PowerButton32.Gradient = True
        Me.PowerButton32.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton32.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton32.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton32.Location = New System.Drawing.Point(530, 2)
        Me.PowerButton32.Menu = True
        Me.PowerButton32.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton32.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton32.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton32.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton32.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton32.MouseInGradient = True
        Me.PowerButton32.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton32.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton32.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton32.Name = "PowerButton32"
        Me.PowerButton32.ShowDefaultBorder = False
        Me.PowerButton32.ShowFocusBorder = True
        Me.PowerButton32.ShowMenuButtonTriangle = False
        Me.PowerButton32.Size = New System.Drawing.Size(80, 18)
        Me.PowerButton32.TabIndex = 248
        Me.PowerButton32.TabStop = False
        Me.PowerButton32.Text = "Hora"
        Me.PowerButton32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton32.TextMargins = "0;0;0;0"
        Me.PowerButton32.TextWrap = True
        Me.PowerButton32.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButton31
        '
        Me.PowerButton31.Active = False
        Me.PowerButton31.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton31.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton31.Bevel = CType(0, Short)
        Me.PowerButton31.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton31.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton31.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton31.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton31.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton31.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton31.DisabledGradient = True
        Me.PowerButton31.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton31.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton31.DownGradient = True
        Me.PowerButton31.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton31.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton31.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton31.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton31.ForeColor = System.Drawing.Color.White
        Me.PowerButton31.Gradient = True
        Me.PowerButton31.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton31.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton31.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton31.Location = New System.Drawing.Point(262, 2)
        Me.PowerButton31.Menu = True
        Me.PowerButton31.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton31.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton31.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton31.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton31.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton31.MouseInGradient = True
        Me.PowerButton31.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton31.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton31.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton31.Name = "PowerButton31"
        Me.PowerButton31.ShowDefaultBorder = False
        Me.PowerButton31.ShowFocusBorder = True
        Me.PowerButton31.ShowMenuButtonTriangle = False
        Me.PowerButton31.Size = New System.Drawing.Size(88, 18)
        Me.PowerButton31.TabIndex = 247
        Me.PowerButton31.TabStop = False
        Me.PowerButton31.Text = "Preço"
        Me.PowerButton31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton31.TextMargins = "0;0;3;0"
        Me.PowerButton31.TextWrap = True
        Me.PowerButton31.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButton30
        '
        Me.PowerButton30.Active = False
        Me.PowerButton30.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton30.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton30.Bevel = CType(0, Short)
        Me.PowerButton30.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton30.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton30.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton30.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton30.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton30.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton30.DisabledGradient = True
        Me.PowerButton30.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton30.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton30.DownGradient = True
        Me.PowerButton30.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton30.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton30.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton30.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton30.ForeColor = System.Drawing.Color.White
        Me.PowerButton30.Gradient = True
        Me.PowerButton30.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton30.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton30.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton30.Location = New System.Drawing.Point(214, 2)
        Me.PowerButton30.Menu = True
        Me.PowerButton30.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton30.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton30.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton30.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton30.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton30.MouseInGradient = True
        Me.PowerButton30.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton30.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton30.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton30.Name = "PowerButton30"
        Me.PowerButton30.ShowDefaultBorder = False
        Me.PowerButton30.ShowFocusBorder = True
        Me.PowerButton30.ShowMenuButtonTriangle = False
        Me.PowerButton30.Size = New System.Drawing.Size(48, 18)
        Me.PowerButton30.TabIndex = 246
        Me.PowerButton30.TabStop = False
        Me.PowerButton30.Text = "Qtde"
        Me.PowerButton30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton30.TextMargins = "0;0;0;0"
        Me.PowerButton30.TextWrap = True
        Me.PowerButton30.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButton29
        '
        Me.PowerButton29.Active = False
        Me.PowerButton29.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton29.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton29.Bevel = CType(0, Short)
        Me.PowerButton29.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton29.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton29.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton29.CornerRoundingLevel = "1;0;0;0"
        Me.PowerButton29.CornerStyle = "1;0;0;0"
        Me.PowerButton29.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton29.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton29.DisabledGradient = True
        Me.PowerButton29.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton29.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton29.DownGradient = True
        Me.PowerButton29.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton29.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton29.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton29.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton29.ForeColor = System.Drawing.Color.White
        Me.PowerButton29.Gradient = True
        Me.PowerButton29.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton29.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton29.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton29.Location = New System.Drawing.Point(10, 2)
        Me.PowerButton29.Menu = True
        Me.PowerButton29.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton29.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton29.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton29.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton29.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton29.MouseInGradient = True
        Me.PowerButton29.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton29.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton29.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton29.Name = "PowerButton29"
        Me.PowerButton29.ShowDefaultBorder = False
        Me.PowerButton29.ShowFocusBorder = True
        Me.PowerButton29.ShowMenuButtonTriangle = False
        Me.PowerButton29.Size = New System.Drawing.Size(54, 18)
        Me.PowerButton29.TabIndex = 245
        Me.PowerButton29.TabStop = False
        Me.PowerButton29.Text = "Código"
        Me.PowerButton29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton29.TextMargins = "0;0;0;0"
        Me.PowerButton29.TextWrap = True
        Me.PowerButton29.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'lblStatusMesa
        '
        Me.lblStatusMesa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatusMesa.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusMesa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusMesa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblStatusMesa.Location = New System.Drawing.Point(727, 120)
        Me.lblStatusMesa.Name = "lblStatusMesa"
        Me.lblStatusMesa.Size = New System.Drawing.Size(72, 16)
        Me.lblStatusMesa.TabIndex = 279
        Me.lblStatusMesa.Text = "Agrupada"
        Me.lblStatusMesa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PowerButton17
        '
        Me.PowerButton17.Active = False
        Me.PowerButton17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton17.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton17.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton17.Bevel = CType(0, Short)
        Me.PowerButton17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton17.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton17.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton17.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton17.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton17.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton17.DisabledGradient = True
        Me.PowerButton17.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton17.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton17.DownGradient = True
        Me.PowerButton17.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton17.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton17.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton17.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton17.Font = New System.Drawing.Font("Arial", 2.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton17.ForeColor = System.Drawing.Color.White
        Me.PowerButton17.Gradient = True
        Me.PowerButton17.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton17.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton17.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton17.Location = New System.Drawing.Point(626, 230)
        Me.PowerButton17.Menu = True
        Me.PowerButton17.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton17.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton17.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton17.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton17.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton17.MouseInGradient = True
        Me.PowerButton17.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton17.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton17.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton17.Name = "PowerButton17"
        Me.PowerButton17.ShowDefaultBorder = False
        Me.PowerButton17.ShowFocusBorder = True
        Me.PowerButton17.ShowMenuButtonTriangle = False
        Me.PowerButton17.Size = New System.Drawing.Size(160, 17)
        Me.PowerButton17.TabIndex = 281
        Me.PowerButton17.TabStop = False
        Me.PowerButton17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton17.TextMargins = "6;0;0;0"
        Me.PowerButton17.TextWrap = True
        Me.PowerButton17.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'PowerButton8
        '
        Me.PowerButton8.Active = False
        Me.PowerButton8.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton8.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton8.Bevel = CType(0, Short)
        Me.PowerButton8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton8.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton8.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton8.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton8.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton8.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton8.DisabledGradient = True
        Me.PowerButton8.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton8.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton8.DownGradient = True
        Me.PowerButton8.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton8.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton8.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton8.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton8.ForeColor = System.Drawing.Color.White
        Me.PowerButton8.Gradient = True
        Me.PowerButton8.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton8.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton8.ImageStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle.asdImageTopLeft
        Me.PowerButton8.Location = New System.Drawing.Point(488, 2)
        Me.PowerButton8.Menu = True
        Me.PowerButton8.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton8.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton8.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton8.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton8.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton8.MouseInGradient = True
        Me.PowerButton8.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton8.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton8.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton8.Name = "PowerButton8"
        Me.PowerButton8.ShowDefaultBorder = False
        Me.PowerButton8.ShowFocusBorder = True
        Me.PowerButton8.ShowMenuButtonTriangle = False
        Me.PowerButton8.Size = New System.Drawing.Size(48, 18)
        Me.PowerButton8.TabIndex = 250
        Me.PowerButton8.TabStop = False
        Me.PowerButton8.Text = "It."
        Me.PowerButton8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton8.TextMargins = "3;0;0;0"
        Me.PowerButton8.TextWrap = True
        Me.PowerButton8.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'ListaProdutos
        '
        Me.ListaProdutos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaProdutos.BackColor = System.Drawing.Color.LightCyan
        Me.ListaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaProdutos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnCodigo, Me.ColunaProduto, Me.ColunaQtde, Me.ColunaPreco, Me.ColunaValor, Me.ColunaAtendente, Me.ColunaItem, Me.ColunaHora})
        Me.ListaProdutos.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaProdutos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListaProdutos.FullRowSelect = True
        Me.ListaProdutos.GridLines = True
        Me.ListaProdutos.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListaProdutos.HideSelection = False
        Me.ListaProdutos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaProdutos.Location = New System.Drawing.Point(10, 18)
        Me.ListaProdutos.MultiSelect = False
        Me.ListaProdutos.Name = "ListaProdutos"
        Me.ListaProdutos.Size = New System.Drawing.Size(600, 222)
        Me.ListaProdutos.TabIndex = 244
        Me.ListaProdutos.View = System.Windows.Forms.View.Details
        '
        'ColumnCodigo
        '
        Me.ColumnCodigo.Text = "Cód."
        '
        'ColunaProduto
        '
        Me.ColunaProduto.Text = "Produto"
        Me.ColunaProduto.Width = 155
        '
        'ColunaQtde
        '
        Me.ColunaQtde.Text = "Qtde"
        Me.ColunaQtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaQtde.Width = 50
        '
        'ColunaPreco
        '
        Me.ColunaPreco.Text = "Preço"
        Me.ColunaPreco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaPreco.Width = 70
        '
        'ColunaValor
        '
        Me.ColunaValor.Text = "Valor"
        Me.ColunaValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValor.Width = 70
        '
        'ColunaAtendente
        '
        Me.ColunaAtendente.Text = "Atendente"
        Me.ColunaAtendente.Width = 77
        '
        'ColunaItem
        '
        Me.ColunaItem.Text = "It."
        Me.ColunaItem.Width = 35
        '
        'ColunaHora
        '
        Me.ColunaHora.Text = "Hora"
        Me.ColunaHora.Width = 65
        '
        'PowerButton13
        '
        Me.PowerButton13.Active = False
        Me.PowerButton13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton13.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton13.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton13.Bevel = CType(0, Short)
        Me.PowerButton13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton13.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton13.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton13.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton13.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton13.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton13.DisabledGradient = True
        Me.PowerButton13.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton13.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton13.DownGradient = True
        Me.PowerButton13.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton13.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton13.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton13.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton13.Font = New System.Drawing.Font("Arial", 2.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton13.ForeColor = System.Drawing.Color.White
        Me.PowerButton13.Gradient = True
        Me.PowerButton13.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton13.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton13.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton13.Location = New System.Drawing.Point(10, 230)
        Me.PowerButton13.Menu = True
        Me.PowerButton13.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton13.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton13.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton13.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton13.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton13.MouseInGradient = True
        Me.PowerButton13.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton13.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton13.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundStandard
        Me.PowerButton13.Name = "PowerButton13"
        Me.PowerButton13.ShowDefaultBorder = False
        Me.PowerButton13.ShowFocusBorder = True
        Me.PowerButton13.ShowMenuButtonTriangle = False
        Me.PowerButton13.Size = New System.Drawing.Size(600, 17)
        Me.PowerButton13.TabIndex = 257
        Me.PowerButton13.TabStop = False
        Me.PowerButton13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton13.TextMargins = "6;0;0;0"
        Me.PowerButton13.TextWrap = True
        Me.PowerButton13.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'ImageList3
        '
        Me.ImageList3.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList2
        '
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        Me.Timer1.SynchronizingObject = Me
        '
        'pboxMesaAberta
        '
        Me.pboxMesaAberta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxMesaAberta.Image = CType(resources.GetObject("pboxMesaAberta.Image"), System.Drawing.Image)
        Me.pboxMesaAberta.Location = New System.Drawing.Point(632, 32)
        Me.pboxMesaAberta.Name = "pboxMesaAberta"
        Me.pboxMesaAberta.Size = New System.Drawing.Size(48, 40)
        Me.pboxMesaAberta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxMesaAberta.TabIndex = 289
        Me.pboxMesaAberta.TabStop = False
        Me.pboxMesaAberta.Visible = False
        '
        'pboxMesaFechada
        '
        Me.pboxMesaFechada.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxMesaFechada.Image = CType(resources.GetObject("pboxMesaFechada.Image"), System.Drawing.Image)
        Me.pboxMesaFechada.Location = New System.Drawing.Point(680, 32)
        Me.pboxMesaFechada.Name = "pboxMesaFechada"
        Me.pboxMesaFechada.Size = New System.Drawing.Size(48, 40)
        Me.pboxMesaFechada.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxMesaFechada.TabIndex = 290
        Me.pboxMesaFechada.TabStop = False
        Me.pboxMesaFechada.Visible = False
        '
        'pboxSemMesa
        '
        Me.pboxSemMesa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pboxSemMesa.Location = New System.Drawing.Point(728, 32)
        Me.pboxSemMesa.Name = "pboxSemMesa"
        Me.pboxSemMesa.Size = New System.Drawing.Size(48, 40)
        Me.pboxSemMesa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pboxSemMesa.TabIndex = 291
        Me.pboxSemMesa.TabStop = False
        Me.pboxSemMesa.Visible = False
        '
        'PowerButton2
        '
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleStandard
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderSingle
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DownGradient = True
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientVertical
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlat
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.Image = CType(resources.GetObject("PowerButton2.Image"), System.Drawing.Image)
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDrop
        Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectHotLight
        Me.PowerButton2.ImageMargins = "2;1;0;0"
        Me.PowerButton2.Location = New System.Drawing.Point(593, 0)
        Me.PowerButton2.Menu = True
        Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleUpDown
        Me.PowerButton2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2.MouseInGradient = True
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.ShowFocusBorder = True
        Me.PowerButton2.Size = New System.Drawing.Size(136, 30)
        Me.PowerButton2.TabIndex = 292
        Me.PowerButton2.Text = "Co&nfigurações"
        Me.PowerButton2.TextMargins = "0;0;-15;0"
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPBlue
        '
        'FRM_Vendas_Mesas_Final
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.PowerButton2)
        Me.Controls.Add(Me.pboxSemMesa)
        Me.Controls.Add(Me.pboxMesaFechada)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PowerButton3)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.cmdSupport)
        Me.Controls.Add(Me.cmdHome)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdPrevious)
        Me.Controls.Add(Me.PwBtFim)
        Me.Controls.Add(Me.pboxMesaAberta)
        Me.Controls.Add(Me.PowerButton14)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Mesas_Final"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TalraRel NFD - 3º Geração"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.StiGroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
