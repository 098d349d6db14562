Partial Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'btnProduto29
        '
        Me.btnProduto29.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto29.TabIndex = 370
        Me.btnProduto29.TagBotao = Nothing
        Me.btnProduto29.TextoBotao = Nothing
        Me.btnProduto29.ToolTipBotao = Nothing
        '
        'btnProduto28
        '
        Me.btnProduto28.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto28.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto28.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto28.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto28.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnProduto28.Location = New System.Drawing.Point(274, 388)
        Me.btnProduto28.Name = "btnProduto28"
        Me.btnProduto28.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto28.TabIndex = 369
        Me.btnProduto28.TagBotao = Nothing
        Me.btnProduto28.TextoBotao = Nothing
        Me.btnProduto28.ToolTipBotao = Nothing
        '
        'btnProduto27
        '
        Me.btnProduto27.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto27.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto27.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto27.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto27.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnProduto27.Location = New System.Drawing.Point(190, 388)
        Me.btnProduto27.Name = "btnProduto27"
        Me.btnProduto27.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto27.TabIndex = 368
        Me.btnProduto27.TagBotao = Nothing
        Me.btnProduto27.TextoBotao = Nothing
        Me.btnProduto27.ToolTipBotao = Nothing
        '
        'btnProduto26
        '
        Me.btnProduto26.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto26.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto26.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto26.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto26.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto26.Appearance.Options.UseBackColor = True
        Me.btnProduto26.BordaRedonda = 10
        Me.btnProduto26.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto26.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto26.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto26.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto26.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto26.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto26.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto26.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto26.Imagem = Nothing
        Me.btnProduto26.Location = New System.Drawing.Point(106, 388)
        Me.btnProduto26.Name = "btnProduto26"
        Me.btnProduto26.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto26.TabIndex = 367
        Me.btnProduto26.TagBotao = Nothing
        Me.btnProduto26.TextoBotao = Nothing
        Me.btnProduto26.ToolTipBotao = Nothing
        '
        'btnProduto25
        '
        Me.btnProduto25.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto25.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto25.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto25.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto25.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto25.Appearance.Options.UseBackColor = True
        Me.btnProduto25.BordaRedonda = 10
        Me.btnProduto25.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto25.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto25.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto25.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto25.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto25.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto25.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto25.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto25.Imagem = Nothing
        Me.btnProduto25.Location = New System.Drawing.Point(22, 388)
        Me.btnProduto25.Name = "btnProduto25"
        Me.btnProduto25.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto25.TabIndex = 366
        Me.btnProduto25.TagBotao = Nothing
        Me.btnProduto25.TextoBotao = Nothing
        Me.btnProduto25.ToolTipBotao = Nothing
        '
        'btnProduto24
        '
        Me.btnProduto24.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto24.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto24.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto24.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto24.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto24.Appearance.Options.UseBackColor = True
        Me.btnProduto24.BordaRedonda = 10
        Me.btnProduto24.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto24.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto24.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto24.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto24.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto24.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto24.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto24.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto24.Imagem = Nothing
        Me.btnProduto24.Location = New System.Drawing.Point(442, 300)
        Me.btnProduto24.Name = "btnProduto24"
        Me.btnProduto24.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto24.TabIndex = 365
        Me.btnProduto24.TagBotao = Nothing
        Me.btnProduto24.TextoBotao = Nothing
        Me.btnProduto24.ToolTipBotao = Nothing
        '
        'btnProduto23
        '
        Me.btnProduto23.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto23.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto23.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto23.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto23.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto23.Appearance.Options.UseBackColor = True
        Me.btnProduto23.BordaRedonda = 10
        Me.btnProduto23.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto23.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto23.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto23.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto23.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto23.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto23.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto23.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto23.Imagem = Nothing
        Me.btnProduto23.Location = New System.Drawing.Point(358, 300)
        Me.btnProduto23.Name = "btnProduto23"
        Me.btnProduto23.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto23.TabIndex = 364
        Me.btnProduto23.TagBotao = Nothing
        Me.btnProduto23.TextoBotao = Nothing
        Me.btnProduto23.ToolTipBotao = Nothing
        '
        'btnProduto22
        '
        Me.btnProduto22.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto22.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto22.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto22.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto22.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto22.Appearance.Options.UseBackColor = True
        Me.btnProduto22.BordaRedonda = 10
        Me.btnProduto22.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto22.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto22.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto22.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto22.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto22.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto22.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto22.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto22.Imagem = Nothing
        Me.btnProduto22.Location = New System.Drawing.Point(274, 300)
        Me.btnProduto22.Name = "btnProduto22"
        Me.btnProduto22.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto22.TabIndex = 363
        Me.btnProduto22.TagBotao = Nothing
        Me.btnProduto22.TextoBotao = Nothing
        Me.btnProduto22.ToolTipBotao = Nothing
        '
        'btnProduto21
        '
        Me.btnProduto21.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto21.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto21.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto21.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto21.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto21.Appearance.Options.UseBackColor = True
        Me.btnProduto21.BordaRedonda = 10
        Me.btnProduto21.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto21.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto21.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto21.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto21.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto21.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto21.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto21.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto21.Imagem = Nothing
        Me.btnProduto21.Location = New System.Drawing.Point(190, 300)
        Me.btnProduto21.Name = "btnProduto21"
        Me.btnProduto21.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto21.TabIndex = 362
        Me.btnProduto21.TagBotao = Nothing
        Me.btnProduto21.TextoBotao = Nothing
        Me.btnProduto21.ToolTipBotao = Nothing
        '
        'btnProduto20
        '
        Me.btnProduto20.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto20.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto20.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto20.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto20.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto20.Appearance.Options.UseBackColor = True
        Me.btnProduto20.BordaRedonda = 10
        Me.btnProduto20.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto20.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto20.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto20.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto20.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto20.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto20.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto20.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto20.Imagem = Nothing
        Me.btnProduto20.Location = New System.Drawing.Point(106, 300)
        Me.btnProduto20.Name = "btnProduto20"
        Me.btnProduto20.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto20.TabIndex = 361
        Me.btnProduto20.TagBotao = Nothing
        Me.btnProduto20.TextoBotao = Nothing
        Me.btnProduto20.ToolTipBotao = Nothing
        '
        'btnProduto19
        '
        Me.btnProduto19.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto19.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto19.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto19.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto19.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto19.Appearance.Options.UseBackColor = True
        Me.btnProduto19.BordaRedonda = 10
        Me.btnProduto19.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto19.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto19.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto19.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto19.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto19.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto19.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto19.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto19.Imagem = Nothing
        Me.btnProduto19.Location = New System.Drawing.Point(22, 300)
        Me.btnProduto19.Name = "btnProduto19"
        Me.btnProduto19.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto19.TabIndex = 360
        Me.btnProduto19.TagBotao = Nothing
        Me.btnProduto19.TextoBotao = Nothing
        Me.btnProduto19.ToolTipBotao = Nothing
        '
        'btnProduto18
        '
        Me.btnProduto18.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto18.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto18.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto18.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto18.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto18.Appearance.Options.UseBackColor = True
        Me.btnProduto18.BordaRedonda = 10
        Me.btnProduto18.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto18.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto18.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto18.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto18.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto18.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto18.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto18.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto18.Imagem = Nothing
        Me.btnProduto18.Location = New System.Drawing.Point(442, 228)
        Me.btnProduto18.Name = "btnProduto18"
        Me.btnProduto18.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto18.TabIndex = 359
        Me.btnProduto18.TagBotao = Nothing
        Me.btnProduto18.TextoBotao = Nothing
        Me.btnProduto18.ToolTipBotao = Nothing
        '
        'btnProduto17
        '
        Me.btnProduto17.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto17.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto17.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto17.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto17.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto17.Appearance.Options.UseBackColor = True
        Me.btnProduto17.BordaRedonda = 10
        Me.btnProduto17.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto17.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto17.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto17.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto17.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto17.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto17.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto17.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto17.Imagem = Nothing
        Me.btnProduto17.Location = New System.Drawing.Point(358, 228)
        Me.btnProduto17.Name = "btnProduto17"
        Me.btnProduto17.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto17.TabIndex = 358
        Me.btnProduto17.TagBotao = Nothing
        Me.btnProduto17.TextoBotao = Nothing
        Me.btnProduto17.ToolTipBotao = Nothing
        '
        'btnProduto16
        '
        Me.btnProduto16.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto16.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto16.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto16.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto16.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto16.Appearance.Options.UseBackColor = True
        Me.btnProduto16.BordaRedonda = 10
        Me.btnProduto16.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto16.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto16.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto16.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto16.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto16.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto16.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto16.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto16.Imagem = Nothing
        Me.btnProduto16.Location = New System.Drawing.Point(274, 228)
        Me.btnProduto16.Name = "btnProduto16"
        Me.btnProduto16.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto16.TabIndex = 357
        Me.btnProduto16.TagBotao = Nothing
        Me.btnProduto16.TextoBotao = Nothing
        Me.btnProduto16.ToolTipBotao = Nothing
        '
        'btnProduto15
        '
        Me.btnProduto15.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto15.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto15.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto15.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto15.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto15.Appearance.Options.UseBackColor = True
        Me.btnProduto15.BordaRedonda = 10
        Me.btnProduto15.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto15.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto15.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto15.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto15.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto15.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto15.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto15.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto15.Imagem = Nothing
        Me.btnProduto15.Location = New System.Drawing.Point(190, 228)
        Me.btnProduto15.Name = "btnProduto15"
        Me.btnProduto15.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto15.TabIndex = 356
        Me.btnProduto15.TagBotao = Nothing
        Me.btnProduto15.TextoBotao = Nothing
        Me.btnProduto15.ToolTipBotao = Nothing
        '
        'btnProduto14
        '
        Me.btnProduto14.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto14.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto14.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto14.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto14.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto14.Appearance.Options.UseBackColor = True
        Me.btnProduto14.BordaRedonda = 10
        Me.btnProduto14.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto14.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto14.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto14.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto14.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto14.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto14.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto14.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto14.Imagem = Nothing
        Me.btnProduto14.Location = New System.Drawing.Point(106, 228)
        Me.btnProduto14.Name = "btnProduto14"
        Me.btnProduto14.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto14.TabIndex = 355
        Me.btnProduto14.TagBotao = Nothing
        Me.btnProduto14.TextoBotao = Nothing
        Me.btnProduto14.ToolTipBotao = Nothing
        '
        'btnProduto13
        '
        Me.btnProduto13.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto13.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto13.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto13.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto13.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto13.Appearance.Options.UseBackColor = True
        Me.btnProduto13.BordaRedonda = 10
        Me.btnProduto13.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto13.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto13.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto13.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto13.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto13.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto13.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto13.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto13.Imagem = Nothing
        Me.btnProduto13.Location = New System.Drawing.Point(22, 228)
        Me.btnProduto13.Name = "btnProduto13"
        Me.btnProduto13.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto13.TabIndex = 354
        Me.btnProduto13.TagBotao = Nothing
        Me.btnProduto13.TextoBotao = Nothing
        Me.btnProduto13.ToolTipBotao = Nothing
        '
        'btnProduto12
        '
        Me.btnProduto12.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto12.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto12.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto12.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto12.Appearance.Options.UseBackColor = True
        Me.btnProduto12.BordaRedonda = 10
        Me.btnProduto12.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto12.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto12.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto12.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto12.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto12.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto12.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto12.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto12.Imagem = Nothing
        Me.btnProduto12.Location = New System.Drawing.Point(442, 158)
        Me.btnProduto12.Name = "btnProduto12"
        Me.btnProduto12.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto12.TabIndex = 353
        Me.btnProduto12.TagBotao = Nothing
        Me.btnProduto12.TextoBotao = Nothing
        Me.btnProduto12.ToolTipBotao = Nothing
        '
        'btnProduto11
        '
        Me.btnProduto11.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto11.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto11.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto11.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto11.Appearance.Options.UseBackColor = True
        Me.btnProduto11.BordaRedonda = 10
        Me.btnProduto11.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto11.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto11.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto11.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto11.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto11.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto11.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto11.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto11.Imagem = Nothing
        Me.btnProduto11.Location = New System.Drawing.Point(358, 158)
        Me.btnProduto11.Name = "btnProduto11"
        Me.btnProduto11.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto11.TabIndex = 352
        Me.btnProduto11.TagBotao = Nothing
        Me.btnProduto11.TextoBotao = Nothing
        Me.btnProduto11.ToolTipBotao = Nothing
        '
        'btnProduto10
        '
        Me.btnProduto10.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto10.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto10.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto10.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto10.Appearance.Options.UseBackColor = True
        Me.btnProduto10.BordaRedonda = 10
        Me.btnProduto10.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto10.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto10.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto10.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto10.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto10.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto10.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto10.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto10.Imagem = Nothing
        Me.btnProduto10.Location = New System.Drawing.Point(274, 158)
        Me.btnProduto10.Name = "btnProduto10"
        Me.btnProduto10.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto10.TabIndex = 351
        Me.btnProduto10.TagBotao = Nothing
        Me.btnProduto10.TextoBotao = Nothing
        Me.btnProduto10.ToolTipBotao = Nothing
        '
        'btnProduto9
        '
        Me.btnProduto9.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto9.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto9.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto9.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto9.Appearance.Options.UseBackColor = True
        Me.btnProduto9.BordaRedonda = 10
        Me.btnProduto9.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto9.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto9.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto9.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto9.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto9.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto9.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto9.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto9.Imagem = Nothing
        Me.btnProduto9.Location = New System.Drawing.Point(190, 158)
        Me.btnProduto9.Name = "btnProduto9"
        Me.btnProduto9.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto9.TabIndex = 350
        Me.btnProduto9.TagBotao = Nothing
        Me.btnProduto9.TextoBotao = Nothing
        Me.btnProduto9.ToolTipBotao = Nothing
        '
        'btnProduto8
        '
        Me.btnProduto8.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto8.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto8.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto8.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto8.Appearance.Options.UseBackColor = True
        Me.btnProduto8.BordaRedonda = 10
        Me.btnProduto8.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto8.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto8.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto8.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto8.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto8.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto8.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto8.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto8.Imagem = Nothing
        Me.btnProduto8.Location = New System.Drawing.Point(106, 158)
        Me.btnProduto8.Name = "btnProduto8"
        Me.btnProduto8.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto8.TabIndex = 349
        Me.btnProduto8.TagBotao = Nothing
        Me.btnProduto8.TextoBotao = Nothing
        Me.btnProduto8.ToolTipBotao = Nothing
        '
        'btnProduto7
        '
        Me.btnProduto7.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto7.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto7.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto7.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto7.Appearance.Options.UseBackColor = True
        Me.btnProduto7.BordaRedonda = 10
        Me.btnProduto7.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto7.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto7.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto7.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto7.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto7.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto7.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto7.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto7.Imagem = Nothing
        Me.btnProduto7.Location = New System.Drawing.Point(22, 158)
        Me.btnProduto7.Name = "btnProduto7"
        Me.btnProduto7.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto7.TabIndex = 348
        Me.btnProduto7.TagBotao = Nothing
        Me.btnProduto7.TextoBotao = Nothing
        Me.btnProduto7.ToolTipBotao = Nothing
        '
        'btnProduto6
        '
        Me.btnProduto6.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto6.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto6.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto6.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto6.Appearance.Options.UseBackColor = True
        Me.btnProduto6.BordaRedonda = 10
        Me.btnProduto6.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto6.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto6.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto6.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto6.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto6.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto6.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto6.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto6.Imagem = Nothing
        Me.btnProduto6.Location = New System.Drawing.Point(442, 86)
        Me.btnProduto6.Name = "btnProduto6"
        Me.btnProduto6.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto6.TabIndex = 347
        Me.btnProduto6.TagBotao = Nothing
        Me.btnProduto6.TextoBotao = Nothing
        Me.btnProduto6.ToolTipBotao = Nothing
        '
        'btnProduto5
        '
        Me.btnProduto5.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto5.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto5.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto5.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto5.Appearance.Options.UseBackColor = True
        Me.btnProduto5.BordaRedonda = 10
        Me.btnProduto5.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto5.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto5.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto5.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto5.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto5.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto5.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto5.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto5.Imagem = Nothing
        Me.btnProduto5.Location = New System.Drawing.Point(358, 86)
        Me.btnProduto5.Name = "btnProduto5"
        Me.btnProduto5.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto5.TabIndex = 346
        Me.btnProduto5.TagBotao = Nothing
        Me.btnProduto5.TextoBotao = Nothing
        Me.btnProduto5.ToolTipBotao = Nothing
        '
        'btnProduto4
        '
        Me.btnProduto4.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto4.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto4.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto4.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto4.Appearance.Options.UseBackColor = True
        Me.btnProduto4.BordaRedonda = 10
        Me.btnProduto4.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto4.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto4.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto4.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto4.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto4.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto4.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto4.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto4.Imagem = Nothing
        Me.btnProduto4.Location = New System.Drawing.Point(274, 86)
        Me.btnProduto4.Name = "btnProduto4"
        Me.btnProduto4.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto4.TabIndex = 345
        Me.btnProduto4.TagBotao = Nothing
        Me.btnProduto4.TextoBotao = Nothing
        Me.btnProduto4.ToolTipBotao = Nothing
        '
        'btnProduto3
        '
        Me.btnProduto3.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto3.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto3.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto3.Appearance.Options.UseBackColor = True
        Me.btnProduto3.BordaRedonda = 10
        Me.btnProduto3.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto3.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto3.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto3.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto3.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto3.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto3.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto3.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto3.Imagem = Nothing
        Me.btnProduto3.Location = New System.Drawing.Point(190, 86)
        Me.btnProduto3.Name = "btnProduto3"
        Me.btnProduto3.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto3.TabIndex = 344
        Me.btnProduto3.TagBotao = Nothing
        Me.btnProduto3.TextoBotao = Nothing
        Me.btnProduto3.ToolTipBotao = Nothing
        '
        'btnProduto2
        '
        Me.btnProduto2.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto2.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto2.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto2.Appearance.Options.UseBackColor = True
        Me.btnProduto2.BordaRedonda = 10
        Me.btnProduto2.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto2.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto2.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto2.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto2.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto2.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto2.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto2.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto2.Imagem = Nothing
        Me.btnProduto2.Location = New System.Drawing.Point(106, 86)

    End Sub

End Class
