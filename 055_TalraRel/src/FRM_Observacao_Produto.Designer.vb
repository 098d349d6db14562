<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Observacao_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuContinua As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuNova As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCom As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuSem As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuLista As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtObservacao As System.Windows.Forms.TextBox
    Friend WithEvents ListViewObs As System.Windows.Forms.ListView
    Friend WithEvents ColunaObservacoes As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PbHeader2Obs As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PbBarraSuperior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PbFim_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbContinua_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbCancela_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbTeclado_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbSeleciona_Touch As Pelvatra.PowerTouch.PowerButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Observacao_Produto))
        Me.ListViewObs = New System.Windows.Forms.ListView
        Me.ColunaObservacoes = New System.Windows.Forms.ColumnHeader
        Me.txtObservacao = New System.Windows.Forms.TextBox
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuContinua = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuNova = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCom = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuSem = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLista = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancela = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PbSeleciona_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbContinua_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbFim_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbCancela_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PbHeader2Obs = New Pelvatra.PowerTouch.PowerButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PbTeclado_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraSuperior = New Pelvatra.PowerTouch.PowerButton
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListViewObs
        '
        Me.ListViewObs.BackColor = System.Drawing.Color.LightCyan
        Me.ListViewObs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewObs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColunaObservacoes})
        Me.ListViewObs.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewObs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListViewObs.FullRowSelect = True
        Me.ListViewObs.HideSelection = False
        Me.ListViewObs.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListViewObs.Location = New System.Drawing.Point(1, 8)
        Me.ListViewObs.MultiSelect = False
        Me.ListViewObs.Name = "ListViewObs"
        Me.ListViewObs.Size = New System.Drawing.Size(396, 330)
        Me.ListViewObs.TabIndex = 0
        Me.ListViewObs.View = System.Windows.Forms.View.Details
        '
        'ColunaObservacoes
        '
        Me.ColunaObservacoes.Text = "Observações"
        Me.ColunaObservacoes.Width = 200
        '
        'txtObservacao
        '
        Me.txtObservacao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtObservacao.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold)
        Me.txtObservacao.ForeColor = System.Drawing.Color.Navy
        Me.txtObservacao.Location = New System.Drawing.Point(3, 11)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(394, 34)
        Me.txtObservacao.TabIndex = 0
        Me.txtObservacao.Text = ""
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradient
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Normal
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImage = CType(resources.GetObject("PbMenuOperacoes.DisabledImage"), System.Drawing.Image)
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Haze
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Sharpen
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Smooth
        Me.PbMenuOperacoes.ImageMargins = "5;1;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Triangle
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuContinua, Me.PbMenuNova, Me.PbMenuCom, Me.PbMenuSem, Me.PbMenuLista, Me.PbMenuCancela})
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
        Me.PbMenuOperacoes.TabIndex = 1
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'PbMenuContinua
        '
        Me.PbMenuContinua.Index = 0
        Me.PbMenuContinua.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuContinua.Text = "Continua"
        '
        'PbMenuNova
        '
        Me.PbMenuNova.Index = 1
        Me.PbMenuNova.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PbMenuNova.Text = "Cadastrar Nova Observação"
        '
        'PbMenuCom
        '
        Me.PbMenuCom.Index = 2
        Me.PbMenuCom.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuCom.Text = "C/ (Com)"
        '
        'PbMenuSem
        '
        Me.PbMenuSem.Index = 3
        Me.PbMenuSem.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuSem.Text = "S/ (Sem)"
        '
        'PbMenuLista
        '
        Me.PbMenuLista.Index = 4
        Me.PbMenuLista.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuLista.Text = "Posiciona na Lista"
        '
        'PbMenuCancela
        '
        Me.PbMenuCancela.Index = 5
        Me.PbMenuCancela.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuCancela.Text = "Cancela"
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradient
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Normal
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Normal
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Haze
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Sharpen
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Smooth
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(112, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Normal
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(64, 30)
        Me.PbMenuFim.TabIndex = 8
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradient
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Normal
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Haze
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Sharpen
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Smooth
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 454)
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
        Me.PbBarraRodape.Size = New System.Drawing.Size(640, 19)
        Me.PbBarraRodape.TabIndex = 320
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = "  F2 - Continua  |  F4 - Nova  |  F5 - C/  |  F6 - S/  |  F7 - Lista  |  F8 - Canc" & _
            "ela"
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PbSeleciona_Touch)
        Me.Panel1.Controls.Add(Me.PbContinua_Touch)
        Me.Panel1.Controls.Add(Me.PbFim_Touch)
        Me.Panel1.Controls.Add(Me.PbCancela_Touch)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.PbTeclado_Touch)
        Me.Panel1.Location = New System.Drawing.Point(9, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(615, 408)
        Me.Panel1.TabIndex = 0
        '
        'PbSeleciona_Touch
        '
        Me.PbSeleciona_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradient
        Me.PbSeleciona_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbSeleciona_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbSeleciona_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbSeleciona_Touch.CornerStyle = "2;2;2;2"
        Me.PbSeleciona_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbSeleciona_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbSeleciona_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbSeleciona_Touch.DisabledGradient = True
        Me.PbSeleciona_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbSeleciona_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbSeleciona_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbSeleciona_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbSeleciona_Touch.DownGradient = True
        Me.PbSeleciona_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbSeleciona_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbSeleciona_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Haze
        Me.PbSeleciona_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbSeleciona_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbSeleciona_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbSeleciona_Touch.Gradient = True
        Me.PbSeleciona_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbSeleciona_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbSeleciona_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbSeleciona_Touch.ImageMargins = "4;3;6;6"
        Me.PbSeleciona_Touch.Location = New System.Drawing.Point(456, 16)
        Me.PbSeleciona_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbSeleciona_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbSeleciona_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbSeleciona_Touch.MouseInGradient = True
        Me.PbSeleciona_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbSeleciona_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbSeleciona_Touch.Name = "PbSeleciona_Touch"
        Me.PbSeleciona_Touch.Size = New System.Drawing.Size(120, 56)
        Me.PbSeleciona_Touch.TabIndex = 474
        Me.PbSeleciona_Touch.Text = "Seleciona"
        Me.PbSeleciona_Touch.TextMargins = "0;0;0;0"
        Me.PbSeleciona_Touch.TextWrap = True
        Me.PbSeleciona_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'PbContinua_Touch
        '
        Me.PbContinua_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradient
        Me.PbContinua_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbContinua_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbContinua_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbContinua_Touch.CornerStyle = "2;2;2;2"
        Me.PbContinua_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbContinua_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbContinua_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbContinua_Touch.DisabledGradient = True
        Me.PbContinua_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbContinua_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbContinua_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbContinua_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbContinua_Touch.DownGradient = True
        Me.PbContinua_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbContinua_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbContinua_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Haze
        Me.PbContinua_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbContinua_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbContinua_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbContinua_Touch.Gradient = True
        Me.PbContinua_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbContinua_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbContinua_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbContinua_Touch.ImageMargins = "4;3;6;6"
        Me.PbContinua_Touch.Location = New System.Drawing.Point(456, 94)
        Me.PbContinua_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbContinua_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbContinua_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbContinua_Touch.MouseInGradient = True
        Me.PbContinua_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbContinua_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbContinua_Touch.Name = "PbContinua_Touch"
        Me.PbContinua_Touch.Size = New System.Drawing.Size(120, 56)
        Me.PbContinua_Touch.TabIndex = 472
        Me.PbContinua_Touch.Text = "Continua"
        Me.PbContinua_Touch.TextMargins = "0;0;0;0"
        Me.PbContinua_Touch.TextWrap = True
        Me.PbContinua_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'PbFim_Touch
        '
        Me.PbFim_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradient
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
        Me.PbFim_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Haze
        Me.PbFim_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbFim_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbFim_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbFim_Touch.Gradient = True
        Me.PbFim_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbFim_Touch.ImageMargins = "4;3;6;6"
        Me.PbFim_Touch.Location = New System.Drawing.Point(456, 328)
        Me.PbFim_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFim_Touch.MouseInGradient = True
        Me.PbFim_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.Name = "PbFim_Touch"
        Me.PbFim_Touch.Size = New System.Drawing.Size(120, 56)
        Me.PbFim_Touch.TabIndex = 470
        Me.PbFim_Touch.Text = "Fim"
        Me.PbFim_Touch.TextMargins = "0;0;0;0"
        Me.PbFim_Touch.TextWrap = True
        Me.PbFim_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'PbCancela_Touch
        '
        Me.PbCancela_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradient
        Me.PbCancela_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbCancela_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbCancela_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbCancela_Touch.CornerStyle = "2;2;2;2"
        Me.PbCancela_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbCancela_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbCancela_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbCancela_Touch.DisabledGradient = True
        Me.PbCancela_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbCancela_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbCancela_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbCancela_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbCancela_Touch.DownGradient = True
        Me.PbCancela_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbCancela_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbCancela_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Haze
        Me.PbCancela_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbCancela_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbCancela_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbCancela_Touch.Gradient = True
        Me.PbCancela_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbCancela_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbCancela_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbCancela_Touch.ImageMargins = "4;3;6;6"
        Me.PbCancela_Touch.Location = New System.Drawing.Point(456, 172)
        Me.PbCancela_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbCancela_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbCancela_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbCancela_Touch.MouseInGradient = True
        Me.PbCancela_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbCancela_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbCancela_Touch.Name = "PbCancela_Touch"
        Me.PbCancela_Touch.Size = New System.Drawing.Size(120, 56)
        Me.PbCancela_Touch.TabIndex = 471
        Me.PbCancela_Touch.Text = "Cancela"
        Me.PbCancela_Touch.TextMargins = "0;0;0;0"
        Me.PbCancela_Touch.TextWrap = True
        Me.PbCancela_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PbHeader2Obs)
        Me.GroupBox1.Controls.Add(Me.ListViewObs)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 340)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'PbHeader2Obs
        '
        Me.PbHeader2Obs.Active = False
        Me.PbHeader2Obs.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradient
        Me.PbHeader2Obs.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeader2Obs.Bevel = 0
        Me.PbHeader2Obs.BorderColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.PbHeader2Obs.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Normal
        Me.PbHeader2Obs.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Normal
        Me.PbHeader2Obs.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeader2Obs.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeader2Obs.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2Obs.DisabledGradient = True
        Me.PbHeader2Obs.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeader2Obs.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2Obs.DownGradient = True
        Me.PbHeader2Obs.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Obs.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Obs.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Haze
        Me.PbHeader2Obs.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbHeader2Obs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeader2Obs.ForeColor = System.Drawing.Color.White
        Me.PbHeader2Obs.Gradient = True
        Me.PbHeader2Obs.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeader2Obs.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Obs.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeader2Obs.Location = New System.Drawing.Point(1, 7)
        Me.PbHeader2Obs.Menu = True
        Me.PbHeader2Obs.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Triangle
        Me.PbHeader2Obs.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeader2Obs.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeader2Obs.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Normal
        Me.PbHeader2Obs.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeader2Obs.MouseInGradient = True
        Me.PbHeader2Obs.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Obs.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeader2Obs.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Normal
        Me.PbHeader2Obs.Name = "PbHeader2Obs"
        Me.PbHeader2Obs.ShowDefaultBorder = False
        Me.PbHeader2Obs.ShowMenuButtonTriangle = False
        Me.PbHeader2Obs.Size = New System.Drawing.Size(398, 21)
        Me.PbHeader2Obs.TabIndex = 398
        Me.PbHeader2Obs.TabStop = False
        Me.PbHeader2Obs.Text = "Observações"
        Me.PbHeader2Obs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeader2Obs.TextMargins = "0;0;0;0"
        Me.PbHeader2Obs.TextWrap = True
        Me.PbHeader2Obs.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox2.Controls.Add(Me.txtObservacao)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 348)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(400, 50)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(396, 40)
        Me.Label1.TabIndex = 399
        '
        'PbTeclado_Touch
        '
        Me.PbTeclado_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradient
        Me.PbTeclado_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbTeclado_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTeclado_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbTeclado_Touch.CornerStyle = "2;2;2;2"
        Me.PbTeclado_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTeclado_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbTeclado_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbTeclado_Touch.DisabledGradient = True
        Me.PbTeclado_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTeclado_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTeclado_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTeclado_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbTeclado_Touch.DownGradient = True
        Me.PbTeclado_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbTeclado_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbTeclado_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Haze
        Me.PbTeclado_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbTeclado_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbTeclado_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbTeclado_Touch.Gradient = True
        Me.PbTeclado_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTeclado_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTeclado_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbTeclado_Touch.ImageMargins = "4;3;6;6"
        Me.PbTeclado_Touch.Location = New System.Drawing.Point(456, 250)
        Me.PbTeclado_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTeclado_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbTeclado_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbTeclado_Touch.MouseInGradient = True
        Me.PbTeclado_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTeclado_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTeclado_Touch.Name = "PbTeclado_Touch"
        Me.PbTeclado_Touch.Size = New System.Drawing.Size(120, 56)
        Me.PbTeclado_Touch.TabIndex = 473
        Me.PbTeclado_Touch.Text = "Teclado"
        Me.PbTeclado_Touch.TextMargins = "0;0;0;0"
        Me.PbTeclado_Touch.TextWrap = True
        Me.PbTeclado_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'PbBarraSuperior
        '
        Me.PbBarraSuperior.Active = False
        Me.PbBarraSuperior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraSuperior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Gradient
        Me.PbBarraSuperior.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraSuperior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraSuperior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Normal
        Me.PbBarraSuperior.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraSuperior.DisabledGradient = True
        Me.PbBarraSuperior.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.DownGradient = True
        Me.PbBarraSuperior.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraSuperior.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraSuperior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Haze
        Me.PbBarraSuperior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbBarraSuperior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraSuperior.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.Gradient = True
        Me.PbBarraSuperior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraSuperior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Sharpen
        Me.PbBarraSuperior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Smooth
        Me.PbBarraSuperior.ImageMargins = "3;0;0;0"
        Me.PbBarraSuperior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraSuperior.Location = New System.Drawing.Point(176, 0)
        Me.PbBarraSuperior.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraSuperior.MouseInGradient = True
        Me.PbBarraSuperior.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbBarraSuperior.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbBarraSuperior.Name = "PbBarraSuperior"
        Me.PbBarraSuperior.ShowDefaultBorder = False
        Me.PbBarraSuperior.ShowMenuButtonTriangle = False
        Me.PbBarraSuperior.Size = New System.Drawing.Size(464, 30)
        Me.PbBarraSuperior.TabIndex = 9
        Me.PbBarraSuperior.TabStop = False
        Me.PbBarraSuperior.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbBarraSuperior.TextMargins = "0;0;10;0"
        Me.PbBarraSuperior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.None
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Observacao_Produto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(634, 472)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbBarraSuperior)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Observacao_Produto"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Assistente de Observações de Pedidos ::"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
