Partial Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Balcao_Touch))
        '
        'btnProduto11
        '
        Me.btnProduto11.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto11.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto11.Imagem = Nothing
        Me.btnProduto11.Location = New System.Drawing.Point(362, 217)
        Me.btnProduto11.Name = "btnProduto11"
        Me.btnProduto11.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto11.TabIndex = 501
        Me.btnProduto11.TagBotao = Nothing
        Me.btnProduto11.TextoBotao = Nothing
        Me.btnProduto11.ToolTipBotao = Nothing
        '
        'btnProduto12
        '
        Me.btnProduto12.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto12.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto12.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto12.Location = New System.Drawing.Point(446, 217)
        Me.btnProduto12.Name = "btnProduto12"
        Me.btnProduto12.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto12.TabIndex = 502
        Me.btnProduto12.TagBotao = Nothing
        Me.btnProduto12.TextoBotao = Nothing
        Me.btnProduto12.ToolTipBotao = Nothing
        '
        'btnProduto13
        '
        Me.btnProduto13.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto13.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto13.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto13.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto13.Location = New System.Drawing.Point(26, 288)
        Me.btnProduto13.Name = "btnProduto13"
        Me.btnProduto13.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto13.TabIndex = 503
        Me.btnProduto13.TagBotao = Nothing
        Me.btnProduto13.TextoBotao = Nothing
        Me.btnProduto13.ToolTipBotao = Nothing
        '
        'btnProduto14
        '
        Me.btnProduto14.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto14.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto14.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto14.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto14.Location = New System.Drawing.Point(110, 288)
        Me.btnProduto14.Name = "btnProduto14"
        Me.btnProduto14.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto14.TabIndex = 504
        Me.btnProduto14.TagBotao = Nothing
        Me.btnProduto14.TextoBotao = Nothing
        Me.btnProduto14.ToolTipBotao = Nothing
        '
        'btnProduto15
        '
        Me.btnProduto15.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto15.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto15.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto15.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto15.Location = New System.Drawing.Point(194, 288)
        Me.btnProduto15.Name = "btnProduto15"
        Me.btnProduto15.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto15.TabIndex = 505
        Me.btnProduto15.TagBotao = Nothing
        Me.btnProduto15.TextoBotao = Nothing
        Me.btnProduto15.ToolTipBotao = Nothing
        '
        'btnProduto16
        '
        Me.btnProduto16.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto16.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto16.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto16.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto16.Location = New System.Drawing.Point(278, 288)
        Me.btnProduto16.Name = "btnProduto16"
        Me.btnProduto16.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto16.TabIndex = 506
        Me.btnProduto16.TagBotao = Nothing
        Me.btnProduto16.TextoBotao = Nothing
        Me.btnProduto16.ToolTipBotao = Nothing
        '
        'btnProduto17
        '
        Me.btnProduto17.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto17.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto17.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto17.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto17.Location = New System.Drawing.Point(362, 288)
        Me.btnProduto17.Name = "btnProduto17"
        Me.btnProduto17.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto17.TabIndex = 507
        Me.btnProduto17.TagBotao = Nothing
        Me.btnProduto17.TextoBotao = Nothing
        Me.btnProduto17.ToolTipBotao = Nothing
        '
        'btnProduto18
        '
        Me.btnProduto18.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto18.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto18.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto18.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto18.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto18.Location = New System.Drawing.Point(446, 288)
        Me.btnProduto18.Name = "btnProduto18"
        Me.btnProduto18.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto18.TabIndex = 508
        Me.btnProduto18.TagBotao = Nothing
        Me.btnProduto18.TextoBotao = Nothing
        Me.btnProduto18.ToolTipBotao = Nothing
        '
        'btnProduto19
        '
        Me.btnProduto19.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto19.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto19.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto19.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto19.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto19.Location = New System.Drawing.Point(26, 360)
        Me.btnProduto19.Name = "btnProduto19"
        Me.btnProduto19.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto19.TabIndex = 509
        Me.btnProduto19.TagBotao = Nothing
        Me.btnProduto19.TextoBotao = Nothing
        Me.btnProduto19.ToolTipBotao = Nothing
        '
        'btnProduto20
        '
        Me.btnProduto20.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto20.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto20.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto20.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto20.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto20.Location = New System.Drawing.Point(110, 360)
        Me.btnProduto20.Name = "btnProduto20"
        Me.btnProduto20.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto20.TabIndex = 510
        Me.btnProduto20.TagBotao = Nothing
        Me.btnProduto20.TextoBotao = Nothing
        Me.btnProduto20.ToolTipBotao = Nothing
        '
        'btnProduto21
        '
        Me.btnProduto21.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto21.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto21.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto21.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto21.Location = New System.Drawing.Point(194, 360)
        Me.btnProduto21.Name = "btnProduto21"
        Me.btnProduto21.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto21.TabIndex = 511
        Me.btnProduto21.TagBotao = Nothing
        Me.btnProduto21.TextoBotao = Nothing
        Me.btnProduto21.ToolTipBotao = Nothing
        '
        'btnProduto22
        '
        Me.btnProduto22.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto22.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto22.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto22.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto22.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto22.Location = New System.Drawing.Point(278, 360)
        Me.btnProduto22.Name = "btnProduto22"
        Me.btnProduto22.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto22.TabIndex = 512
        Me.btnProduto22.TagBotao = Nothing
        Me.btnProduto22.TextoBotao = Nothing
        Me.btnProduto22.ToolTipBotao = Nothing
        '
        'btnProduto23
        '
        Me.btnProduto23.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto23.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto23.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto23.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto23.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto23.Location = New System.Drawing.Point(362, 360)
        Me.btnProduto23.Name = "btnProduto23"
        Me.btnProduto23.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto23.TabIndex = 513
        Me.btnProduto23.TagBotao = Nothing
        Me.btnProduto23.TextoBotao = Nothing
        Me.btnProduto23.ToolTipBotao = Nothing
        '
        'btnProduto24
        '
        Me.btnProduto24.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto24.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto24.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto24.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto24.Location = New System.Drawing.Point(446, 360)
        Me.btnProduto24.Name = "btnProduto24"
        Me.btnProduto24.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto24.TabIndex = 514
        Me.btnProduto24.TagBotao = Nothing
        Me.btnProduto24.TextoBotao = Nothing
        Me.btnProduto24.ToolTipBotao = Nothing
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.SimpleButton1)
        Me.Panel4.Controls.Add(Me.lblAtendenteRepique)
        Me.Panel4.Controls.Add(Me.txtEntregador)
        Me.Panel4.Controls.Add(Me.txtPedido)
        Me.Panel4.Controls.Add(Me.txtPromoter)
        Me.Panel4.Controls.Add(Me.ListaFinaliza)
        Me.Panel4.Controls.Add(Me.lblnPessoas)
        Me.Panel4.Controls.Add(Me.lblFecharOperador)
        Me.Panel4.Controls.Add(Me.txtSubgrupoSelect)
        Me.Panel4.Controls.Add(Me.txtContadorInteiros)
        Me.Panel4.Controls.Add(Me.txtEntregarMesa)
        Me.Panel4.Controls.Add(Me.ListaAgrupadas)
        Me.Panel4.Controls.Add(Me.lblTempoParado)
        Me.Panel4.Controls.Add(Me.txtTaxaEntrega)
        Me.Panel4.Location = New System.Drawing.Point(528, 210)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(56, 24)
        Me.Panel4.TabIndex = 227
        Me.Panel4.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SimpleButton1.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.SimpleButton1.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.SimpleButton1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.SimpleButton1.Appearance.Options.UseBackColor = True
        Me.SimpleButton1.Appearance.Options.UseBorderColor = True
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Appearance.Options.UseForeColor = True
        Me.SimpleButton1.Appearance.Options.UseTextOptions = True
        Me.SimpleButton1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.SimpleButton1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.SimpleButton1.Image = Global.TalraRel.My.Resources.Resources.MaisVendidos
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(3, 7)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(48, 64)
        Me.SimpleButton1.TabIndex = 593
        '
        'lblAtendenteRepique
        '
        Me.lblAtendenteRepique.ForeColor = System.Drawing.Color.Navy
        Me.lblAtendenteRepique.Location = New System.Drawing.Point(352, 42)
        Me.lblAtendenteRepique.Name = "lblAtendenteRepique"
        Me.lblAtendenteRepique.Size = New System.Drawing.Size(104, 23)
        Me.lblAtendenteRepique.TabIndex = 423
        Me.lblAtendenteRepique.Text = "lblAtendenteRepique"
        Me.lblAtendenteRepique.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAtendenteRepique.Visible = False
        '
        'txtEntregador
        '
        Me.txtEntregador.ForeColor = System.Drawing.Color.Navy
        Me.txtEntregador.Location = New System.Drawing.Point(152, 184)
        Me.txtEntregador.Name = "txtEntregador"
        Me.txtEntregador.Size = New System.Drawing.Size(104, 23)
        Me.txtEntregador.TabIndex = 422
        Me.txtEntregador.Text = "txtEntregador"
        Me.txtEntregador.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtEntregador.Visible = False
        '
        'txtPedido
        '
        Me.txtPedido.ForeColor = System.Drawing.Color.Navy
        Me.txtPedido.Location = New System.Drawing.Point(152, 152)
        Me.txtPedido.Name = "txtPedido"
        Me.txtPedido.Size = New System.Drawing.Size(104, 23)
        Me.txtPedido.TabIndex = 421
        Me.txtPedido.Text = "txtPedido"
        Me.txtPedido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtPedido.Visible = False
        '
        'txtPromoter
        '
        Me.txtPromoter.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoter.Location = New System.Drawing.Point(16, 192)
        Me.txtPromoter.Name = "txtPromoter"
        Me.txtPromoter.Size = New System.Drawing.Size(104, 23)
        Me.txtPromoter.TabIndex = 419
        Me.txtPromoter.Text = "txtPromoter"
        Me.txtPromoter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtPromoter.Visible = False
        '
        'ListaFinaliza
        '
        Me.ListaFinaliza.BackColor = System.Drawing.Color.LightCyan
        Me.ListaFinaliza.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaFinaliza.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Coluna1})
        Me.ListaFinaliza.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaFinaliza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListaFinaliza.FullRowSelect = True
        Me.ListaFinaliza.GridLines = True
        Me.ListaFinaliza.HideSelection = False
        Me.ListaFinaliza.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaFinaliza.Location = New System.Drawing.Point(128, 104)
        Me.ListaFinaliza.MultiSelect = False
        Me.ListaFinaliza.Name = "ListaFinaliza"
        Me.ListaFinaliza.Size = New System.Drawing.Size(88, 32)
        Me.ListaFinaliza.TabIndex = 233
        Me.ListaFinaliza.UseCompatibleStateImageBehavior = False
        Me.ListaFinaliza.View = System.Windows.Forms.View.Details
        Me.ListaFinaliza.Visible = False
        '
        'Coluna1
        '
        Me.Coluna1.Text = "Mesas"
        Me.Coluna1.Width = 80
        '
        'lblnPessoas
        '
        Me.lblnPessoas.ForeColor = System.Drawing.Color.Navy
        Me.lblnPessoas.Location = New System.Drawing.Point(16, 112)
        Me.lblnPessoas.Name = "lblnPessoas"
        Me.lblnPessoas.Size = New System.Drawing.Size(104, 23)
        Me.lblnPessoas.TabIndex = 231
        Me.lblnPessoas.Text = "lblnPessoas"
        Me.lblnPessoas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblnPessoas.Visible = False
        '
        'lblFecharOperador
        '
        Me.lblFecharOperador.ForeColor = System.Drawing.Color.Navy
        Me.lblFecharOperador.Location = New System.Drawing.Point(240, 72)
        Me.lblFecharOperador.Name = "lblFecharOperador"
        Me.lblFecharOperador.Size = New System.Drawing.Size(104, 23)
        Me.lblFecharOperador.TabIndex = 230
        Me.lblFecharOperador.Text = "lblFecharOperador"
        Me.lblFecharOperador.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFecharOperador.Visible = False
        '
        'txtSubgrupoSelect
        '
        Me.txtSubgrupoSelect.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupoSelect.Location = New System.Drawing.Point(112, 72)
        Me.txtSubgrupoSelect.Name = "txtSubgrupoSelect"
        Me.txtSubgrupoSelect.Size = New System.Drawing.Size(104, 23)
        Me.txtSubgrupoSelect.TabIndex = 229
        Me.txtSubgrupoSelect.Text = "txtSubgrupoSelect"
        Me.txtSubgrupoSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtSubgrupoSelect.Visible = False
        '
        'txtContadorInteiros
        '
        Me.txtContadorInteiros.ForeColor = System.Drawing.Color.Navy
        Me.txtContadorInteiros.Location = New System.Drawing.Point(112, 40)
        Me.txtContadorInteiros.Name = "txtContadorInteiros"
        Me.txtContadorInteiros.Size = New System.Drawing.Size(104, 23)
        Me.txtContadorInteiros.TabIndex = 228
        Me.txtContadorInteiros.Text = "txtContadorInteiros"
        Me.txtContadorInteiros.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtContadorInteiros.Visible = False
        '
        'txtEntregarMesa
        '
        Me.txtEntregarMesa.ForeColor = System.Drawing.Color.Navy
        Me.txtEntregarMesa.Location = New System.Drawing.Point(8, 40)
        Me.txtEntregarMesa.Name = "txtEntregarMesa"
        Me.txtEntregarMesa.Size = New System.Drawing.Size(96, 23)
        Me.txtEntregarMesa.TabIndex = 225
        Me.txtEntregarMesa.Text = "txtEntregarMesa"
        Me.txtEntregarMesa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtEntregarMesa.Visible = False
        '
        'ListaAgrupadas
        '
        Me.ListaAgrupadas.BackColor = System.Drawing.Color.LightCyan
        Me.ListaAgrupadas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaAgrupadas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_Cartao, Me.Col_CodigoCliente, Me.Col_NomeCliente, Me.Col_Limite, Me.Col_Consumacao, Me.Col_DifConsumacao, Me.Col_Sexo, Me.Col_VIP})
        Me.ListaAgrupadas.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaAgrupadas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListaAgrupadas.FullRowSelect = True
        Me.ListaAgrupadas.GridLines = True
        Me.ListaAgrupadas.HideSelection = False
        Me.ListaAgrupadas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaAgrupadas.Location = New System.Drawing.Point(15, 67)
        Me.ListaAgrupadas.MultiSelect = False
        Me.ListaAgrupadas.Name = "ListaAgrupadas"
        Me.ListaAgrupadas.Size = New System.Drawing.Size(88, 32)
        Me.ListaAgrupadas.TabIndex = 226
        Me.ListaAgrupadas.UseCompatibleStateImageBehavior = False
        Me.ListaAgrupadas.View = System.Windows.Forms.View.Details
        Me.ListaAgrupadas.Visible = False
        '
        'Col_Cartao
        '
        Me.Col_Cartao.Text = "Cartão"
        Me.Col_Cartao.Width = 10
        '
        'Col_CodigoCliente
        '
        Me.Col_CodigoCliente.Text = "Código Cliente"
        Me.Col_CodigoCliente.Width = 10
        '
        'Col_NomeCliente
        '
        Me.Col_NomeCliente.Text = "Nome Cliente"
        Me.Col_NomeCliente.Width = 10
        '
        'Col_Limite
        '
        Me.Col_Limite.Text = "Limite"
        Me.Col_Limite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Limite.Width = 10
        '
        'Col_Consumacao
        '
        Me.Col_Consumacao.Text = "Consumação"
        Me.Col_Consumacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Consumacao.Width = 10
        '
        'Col_DifConsumacao
        '
        Me.Col_DifConsumacao.Text = "Diferença Consumação"
        Me.Col_DifConsumacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_DifConsumacao.Width = 10
        '
        'Col_Sexo
        '
        Me.Col_Sexo.Text = "Sexo"
        Me.Col_Sexo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Sexo.Width = 10
        '
        'Col_VIP
        '
        Me.Col_VIP.Text = "VIP"
        Me.Col_VIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_VIP.Width = 10
        '
        'lblTempoParado
        '
        Me.lblTempoParado.ForeColor = System.Drawing.Color.Navy
        Me.lblTempoParado.Location = New System.Drawing.Point(232, 40)
        Me.lblTempoParado.Name = "lblTempoParado"
        Me.lblTempoParado.Size = New System.Drawing.Size(96, 23)
        Me.lblTempoParado.TabIndex = 228
        Me.lblTempoParado.Text = "lblTempoParado"
        Me.lblTempoParado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.BackColor = System.Drawing.Color.Transparent
        Me.txtTaxaEntrega.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaEntrega.ForeColor = System.Drawing.Color.LavenderBlush
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(-8, 0)
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(56, 22)
        Me.txtTaxaEntrega.TabIndex = 252
        Me.txtTaxaEntrega.Text = "0,00"
        Me.txtTaxaEntrega.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Panel3.Controls.Add(Me.lblTotal)
        Me.Panel3.Controls.Add(Me.txtTotal)
        Me.Panel3.Controls.Add(Me.lblSubtotal)
        Me.Panel3.Controls.Add(Me.txtDesconto)
        Me.Panel3.Controls.Add(Me.lblDesconto)
        Me.Panel3.Controls.Add(Me.lblServico)
        Me.Panel3.Controls.Add(Me.txtServico)
        Me.Panel3.Controls.Add(Me.txtSubtotal2)
        Me.Panel3.Controls.Add(Me.txtSubtotal)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(0, 580)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(410, 142)
        Me.Panel3.TabIndex = 230
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.lblTotal.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTotal.Location = New System.Drawing.Point(6, 89)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(222, 48)
        Me.lblTotal.TabIndex = 252
        Me.lblTotal.Text = " Total"
        '
        'txtTotal
        '
        Me.txtTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotal.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.txtTotal.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.txtTotal.Appearance.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTotal.Location = New System.Drawing.Point(131, 89)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(273, 48)
        Me.txtTotal.TabIndex = 253
        Me.txtTotal.Text = "0,00"
        '
        'lblSubtotal
        '
        Me.lblSubtotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSubtotal.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubtotal.ForeColor = System.Drawing.Color.LavenderBlush
        Me.lblSubtotal.Location = New System.Drawing.Point(12, 8)
        Me.lblSubtotal.Name = "lblSubtotal"
        Me.lblSubtotal.Size = New System.Drawing.Size(100, 23)
        Me.lblSubtotal.TabIndex = 244
        Me.lblSubtotal.Text = "Subtotal"
        '
        'txtDesconto
        '
        Me.txtDesconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDesconto.BackColor = System.Drawing.Color.Transparent
        Me.txtDesconto.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtDesconto.ForeColor = System.Drawing.Color.Yellow
        Me.txtDesconto.Location = New System.Drawing.Point(311, 60)
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDesconto.Size = New System.Drawing.Size(96, 22)
        Me.txtDesconto.TabIndex = 247
        Me.txtDesconto.Text = "0,00"
        '
        'lblDesconto
        '
        Me.lblDesconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDesconto.BackColor = System.Drawing.Color.Transparent
        Me.lblDesconto.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lblDesconto.ForeColor = System.Drawing.Color.Yellow
        Me.lblDesconto.Location = New System.Drawing.Point(12, 60)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Size = New System.Drawing.Size(146, 23)
        Me.lblDesconto.TabIndex = 246
        Me.lblDesconto.Text = "Desconto"
        '
        'lblServico
        '
        Me.lblServico.BackColor = System.Drawing.Color.Transparent
        Me.lblServico.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServico.ForeColor = System.Drawing.Color.LavenderBlush
        Me.lblServico.Location = New System.Drawing.Point(12, 33)
        Me.lblServico.Name = "lblServico"
        Me.lblServico.Size = New System.Drawing.Size(150, 23)
        Me.lblServico.TabIndex = 250
        Me.lblServico.Text = "Servico"
        Me.lblServico.Visible = False
        '
        'txtServico
        '
        Me.txtServico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtServico.BackColor = System.Drawing.Color.Transparent
        Me.txtServico.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServico.ForeColor = System.Drawing.Color.LavenderBlush
        Me.txtServico.Location = New System.Drawing.Point(311, 33)
        Me.txtServico.Name = "txtServico"
        Me.txtServico.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtServico.Size = New System.Drawing.Size(96, 22)
        Me.txtServico.TabIndex = 251
        Me.txtServico.Text = "0,00"
        Me.txtServico.Visible = False
        '
        'txtSubtotal2
        '
        Me.txtSubtotal2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubtotal2.BackColor = System.Drawing.Color.Transparent
        Me.txtSubtotal2.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubtotal2.ForeColor = System.Drawing.Color.LavenderBlush
        Me.txtSubtotal2.Location = New System.Drawing.Point(310, 9)
        Me.txtSubtotal2.Name = "txtSubtotal2"
        Me.txtSubtotal2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSubtotal2.Size = New System.Drawing.Size(97, 22)
        Me.txtSubtotal2.TabIndex = 254
        Me.txtSubtotal2.Text = "0,00"
        Me.txtSubtotal2.Visible = False
        '
        'txtSubtotal
        '
        Me.txtSubtotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubtotal.BackColor = System.Drawing.Color.Transparent
        Me.txtSubtotal.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubtotal.ForeColor = System.Drawing.Color.LavenderBlush
        Me.txtSubtotal.Location = New System.Drawing.Point(312, 8)
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSubtotal.Size = New System.Drawing.Size(96, 22)
        Me.txtSubtotal.TabIndex = 245
        Me.txtSubtotal.Text = "0,00"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "teste.jpg")
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(410, 0)
        Me.Panel2.TabIndex = 55
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.LavenderBlush
        Me.Label5.Location = New System.Drawing.Point(157, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(160, 27)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "1.000.000,00"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.LavenderBlush
        Me.Label6.Location = New System.Drawing.Point(8, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 27)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Total"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(221, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(96, 22)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "1,00"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Yellow
        Me.Label4.Location = New System.Drawing.Point(8, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Desconto"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.LavenderBlush
        Me.Label2.Location = New System.Drawing.Point(221, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(96, 22)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "10,00"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.LavenderBlush
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
    End Sub

End Class
