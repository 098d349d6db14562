Partial Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    'NOTA: O procedimento a seguir é requerido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_Ordenacao_Produtos_Toch))
        Me.PWBtObservacoes4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtObservacoes4.ForeColor = System.Drawing.Color.Navy
        Me.PWBtObservacoes4.Gradient = True
        Me.PWBtObservacoes4.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes4.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBtObservacoes4.Location = New System.Drawing.Point(274, 380)
        Me.PWBtObservacoes4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes4.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes4.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes4.MouseInGradient = True
        Me.PWBtObservacoes4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBtObservacoes4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBtObservacoes4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes4.Name = "PWBtObservacoes4"
        Me.PWBtObservacoes4.ShowDefaultBorder = False
        Me.PWBtObservacoes4.Size = New System.Drawing.Size(80, 48)
        Me.PWBtObservacoes4.TabIndex = 49
        Me.PWBtObservacoes4.TextMargins = "0;0;0;0"
        Me.PWBtObservacoes4.TextWrap = True
        Me.PWBtObservacoes4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeOliveGreen
        '
        'PWBtObservacoes17
        '
        Me.PWBtObservacoes17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBtObservacoes17.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PWBtObservacoes17.BackColor = System.Drawing.SystemColors.Control
        Me.PWBtObservacoes17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes17.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes17.CornerRoundingLevel = "2;2;2;2"
        Me.PWBtObservacoes17.CornerStyle = "2;2;2;2"
        Me.PWBtObservacoes17.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtObservacoes17.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes17.DisabledGradient = True
        Me.PWBtObservacoes17.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes17.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes17.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes17.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes17.DownGradient = True
        Me.PWBtObservacoes17.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBtObservacoes17.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBtObservacoes17.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantMirrored
        Me.PWBtObservacoes17.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PWBtObservacoes17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtObservacoes17.ForeColor = System.Drawing.Color.Navy
        Me.PWBtObservacoes17.Gradient = True
        Me.PWBtObservacoes17.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes17.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes17.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBtObservacoes17.Location = New System.Drawing.Point(358, 484)
        Me.PWBtObservacoes17.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes17.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes17.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes17.MouseInGradient = True
        Me.PWBtObservacoes17.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBtObservacoes17.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBtObservacoes17.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes17.Name = "PWBtObservacoes17"
        Me.PWBtObservacoes17.ShowDefaultBorder = False
        Me.PWBtObservacoes17.Size = New System.Drawing.Size(80, 48)
        Me.PWBtObservacoes17.TabIndex = 64
        Me.PWBtObservacoes17.TextMargins = "0;0;0;0"
        Me.PWBtObservacoes17.TextWrap = True
        Me.PWBtObservacoes17.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeOliveGreen
        '
        'PWBtObservacoes10
        '
        Me.PWBtObservacoes10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBtObservacoes10.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PWBtObservacoes10.BackColor = System.Drawing.SystemColors.Control
        Me.PWBtObservacoes10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes10.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes10.CornerRoundingLevel = "2;2;2;2"
        Me.PWBtObservacoes10.CornerStyle = "2;2;2;2"
        Me.PWBtObservacoes10.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtObservacoes10.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes10.DisabledGradient = True
        Me.PWBtObservacoes10.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes10.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes10.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes10.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes10.DownGradient = True
        Me.PWBtObservacoes10.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBtObservacoes10.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBtObservacoes10.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantMirrored
        Me.PWBtObservacoes10.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PWBtObservacoes10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtObservacoes10.ForeColor = System.Drawing.Color.Navy
        Me.PWBtObservacoes10.Gradient = True
        Me.PWBtObservacoes10.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes10.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes10.Image = CType(resources.GetObject("PWBtObservacoes10.Image"), System.Drawing.Image)
        Me.PWBtObservacoes10.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBtObservacoes10.Location = New System.Drawing.Point(274, 432)
        Me.PWBtObservacoes10.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes10.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes10.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes10.MouseInGradient = True
        Me.PWBtObservacoes10.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBtObservacoes10.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBtObservacoes10.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes10.Name = "PWBtObservacoes10"
        Me.PWBtObservacoes10.ShowDefaultBorder = False
        Me.PWBtObservacoes10.Size = New System.Drawing.Size(80, 48)
        Me.PWBtObservacoes10.TabIndex = 56
        Me.PWBtObservacoes10.TextMargins = "0;0;0;0"
        Me.PWBtObservacoes10.TextWrap = True
        Me.PWBtObservacoes10.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeOliveGreen
        '
        'PWBtObservacoes3
        '
        Me.PWBtObservacoes3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBtObservacoes3.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PWBtObservacoes3.BackColor = System.Drawing.SystemColors.Control
        Me.PWBtObservacoes3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes3.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes3.CornerRoundingLevel = "2;2;2;2"
        Me.PWBtObservacoes3.CornerStyle = "2;2;2;2"
        Me.PWBtObservacoes3.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtObservacoes3.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes3.DisabledGradient = True
        Me.PWBtObservacoes3.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes3.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes3.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes3.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes3.DownGradient = True
        Me.PWBtObservacoes3.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBtObservacoes3.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBtObservacoes3.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantMirrored
        Me.PWBtObservacoes3.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PWBtObservacoes3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtObservacoes3.ForeColor = System.Drawing.Color.Navy
        Me.PWBtObservacoes3.Gradient = True
        Me.PWBtObservacoes3.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes3.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBtObservacoes3.Location = New System.Drawing.Point(190, 380)
        Me.PWBtObservacoes3.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes3.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes3.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes3.MouseInGradient = True
        Me.PWBtObservacoes3.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBtObservacoes3.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBtObservacoes3.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes3.Name = "PWBtObservacoes3"
        Me.PWBtObservacoes3.ShowDefaultBorder = False
        Me.PWBtObservacoes3.Size = New System.Drawing.Size(80, 48)
        Me.PWBtObservacoes3.TabIndex = 48
        Me.PWBtObservacoes3.TextMargins = "0;0;0;0"
        Me.PWBtObservacoes3.TextWrap = True
        Me.PWBtObservacoes3.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeOliveGreen
        '
        'PWBtObservacoes16
        '
        Me.PWBtObservacoes16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBtObservacoes16.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PWBtObservacoes16.BackColor = System.Drawing.SystemColors.Control
        Me.PWBtObservacoes16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes16.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes16.CornerRoundingLevel = "2;2;2;2"
        Me.PWBtObservacoes16.CornerStyle = "2;2;2;2"
        Me.PWBtObservacoes16.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtObservacoes16.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes16.DisabledGradient = True
        Me.PWBtObservacoes16.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes16.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes16.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes16.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes16.DownGradient = True
        Me.PWBtObservacoes16.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBtObservacoes16.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBtObservacoes16.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantMirrored
        Me.PWBtObservacoes16.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PWBtObservacoes16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtObservacoes16.ForeColor = System.Drawing.Color.Navy
        Me.PWBtObservacoes16.Gradient = True
        Me.PWBtObservacoes16.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes16.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes16.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBtObservacoes16.Location = New System.Drawing.Point(274, 484)
        Me.PWBtObservacoes16.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes16.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes16.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes16.MouseInGradient = True
        Me.PWBtObservacoes16.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBtObservacoes16.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBtObservacoes16.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes16.Name = "PWBtObservacoes16"
        Me.PWBtObservacoes16.ShowDefaultBorder = False
        Me.PWBtObservacoes16.Size = New System.Drawing.Size(80, 48)
        Me.PWBtObservacoes16.TabIndex = 63
        Me.PWBtObservacoes16.TextMargins = "0;0;0;0"
        Me.PWBtObservacoes16.TextWrap = True
        Me.PWBtObservacoes16.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeOliveGreen
        '
        'PWBtObservacoes9
        '
        Me.PWBtObservacoes9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBtObservacoes9.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PWBtObservacoes9.BackColor = System.Drawing.SystemColors.Control
        Me.PWBtObservacoes9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes9.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes9.CornerRoundingLevel = "2;2;2;2"
        Me.PWBtObservacoes9.CornerStyle = "2;2;2;2"
        Me.PWBtObservacoes9.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtObservacoes9.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes9.DisabledGradient = True
        Me.PWBtObservacoes9.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes9.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes9.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes9.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes9.DownGradient = True
        Me.PWBtObservacoes9.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBtObservacoes9.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBtObservacoes9.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantMirrored
        Me.PWBtObservacoes9.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PWBtObservacoes9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtObservacoes9.ForeColor = System.Drawing.Color.Navy
        Me.PWBtObservacoes9.Gradient = True
        Me.PWBtObservacoes9.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes9.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBtObservacoes9.Location = New System.Drawing.Point(190, 432)
        Me.PWBtObservacoes9.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes9.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes9.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes9.MouseInGradient = True
        Me.PWBtObservacoes9.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBtObservacoes9.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBtObservacoes9.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes9.Name = "PWBtObservacoes9"
        Me.PWBtObservacoes9.ShowDefaultBorder = False
        Me.PWBtObservacoes9.Size = New System.Drawing.Size(80, 48)
        Me.PWBtObservacoes9.TabIndex = 55
        Me.PWBtObservacoes9.TextMargins = "0;0;0;0"
        Me.PWBtObservacoes9.TextWrap = True
        Me.PWBtObservacoes9.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeOliveGreen
        '
        'PWBtObservacoes15
        '
        Me.PWBtObservacoes15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBtObservacoes15.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PWBtObservacoes15.BackColor = System.Drawing.SystemColors.Control
        Me.PWBtObservacoes15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes15.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes15.CornerRoundingLevel = "2;2;2;2"
        Me.PWBtObservacoes15.CornerStyle = "2;2;2;2"
        Me.PWBtObservacoes15.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtObservacoes15.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes15.DisabledGradient = True
        Me.PWBtObservacoes15.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes15.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes15.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes15.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes15.DownGradient = True
        Me.PWBtObservacoes15.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBtObservacoes15.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBtObservacoes15.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantMirrored
        Me.PWBtObservacoes15.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PWBtObservacoes15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtObservacoes15.ForeColor = System.Drawing.Color.Navy
        Me.PWBtObservacoes15.Gradient = True
        Me.PWBtObservacoes15.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes15.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes15.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBtObservacoes15.Location = New System.Drawing.Point(190, 484)
        Me.PWBtObservacoes15.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes15.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes15.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes15.MouseInGradient = True
        Me.PWBtObservacoes15.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBtObservacoes15.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBtObservacoes15.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes15.Name = "PWBtObservacoes15"
        Me.PWBtObservacoes15.ShowDefaultBorder = False
        Me.PWBtObservacoes15.Size = New System.Drawing.Size(80, 48)
        Me.PWBtObservacoes15.TabIndex = 62
        Me.PWBtObservacoes15.TextMargins = "0;0;0;0"
        Me.PWBtObservacoes15.TextWrap = True
        Me.PWBtObservacoes15.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeOliveGreen
        '
        'PWBtObservacoes8
        '
        Me.PWBtObservacoes8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBtObservacoes8.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PWBtObservacoes8.BackColor = System.Drawing.SystemColors.Control
        Me.PWBtObservacoes8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes8.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes8.CornerRoundingLevel = "2;2;2;2"
        Me.PWBtObservacoes8.CornerStyle = "2;2;2;2"
        Me.PWBtObservacoes8.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtObservacoes8.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes8.DisabledGradient = True
        Me.PWBtObservacoes8.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes8.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes8.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes8.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes8.DownGradient = True
        Me.PWBtObservacoes8.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBtObservacoes8.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBtObservacoes8.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantMirrored
        Me.PWBtObservacoes8.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PWBtObservacoes8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtObservacoes8.ForeColor = System.Drawing.Color.Navy
        Me.PWBtObservacoes8.Gradient = True
        Me.PWBtObservacoes8.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes8.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes8.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBtObservacoes8.Location = New System.Drawing.Point(106, 432)
        Me.PWBtObservacoes8.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes8.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes8.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes8.MouseInGradient = True
        Me.PWBtObservacoes8.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBtObservacoes8.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBtObservacoes8.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes8.Name = "PWBtObservacoes8"
        Me.PWBtObservacoes8.ShowDefaultBorder = False
        Me.PWBtObservacoes8.Size = New System.Drawing.Size(80, 48)
        Me.PWBtObservacoes8.TabIndex = 54
        Me.PWBtObservacoes8.TextMargins = "0;0;0;0"
        Me.PWBtObservacoes8.TextWrap = True
        Me.PWBtObservacoes8.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeOliveGreen
        '
        'PWBtObservacoes2
        '
        Me.PWBtObservacoes2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBtObservacoes2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PWBtObservacoes2.BackColor = System.Drawing.SystemColors.Control
        Me.PWBtObservacoes2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes2.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes2.CornerRoundingLevel = "2;2;2;2"
        Me.PWBtObservacoes2.CornerStyle = "2;2;2;2"
        Me.PWBtObservacoes2.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtObservacoes2.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes2.DisabledGradient = True
        Me.PWBtObservacoes2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes2.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes2.DownGradient = True
        Me.PWBtObservacoes2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBtObservacoes2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBtObservacoes2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantMirrored
        Me.PWBtObservacoes2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PWBtObservacoes2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtObservacoes2.ForeColor = System.Drawing.Color.Navy
        Me.PWBtObservacoes2.Gradient = True
        Me.PWBtObservacoes2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBtObservacoes2.Location = New System.Drawing.Point(106, 380)
        Me.PWBtObservacoes2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes2.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes2.MouseInGradient = True
        Me.PWBtObservacoes2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBtObservacoes2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBtObservacoes2.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes2.Name = "PWBtObservacoes2"
        Me.PWBtObservacoes2.ShowDefaultBorder = False
        Me.PWBtObservacoes2.Size = New System.Drawing.Size(80, 48)
        Me.PWBtObservacoes2.TabIndex = 47
        Me.PWBtObservacoes2.TextMargins = "0;0;0;0"
        Me.PWBtObservacoes2.TextWrap = True
        Me.PWBtObservacoes2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeOliveGreen
        '
        'PWBtObservacoes1
        '
        Me.PWBtObservacoes1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBtObservacoes1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PWBtObservacoes1.BackColor = System.Drawing.SystemColors.Control
        Me.PWBtObservacoes1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes1.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes1.CornerRoundingLevel = "2;2;2;2"
        Me.PWBtObservacoes1.CornerStyle = "2;2;2;2"
        Me.PWBtObservacoes1.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtObservacoes1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes1.DisabledGradient = True
        Me.PWBtObservacoes1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes1.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes1.DownGradient = True
        Me.PWBtObservacoes1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBtObservacoes1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBtObservacoes1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantMirrored
        Me.PWBtObservacoes1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PWBtObservacoes1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtObservacoes1.ForeColor = System.Drawing.Color.Navy
        Me.PWBtObservacoes1.Gradient = True
        Me.PWBtObservacoes1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtObservacoes1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PWBtObservacoes1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBtObservacoes1.Location = New System.Drawing.Point(22, 380)
        Me.PWBtObservacoes1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtObservacoes1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtObservacoes1.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtObservacoes1.MouseInGradient = True
        Me.PWBtObservacoes1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBtObservacoes1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBtObservacoes1.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBtObservacoes1.Name = "PWBtObservacoes1"
        Me.PWBtObservacoes1.ShowDefaultBorder = False
        Me.PWBtObservacoes1.Size = New System.Drawing.Size(80, 48)
        Me.PWBtObservacoes1.TabIndex = 46
        Me.PWBtObservacoes1.TextMargins = "0;0;0;0"
        Me.PWBtObservacoes1.TextWrap = True
        Me.PWBtObservacoes1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeOliveGreen
        '
        'txtSubgrupoSelect
        '
        Me.txtSubgrupoSelect.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupoSelect.Location = New System.Drawing.Point(-200, 280)
        Me.txtSubgrupoSelect.Name = "txtSubgrupoSelect"
        Me.txtSubgrupoSelect.Size = New System.Drawing.Size(194, 23)
        Me.txtSubgrupoSelect.TabIndex = 257
        Me.txtSubgrupoSelect.Text = "txtSubgrupoSelect"
        Me.txtSubgrupoSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtSubgrupoSelect.Visible = False
        '
        'PWBTMaisVendidos
        '
        Me.PWBTMaisVendidos.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBTMaisVendidos.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PWBTMaisVendidos.BackColor = System.Drawing.SystemColors.Control
        Me.PWBTMaisVendidos.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTMaisVendidos.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBTMaisVendidos.CornerRoundingLevel = "2;2;2;2"
        Me.PWBTMaisVendidos.CornerStyle = "2;2;2;2"
        Me.PWBTMaisVendidos.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBTMaisVendidos.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBTMaisVendidos.DisabledGradient = True
        Me.PWBTMaisVendidos.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PWBTMaisVendidos.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBTMaisVendidos.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBTMaisVendidos.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBTMaisVendidos.DownGradient = True
        Me.PWBTMaisVendidos.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBTMaisVendidos.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBTMaisVendidos.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantMirrored
        Me.PWBTMaisVendidos.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PWBTMaisVendidos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBTMaisVendidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PWBTMaisVendidos.Gradient = True
        Me.PWBTMaisVendidos.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PWBTMaisVendidos.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBTMaisVendidos.Image = CType(resources.GetObject("PWBTMaisVendidos.Image"), System.Drawing.Image)
        Me.PWBTMaisVendidos.Location = New System.Drawing.Point(530, 156)
        Me.PWBTMaisVendidos.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTMaisVendidos.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBTMaisVendidos.MouseInGradient = True
        Me.PWBTMaisVendidos.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBTMaisVendidos.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBTMaisVendidos.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBTMaisVendidos.Name = "PWBTMaisVendidos"
        Me.PWBTMaisVendidos.ShowDefaultBorder = False
        Me.PWBTMaisVendidos.Size = New System.Drawing.Size(48, 64)
        Me.PWBTMaisVendidos.TabIndex = 77
        Me.PWBTMaisVendidos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PWBTMaisVendidos.TextMargins = "0;0;0;0"
        Me.PWBTMaisVendidos.TextWrap = True
        Me.PWBTMaisVendidos.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNone
        '
        'PWBTEspeciais
        '
        Me.PWBTEspeciais.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBTEspeciais.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PWBTEspeciais.BackColor = System.Drawing.SystemColors.Control
        Me.PWBTEspeciais.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTEspeciais.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBTEspeciais.CornerRoundingLevel = "2;2;2;2"
        Me.PWBTEspeciais.CornerStyle = "2;2;2;2"
        Me.PWBTEspeciais.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBTEspeciais.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBTEspeciais.DisabledGradient = True
        Me.PWBTEspeciais.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PWBTEspeciais.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBTEspeciais.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBTEspeciais.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBTEspeciais.DownGradient = True
        Me.PWBTEspeciais.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBTEspeciais.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBTEspeciais.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantMirrored
        Me.PWBTEspeciais.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleSystem
        Me.PWBTEspeciais.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBTEspeciais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PWBTEspeciais.Gradient = True
        Me.PWBTEspeciais.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PWBTEspeciais.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBTEspeciais.Image = CType(resources.GetObject("PWBTEspeciais.Image"), System.Drawing.Image)
        Me.PWBTEspeciais.Location = New System.Drawing.Point(530, 228)
        Me.PWBTEspeciais.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTEspeciais.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBTEspeciais.MouseInGradient = True
        Me.PWBTEspeciais.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBTEspeciais.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBTEspeciais.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PWBTEspeciais.Name = "PWBTEspeciais"
        Me.PWBTEspeciais.ShowDefaultBorder = False
        Me.PWBTEspeciais.Size = New System.Drawing.Size(48, 64)
        Me.PWBTEspeciais.TabIndex = 85
        Me.PWBTEspeciais.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PWBTEspeciais.TextMargins = "0;0;0;0"
        Me.PWBTEspeciais.TextWrap = True
        Me.PWBTEspeciais.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeNone
        '
        'ImageList2
        '
        Me.ImageList2.ImageSize = New System.Drawing.Size(17, 14)
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'RepositoryItemImageComboBox3
        '
        Me.RepositoryItemImageComboBox3.AutoHeight = False
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        '
        'Frm_Ordenacao_Produtos_Toch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(598, 688)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnProdutos)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Ordenacao_Produtos_Toch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PnProdutos.ResumeLayout(False)
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
