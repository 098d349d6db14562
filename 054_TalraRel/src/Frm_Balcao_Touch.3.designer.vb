Partial Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido por Windows Forms
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.btnProduto26.TagBotao = Nothing
        Me.btnProduto26.TextoBotao = Nothing
        Me.btnProduto26.ToolTipBotao = Nothing
        Me.btnProduto27.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto27.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto27.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto27.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto27.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto27.Appearance.Options.UseBackColor = True
        Me.btnProduto27.BordaRedonda = 10
        Me.btnProduto27.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto27.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto27.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto27.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto27.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto27.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto27.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto27.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto27.Imagem = Nothing
        Me.btnProduto27.Location = New System.Drawing.Point(194, 451)
        Me.btnProduto27.Name = "btnProduto27"
        Me.btnProduto27.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto27.TabIndex = 517
        Me.btnProduto27.TagBotao = Nothing
        Me.btnProduto27.TextoBotao = Nothing
        Me.btnProduto27.ToolTipBotao = Nothing
        Me.btnProduto28.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto28.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto28.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto28.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto28.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto28.Appearance.Options.UseBackColor = True
        Me.btnProduto28.BordaRedonda = 10
        Me.btnProduto28.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto28.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto28.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto28.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto28.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto28.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto28.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto28.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto28.Imagem = Nothing
        Me.btnProduto28.Location = New System.Drawing.Point(278, 451)
        Me.btnProduto28.Name = "btnProduto28"
        Me.btnProduto28.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto28.TabIndex = 518
        Me.btnProduto28.TagBotao = Nothing
        Me.btnProduto28.TextoBotao = Nothing
        Me.btnProduto28.ToolTipBotao = Nothing
        Me.btnProduto29.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto29.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto29.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto29.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto29.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto29.Appearance.Options.UseBackColor = True
        Me.btnProduto29.BordaRedonda = 10
        Me.btnProduto29.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto29.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto29.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto29.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto29.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto29.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto29.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto29.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto29.Imagem = Nothing
        Me.btnProduto29.Location = New System.Drawing.Point(362, 451)
        Me.btnProduto29.Name = "btnProduto29"
        Me.btnProduto29.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto29.TabIndex = 519
        Me.btnProduto29.TagBotao = Nothing
        Me.btnProduto29.TextoBotao = Nothing
        Me.btnProduto29.ToolTipBotao = Nothing
        Me.btnProduto30.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto30.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto30.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto30.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto30.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto30.Appearance.Options.UseBackColor = True
        Me.btnProduto30.BordaRedonda = 10
        Me.btnProduto30.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto30.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto30.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto30.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto30.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto30.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto30.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto30.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto30.Imagem = Nothing
        Me.btnProduto30.Location = New System.Drawing.Point(446, 451)
        Me.btnProduto30.Name = "btnProduto30"
        Me.btnProduto30.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto30.TabIndex = 520
        Me.btnProduto30.TagBotao = Nothing
        Me.btnProduto30.TextoBotao = Nothing
        Me.btnProduto30.ToolTipBotao = Nothing
        '
        'btnObservacoes12
        '
        Me.btnObservacoes12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes12.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes12.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes12.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes12.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes12.Appearance.Options.UseBackColor = True
        Me.btnObservacoes12.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes12.Appearance.Options.UseFont = True
        Me.btnObservacoes12.Appearance.Options.UseForeColor = True
        Me.btnObservacoes12.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes12.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes12.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes12.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoes12.ImageLocation = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnObservacoes12.Location = New System.Drawing.Point(446, 491)
        Me.btnObservacoes12.Name = "btnObservacoes12"
        Me.btnObservacoes12.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes12.TabIndex = 562
        '
        'btnObservacoes11
        '
        Me.btnObservacoes11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes11.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes11.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes11.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes11.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes11.Appearance.Options.UseBackColor = True
        Me.btnObservacoes11.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes11.Appearance.Options.UseFont = True
        Me.btnObservacoes11.Appearance.Options.UseForeColor = True
        Me.btnObservacoes11.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes11.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes11.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoes11.ImageLocation = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnObservacoes11.Location = New System.Drawing.Point(362, 491)
        Me.btnObservacoes11.Name = "btnObservacoes11"
        Me.btnObservacoes11.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes11.TabIndex = 561
        '
        'btnObservacoes10
        '
        Me.btnObservacoes10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes10.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes10.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes10.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes10.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes10.Appearance.Options.UseBackColor = True
        Me.btnObservacoes10.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes10.Appearance.Options.UseFont = True
        Me.btnObservacoes10.Appearance.Options.UseForeColor = True
        Me.btnObservacoes10.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes10.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes10.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes10.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoes10.ImageLocation = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnObservacoes10.Location = New System.Drawing.Point(278, 491)
        Me.btnObservacoes10.Name = "btnObservacoes10"
        Me.btnObservacoes10.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes10.TabIndex = 560
        '
        'btnObservacoes9
        '
        Me.btnObservacoes9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes9.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes9.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes9.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes9.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes9.Appearance.Options.UseBackColor = True
        Me.btnObservacoes9.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes9.Appearance.Options.UseFont = True
        Me.btnObservacoes9.Appearance.Options.UseForeColor = True
        Me.btnObservacoes9.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoes9.ImageLocation = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnObservacoes9.Location = New System.Drawing.Point(194, 491)
        Me.btnObservacoes9.Name = "btnObservacoes9"
        Me.btnObservacoes9.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes9.TabIndex = 559
        '
        'btnObservacoes8
        '
        Me.btnObservacoes8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes8.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes8.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes8.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes8.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes8.Appearance.Options.UseBackColor = True
        Me.btnObservacoes8.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes8.Appearance.Options.UseFont = True
        Me.btnObservacoes8.Appearance.Options.UseForeColor = True
        Me.btnObservacoes8.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes8.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes8.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoes8.ImageLocation = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnObservacoes8.Location = New System.Drawing.Point(110, 491)
        Me.btnObservacoes8.Name = "btnObservacoes8"
        Me.btnObservacoes8.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes8.TabIndex = 558
        '
        'btnObservacoes7
        '
        Me.btnObservacoes7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes7.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes7.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes7.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes7.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes7.Appearance.Options.UseBackColor = True
        Me.btnObservacoes7.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes7.Appearance.Options.UseFont = True
        Me.btnObservacoes7.Appearance.Options.UseForeColor = True
        Me.btnObservacoes7.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes7.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes7.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoes7.ImageLocation = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnObservacoes7.Location = New System.Drawing.Point(26, 491)
        Me.btnObservacoes7.Name = "btnObservacoes7"
        Me.btnObservacoes7.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes7.TabIndex = 557
        '
        'btnObservacoes6
        '
        Me.btnObservacoes6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes6.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes6.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes6.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes6.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes6.Appearance.Options.UseBackColor = True
        Me.btnObservacoes6.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes6.Appearance.Options.UseFont = True
        Me.btnObservacoes6.Appearance.Options.UseForeColor = True
        Me.btnObservacoes6.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoes6.ImageLocation = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnObservacoes6.Location = New System.Drawing.Point(446, 439)
        Me.btnObservacoes6.Name = "btnObservacoes6"
        Me.btnObservacoes6.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes6.TabIndex = 556
        '
        'btnObservacoes5
        '
        Me.btnObservacoes5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes5.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes5.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes5.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes5.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes5.Appearance.Options.UseBackColor = True
        Me.btnObservacoes5.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes5.Appearance.Options.UseFont = True
        Me.btnObservacoes5.Appearance.Options.UseForeColor = True
        Me.btnObservacoes5.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoes5.ImageLocation = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnObservacoes5.Location = New System.Drawing.Point(362, 439)
        Me.btnObservacoes5.Name = "btnObservacoes5"
        Me.btnObservacoes5.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes5.TabIndex = 555
        '
        'btnObservacoes4
        '
        Me.btnObservacoes4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes4.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes4.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes4.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes4.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes4.Appearance.Options.UseBackColor = True
        Me.btnObservacoes4.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes4.Appearance.Options.UseFont = True
        Me.btnObservacoes4.Appearance.Options.UseForeColor = True
        Me.btnObservacoes4.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoes4.ImageLocation = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnObservacoes4.Location = New System.Drawing.Point(278, 439)
        Me.btnObservacoes4.Name = "btnObservacoes4"
        Me.btnObservacoes4.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes4.TabIndex = 554
        '
        'btnObservacoes3
        '
        Me.btnObservacoes3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes3.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes3.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes3.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes3.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes3.Appearance.Options.UseBackColor = True
        Me.btnObservacoes3.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes3.Appearance.Options.UseFont = True
        Me.btnObservacoes3.Appearance.Options.UseForeColor = True
        Me.btnObservacoes3.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoes3.ImageLocation = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnObservacoes3.Location = New System.Drawing.Point(194, 439)
        Me.btnObservacoes3.Name = "btnObservacoes3"
        Me.btnObservacoes3.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes3.TabIndex = 553
        '
        'btnObservacoes2
        '
        Me.btnObservacoes2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes2.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes2.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes2.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes2.Appearance.Options.UseBackColor = True
        Me.btnObservacoes2.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes2.Appearance.Options.UseFont = True
        Me.btnObservacoes2.Appearance.Options.UseForeColor = True
        Me.btnObservacoes2.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoes2.ImageLocation = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnObservacoes2.Location = New System.Drawing.Point(110, 439)
        Me.btnObservacoes2.Name = "btnObservacoes2"
        Me.btnObservacoes2.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes2.TabIndex = 552
        '
        'btnObservacoes1
        '
        Me.btnObservacoes1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes1.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes1.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes1.Appearance.Options.UseBackColor = True
        Me.btnObservacoes1.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes1.Appearance.Options.UseFont = True
        Me.btnObservacoes1.Appearance.Options.UseForeColor = True
        Me.btnObservacoes1.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoes1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnObservacoes1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoes1.ImageLocation = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnObservacoes1.Location = New System.Drawing.Point(26, 439)
        Me.btnObservacoes1.Name = "btnObservacoes1"
        Me.btnObservacoes1.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes1.TabIndex = 551
        '
        'LblSetor
        '
        Me.LblSetor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSetor.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.LblSetor.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblSetor.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LblSetor.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.LblSetor.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LblSetor.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblSetor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LblSetor.Location = New System.Drawing.Point(388, 751)
        Me.LblSetor.Name = "LblSetor"
        Me.LblSetor.Size = New System.Drawing.Size(138, 18)
        Me.LblSetor.TabIndex = 488
        Me.LblSetor.Text = "Setor"
        '
        'lblRodapeVersaoAtual
        '
        Me.lblRodapeVersaoAtual.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRodapeVersaoAtual.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodapeVersaoAtual.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodapeVersaoAtual.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodapeVersaoAtual.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodapeVersaoAtual.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodapeVersaoAtual.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodapeVersaoAtual.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblRodapeVersaoAtual.Location = New System.Drawing.Point(212, 751)
        Me.lblRodapeVersaoAtual.Name = "lblRodapeVersaoAtual"
        Me.lblRodapeVersaoAtual.Size = New System.Drawing.Size(176, 18)
        Me.lblRodapeVersaoAtual.TabIndex = 488
        Me.lblRodapeVersaoAtual.Text = "Pririro Misterchef PED - Versão: 01.09"
        '
        'txtOperador
        '
        Me.txtOperador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.txtOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtOperador.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtOperador.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtOperador.Location = New System.Drawing.Point(56, 751)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(163, 18)
        Me.txtOperador.TabIndex = 487
        Me.txtOperador.Text = "MISTER CHEF NET"
        '
        'lblOperador
        '
        Me.lblOperador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblOperador.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOperador.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblOperador.Location = New System.Drawing.Point(0, 751)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(56, 18)
        Me.lblOperador.TabIndex = 486
        Me.lblOperador.Text = "Operador:"
        '
        'btnGrupo12
        '
        Me.btnGrupo12.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo12.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupo12.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo12.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo12.Appearance.Options.UseBackColor = True
        Me.btnGrupo12.BordaRedonda = 10
        Me.btnGrupo12.BotaoCorFundo1 = System.Drawing.Color.Chocolate
        Me.btnGrupo12.BotaoCorFundo2 = System.Drawing.Color.Khaki
        Me.btnGrupo12.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnGrupo12.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnGrupo12.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnGrupo12.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnGrupo12.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupo12.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnGrupo12.Imagem = Nothing
        Me.btnGrupo12.Location = New System.Drawing.Point(446, 677)
        Me.btnGrupo12.Name = "btnGrupo12"
        Me.btnGrupo12.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo12.TabIndex = 550
        Me.btnGrupo12.TagBotao = Nothing
        Me.btnGrupo12.TextoBotao = Nothing
        Me.btnGrupo12.ToolTipBotao = Nothing
        '
        'btnGrupo11
        '
        Me.btnGrupo11.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo11.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupo11.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo11.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo11.Appearance.Options.UseBackColor = True
        Me.btnGrupo11.BordaRedonda = 10
        Me.btnGrupo11.BotaoCorFundo1 = System.Drawing.Color.Chocolate
        Me.btnGrupo11.BotaoCorFundo2 = System.Drawing.Color.Khaki
        Me.btnGrupo11.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnGrupo11.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnGrupo11.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnGrupo11.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnGrupo11.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupo11.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnGrupo11.Imagem = Nothing
        Me.btnGrupo11.Location = New System.Drawing.Point(362, 677)
        Me.btnGrupo11.Name = "btnGrupo11"
        Me.btnGrupo11.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo11.TabIndex = 549
        Me.btnGrupo11.TagBotao = Nothing
        Me.btnGrupo11.TextoBotao = Nothing
        Me.btnGrupo11.ToolTipBotao = Nothing
        '
        'btnGrupo10
        '
        Me.btnGrupo10.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo10.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupo10.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo10.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo10.Appearance.Options.UseBackColor = True
        Me.btnGrupo10.BordaRedonda = 10
        Me.btnGrupo10.BotaoCorFundo1 = System.Drawing.Color.Chocolate
        Me.btnGrupo10.BotaoCorFundo2 = System.Drawing.Color.Khaki
        Me.btnGrupo10.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnGrupo10.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnGrupo10.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnGrupo10.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnGrupo10.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupo10.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnGrupo10.Imagem = Nothing
        Me.btnGrupo10.Location = New System.Drawing.Point(278, 677)
        Me.btnGrupo10.Name = "btnGrupo10"
        Me.btnGrupo10.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo10.TabIndex = 548
        Me.btnGrupo10.TagBotao = Nothing
        Me.btnGrupo10.TextoBotao = Nothing
        Me.btnGrupo10.ToolTipBotao = Nothing
        '
        'btnGrupo9
        '
        Me.btnGrupo9.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo9.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupo9.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo9.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo9.Appearance.Options.UseBackColor = True
        Me.btnGrupo9.BordaRedonda = 10
        Me.btnGrupo9.BotaoCorFundo1 = System.Drawing.Color.Chocolate
        Me.btnGrupo9.BotaoCorFundo2 = System.Drawing.Color.Khaki
        Me.btnGrupo9.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnGrupo9.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnGrupo9.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnGrupo9.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnGrupo9.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupo9.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnGrupo9.Imagem = Nothing
        Me.btnGrupo9.Location = New System.Drawing.Point(194, 677)
        Me.btnGrupo9.Name = "btnGrupo9"
        Me.btnGrupo9.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo9.TabIndex = 547
        Me.btnGrupo9.TagBotao = Nothing
        Me.btnGrupo9.TextoBotao = Nothing
        Me.btnGrupo9.ToolTipBotao = Nothing
        '
        'btnGrupo8
        '
        Me.btnGrupo8.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo8.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupo8.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo8.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo8.Appearance.Options.UseBackColor = True
        Me.btnGrupo8.BordaRedonda = 10
        Me.btnGrupo8.BotaoCorFundo1 = System.Drawing.Color.Chocolate
        Me.btnGrupo8.BotaoCorFundo2 = System.Drawing.Color.Khaki
        Me.btnGrupo8.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnGrupo8.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnGrupo8.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnGrupo8.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnGrupo8.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupo8.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnGrupo8.Imagem = Nothing
        Me.btnGrupo8.Location = New System.Drawing.Point(110, 677)
        Me.btnGrupo8.Name = "btnGrupo8"
        Me.btnGrupo8.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo8.TabIndex = 546
        Me.btnGrupo8.TagBotao = Nothing
        Me.btnGrupo8.TextoBotao = Nothing
        Me.btnGrupo8.ToolTipBotao = Nothing
        '
        'btnGrupo7
        '
        Me.btnGrupo7.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo7.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupo7.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo7.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo7.Appearance.Options.UseBackColor = True
        Me.btnGrupo7.BordaRedonda = 10
        Me.btnGrupo7.BotaoCorFundo1 = System.Drawing.Color.Chocolate
        Me.btnGrupo7.BotaoCorFundo2 = System.Drawing.Color.Khaki
        Me.btnGrupo7.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnGrupo7.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnGrupo7.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnGrupo7.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnGrupo7.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupo7.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnGrupo7.Imagem = Nothing
        Me.btnGrupo7.Location = New System.Drawing.Point(26, 677)
        Me.btnGrupo7.Name = "btnGrupo7"
        Me.btnGrupo7.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo7.TabIndex = 545
        Me.btnGrupo7.TagBotao = Nothing
        Me.btnGrupo7.TextoBotao = Nothing
        Me.btnGrupo7.ToolTipBotao = Nothing
        '
        'btnGrupo6
        '
        Me.btnGrupo6.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo6.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupo6.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo6.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo6.Appearance.Options.UseBackColor = True
        Me.btnGrupo6.BordaRedonda = 10
        Me.btnGrupo6.BotaoCorFundo1 = System.Drawing.Color.Chocolate
        Me.btnGrupo6.BotaoCorFundo2 = System.Drawing.Color.Khaki
        Me.btnGrupo6.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnGrupo6.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnGrupo6.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnGrupo6.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnGrupo6.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupo6.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnGrupo6.Imagem = Nothing
        Me.btnGrupo6.Location = New System.Drawing.Point(446, 605)
        Me.btnGrupo6.Name = "btnGrupo6"
        Me.btnGrupo6.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo6.TabIndex = 544
        Me.btnGrupo6.TagBotao = Nothing
        Me.btnGrupo6.TextoBotao = Nothing
        Me.btnGrupo6.ToolTipBotao = Nothing
        '
        'btnGrupo5
        '
        Me.btnGrupo5.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo5.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupo5.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo5.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo5.Appearance.Options.UseBackColor = True
        Me.btnGrupo5.BordaRedonda = 10
        Me.btnGrupo5.BotaoCorFundo1 = System.Drawing.Color.Chocolate
        Me.btnGrupo5.BotaoCorFundo2 = System.Drawing.Color.Khaki
        Me.btnGrupo5.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnGrupo5.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnGrupo5.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnGrupo5.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnGrupo5.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupo5.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnGrupo5.Imagem = Nothing
    End Sub
End Class
