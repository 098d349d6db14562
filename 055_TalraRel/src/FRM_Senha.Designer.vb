Option Strict Off
Option Explicit On
Partial Class FRM_Senha
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
	Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
	Friend WithEvents PbMenuExcluir As Pelvatra.PowerTouch.PowerButtonMenuItem
	Friend WithEvents PbAdicionarTodos As Pelvatra.PowerTouch.PowerButtonMenuItem
	Friend WithEvents PbRemoverTodos As Pelvatra.PowerTouch.PowerButtonMenuItem
	Friend WithEvents PbMarcarTodos As Pelvatra.PowerTouch.PowerButtonMenuItem
	Friend WithEvents PbDesmarcaTodos As Pelvatra.PowerTouch.PowerButtonMenuItem
	Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents StiGroupBox1 As Stimulsoft.Controls.StiGroupBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Senha))
        Me.PowerButtonOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExcluir = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbAdicionarTodos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbRemoverTodos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMarcarTodos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbDesmarcaTodos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.ControleTeclado1 = New TecladoTouch.ControleTeclado
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StiGroupBox1 = New Stimulsoft.Controls.StiGroupBox
        Me.StiGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PowerButtonOperacoes
        '
        Me.PowerButtonOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleWindows7
        Me.PowerButtonOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleSingle
        Me.PowerButtonOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonOperacoes.DisabledGradient = True
        Me.PowerButtonOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOperacoes.DownGradient = True
        Me.PowerButtonOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientHorizontal
        Me.PowerButtonOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PowerButtonOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.Gradient = True
        Me.PowerButtonOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperacoes.Image = CType(resources.GetObject("PowerButtonOperacoes.Image"), System.Drawing.Image)
        Me.PowerButtonOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectDark
        Me.PowerButtonOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectLight
        Me.PowerButtonOperacoes.ImageMargins = "5;2;5;5"
        Me.PowerButtonOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperacoes.Location = New System.Drawing.Point(-234, -149)
        Me.PowerButtonOperacoes.Menu = True
        Me.PowerButtonOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleSplit
        Me.PowerButtonOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButtonOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuGravar, Me.PbMenuExcluir, Me.PbAdicionarTodos, Me.PbRemoverTodos, Me.PbMarcarTodos, Me.PbDesmarcaTodos})
        Me.PowerButtonOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PowerButtonOperacoes.MenuSidebar = True
        Me.PowerButtonOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonOperacoes.MouseInGradient = True
        Me.PowerButtonOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonOperacoes.Name = "PowerButtonOperacoes"
        Me.PowerButtonOperacoes.ShowDefaultBorder = False
        Me.PowerButtonOperacoes.Size = New System.Drawing.Size(144, 56)
        Me.PowerButtonOperacoes.TabIndex = 73
        Me.PowerButtonOperacoes.TabStop = False
        Me.PowerButtonOperacoes.Text = "&Operações"
        Me.PowerButtonOperacoes.TextMargins = "0;0;-18;0"
        Me.PowerButtonOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeBlue
        '
        'PbMenuGravar
        '
        Me.PbMenuGravar.Index = 0
        Me.PbMenuGravar.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuGravar.SidebarImage = CType(resources.GetObject("PbMenuGravar.SidebarImage"), System.Drawing.Image)
        Me.PbMenuGravar.Text = "Gravar Dados na Ficha"
        '
        'PbMenuExcluir
        '
        Me.PbMenuExcluir.Index = 1
        Me.PbMenuExcluir.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuExcluir.SidebarImage = CType(resources.GetObject("PbMenuExcluir.SidebarImage"), System.Drawing.Image)
        Me.PbMenuExcluir.Text = "Elimina Ficha"
        '
        'PbAdicionarTodos
        '
        Me.PbAdicionarTodos.Index = 2
        Me.PbAdicionarTodos.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbAdicionarTodos.Text = "Adiciona Todas as Telas"
        '
        'PbRemoverTodos
        '
        Me.PbRemoverTodos.Index = 3
        Me.PbRemoverTodos.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbRemoverTodos.Text = "Remove Todas as Telas"
        '
        'PbMarcarTodos
        '
        Me.PbMarcarTodos.Index = 4
        Me.PbMarcarTodos.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMarcarTodos.Text = "Marca Todos os Níveis"
        '
        'PbDesmarcaTodos
        '
        Me.PbDesmarcaTodos.Index = 5
        Me.PbDesmarcaTodos.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbDesmarcaTodos.Text = "Desmarca Todos os Níveis"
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
        Me.ControleTeclado1.Size = New System.Drawing.Size(296, 336)
        Me.ControleTeclado1.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'StiGroupBox1
        '
        Me.StiGroupBox1.Controls.Add(Me.ControleTeclado1)
        Me.StiGroupBox1.DockPadding.Bottom = 6
        Me.StiGroupBox1.DockPadding.Left = 6
        Me.StiGroupBox1.DockPadding.Right = 6
        Me.StiGroupBox1.DockPadding.Top = 16
        Me.StiGroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.StiGroupBox1.Name = "StiGroupBox1"
        Me.StiGroupBox1.Size = New System.Drawing.Size(310, 352)
        Me.StiGroupBox1.TabIndex = 0
        Me.StiGroupBox1.TabStop = False
        '
        'FRM_Senha
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(330, 368)
        Me.ControlBox = False
        Me.Controls.Add(Me.StiGroupBox1)
        Me.Controls.Add(Me.PowerButtonOperacoes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FRM_Senha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Digite o Operador e Senha"
        Me.TopMost = True
        Me.StiGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
