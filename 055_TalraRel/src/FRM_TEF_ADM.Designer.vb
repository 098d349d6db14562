<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FRM_TEF_ADM
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraSuperior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaNome As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lstFuncao As System.Windows.Forms.ListView

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_TEF_ADM))
        Me.lstFuncao = New System.Windows.Forms.ListView
        Me.ColunaNome = New System.Windows.Forms.ColumnHeader
        Me.ColunaCodigo = New System.Windows.Forms.ColumnHeader
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraSuperior = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstFuncao
        '
        Me.lstFuncao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstFuncao.BackColor = System.Drawing.Color.LightCyan
        Me.lstFuncao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstFuncao.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColunaNome, Me.ColunaCodigo})
        Me.lstFuncao.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFuncao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstFuncao.FullRowSelect = True
        Me.lstFuncao.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstFuncao.HideSelection = False
        Me.lstFuncao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lstFuncao.Location = New System.Drawing.Point(7, 7)
        Me.lstFuncao.MultiSelect = False
        Me.lstFuncao.Name = "lstFuncao"
        Me.lstFuncao.Size = New System.Drawing.Size(386, 264)
        Me.lstFuncao.TabIndex = 0
        Me.lstFuncao.View = System.Windows.Forms.View.Details
        '
        'ColunaNome
        '
        Me.ColunaNome.Text = "Observações"
        Me.ColunaNome.Width = 260
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.Width = 0
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleProfessional
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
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
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantBottomPanel
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectOpacity2
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrightness2
        Me.PbMenuOperacoes.ImageMargins = "5;1;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleXP
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(80, 30)
        Me.PbMenuOperacoes.TabIndex = 1
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Ok"
        Me.PbMenuOperacoes.TextMargins = "18;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeCaptionBar
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleProfessional
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundFirstDown
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantBottomPanel
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectOpacity2
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrightness2
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(80, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundFirstDown
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(64, 30)
        Me.PbMenuFim.TabIndex = 8
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeCaptionBar
        '
        'PbBarraSuperior
        '
        Me.PbBarraSuperior.Active = False
        Me.PbBarraSuperior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraSuperior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleProfessional
        Me.PbBarraSuperior.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraSuperior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraSuperior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbBarraSuperior.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraSuperior.DisabledGradient = True
        Me.PbBarraSuperior.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.DownGradient = True
        Me.PbBarraSuperior.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraSuperior.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraSuperior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantBottomPanel
        Me.PbBarraSuperior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PbBarraSuperior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraSuperior.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.Gradient = True
        Me.PbBarraSuperior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraSuperior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectOpacity2
        Me.PbBarraSuperior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrightness2
        Me.PbBarraSuperior.ImageMargins = "3;0;0;0"
        Me.PbBarraSuperior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraSuperior.Location = New System.Drawing.Point(144, 0)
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
        Me.PbBarraSuperior.Size = New System.Drawing.Size(528, 30)
        Me.PbBarraSuperior.TabIndex = 9
        Me.PbBarraSuperior.TabStop = False
        Me.PbBarraSuperior.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbBarraSuperior.TextMargins = "0;0;10;0"
        Me.PbBarraSuperior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeCaptionBar
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleProfessional
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderNone
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantBottomPanel
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectOpacity2
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectBrightness2
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 327)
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
        Me.PbBarraRodape.Size = New System.Drawing.Size(512, 19)
        Me.PbBarraRodape.TabIndex = 321
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = "  F2 - Ok"
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeCaptionBar
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lstFuncao)
        Me.Panel1.Location = New System.Drawing.Point(8, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(402, 280)
        Me.Panel1.TabIndex = 0
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(418, 346)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbBarraSuperior)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_TEF_ADM"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Funções de TEF ::"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
