Partial Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'btnGrupo5
        '
        Me.btnGrupo5.Location = New System.Drawing.Point(362, 605)
        Me.btnGrupo5.Name = "btnGrupo5"
        Me.btnGrupo5.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo5.TabIndex = 543
        Me.btnGrupo5.TagBotao = Nothing
        Me.btnGrupo5.TextoBotao = Nothing
        Me.btnGrupo5.ToolTipBotao = Nothing
        '
        'btnGrupo4
        '
        Me.btnGrupo4.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnGrupo4.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnGrupo4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupo4.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo4.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo4.Appearance.Options.UseBackColor = True
        Me.btnGrupo4.BordaRedonda = 10
        Me.btnGrupo4.BotaoCorFundo1 = System.Drawing.Color.Chocolate
        Me.btnGrupo4.BotaoCorFundo2 = System.Drawing.Color.Khaki
        Me.btnGrupo4.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnGrupo4.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnGrupo4.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnGrupo4.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnGrupo4.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupo4.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnGrupo4.Imagem = Nothing
        Me.btnGrupo4.Location = New System.Drawing.Point(278, 605)
        Me.btnGrupo4.Name = "btnGrupo4"
        Me.btnGrupo4.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo4.TabIndex = 542
        Me.btnGrupo4.TagBotao = Nothing
        Me.btnGrupo4.TextoBotao = Nothing
        Me.btnGrupo4.ToolTipBotao = Nothing
        '
        'btnGrupo3
        '
        Me.btnGrupo3.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnGrupo3.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnGrupo3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupo3.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo3.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo3.Appearance.Options.UseBackColor = True
        Me.btnGrupo3.BordaRedonda = 10
        Me.btnGrupo3.BotaoCorFundo1 = System.Drawing.Color.Chocolate
        Me.btnGrupo3.BotaoCorFundo2 = System.Drawing.Color.Khaki
        Me.btnGrupo3.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnGrupo3.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnGrupo3.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnGrupo3.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnGrupo3.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupo3.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnGrupo3.Imagem = Nothing
        Me.btnGrupo3.Location = New System.Drawing.Point(194, 605)
        Me.btnGrupo3.Name = "btnGrupo3"
        Me.btnGrupo3.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo3.TabIndex = 541
        Me.btnGrupo3.TagBotao = Nothing
        Me.btnGrupo3.TextoBotao = Nothing
        Me.btnGrupo3.ToolTipBotao = Nothing
        '
        'btnGrupo2
        '
        Me.btnGrupo2.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnGrupo2.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnGrupo2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupo2.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo2.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo2.Appearance.Options.UseBackColor = True
        Me.btnGrupo2.BordaRedonda = 10
        Me.btnGrupo2.BotaoCorFundo1 = System.Drawing.Color.Chocolate
        Me.btnGrupo2.BotaoCorFundo2 = System.Drawing.Color.Khaki
        Me.btnGrupo2.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnGrupo2.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnGrupo2.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnGrupo2.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnGrupo2.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupo2.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnGrupo2.Imagem = Nothing
        Me.btnGrupo2.Location = New System.Drawing.Point(110, 605)
        Me.btnGrupo2.Name = "btnGrupo2"
        Me.btnGrupo2.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo2.TabIndex = 540
        Me.btnGrupo2.TagBotao = Nothing
        Me.btnGrupo2.TextoBotao = Nothing
        Me.btnGrupo2.ToolTipBotao = Nothing
        '
        'btnGrupo1
        '
        Me.btnGrupo1.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnGrupo1.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnGrupo1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupo1.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo1.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo1.Appearance.Options.UseBackColor = True
        Me.btnGrupo1.BordaRedonda = 10
        Me.btnGrupo1.BotaoCorFundo1 = System.Drawing.Color.Chocolate
        Me.btnGrupo1.BotaoCorFundo2 = System.Drawing.Color.Khaki
        Me.btnGrupo1.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnGrupo1.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnGrupo1.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnGrupo1.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnGrupo1.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupo1.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnGrupo1.Imagem = Nothing
        Me.btnGrupo1.Location = New System.Drawing.Point(26, 605)
        Me.btnGrupo1.Name = "btnGrupo1"
        Me.btnGrupo1.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo1.TabIndex = 539
        Me.btnGrupo1.TagBotao = Nothing
        Me.btnGrupo1.TextoBotao = Nothing
        Me.btnGrupo1.ToolTipBotao = Nothing
        '
        'btnProduto
        '
        Me.btnProduto.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnProduto.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnProduto.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnProduto.Appearance.Options.UseBackColor = True
        Me.btnProduto.Appearance.Options.UseBorderColor = True
        Me.btnProduto.Appearance.Options.UseFont = True
        Me.btnProduto.Appearance.Options.UseForeColor = True
        Me.btnProduto.Appearance.Options.UseTextOptions = True
        Me.btnProduto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnProduto.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnProduto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnProduto.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnProduto.Location = New System.Drawing.Point(352, 360)
        Me.btnProduto.Name = "btnProduto"
        Me.btnProduto.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto.TabIndex = 538
        Me.btnProduto.Text = "Nome do Produto"
        '
        'btnNumero0
        '
        Me.btnNumero0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNumero0.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnNumero0.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnNumero0.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnNumero0.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
        Me.btnNumero0.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNumero0.Appearance.Options.UseBackColor = True
        Me.btnNumero0.Appearance.Options.UseBorderColor = True
        Me.btnNumero0.Appearance.Options.UseFont = True
        Me.btnNumero0.Appearance.Options.UseForeColor = True
        Me.btnNumero0.Appearance.Options.UseTextOptions = True
        Me.btnNumero0.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnNumero0.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnNumero0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNumero0.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNumero0.Location = New System.Drawing.Point(264, 360)
        Me.btnNumero0.Name = "btnNumero0"
        Me.btnNumero0.Size = New System.Drawing.Size(80, 64)
        Me.btnNumero0.TabIndex = 537
        Me.btnNumero0.Text = "0"
        '
        'btnCodigoApaga
        '
        Me.btnCodigoApaga.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCodigoApaga.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnCodigoApaga.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnCodigoApaga.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCodigoApaga.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCodigoApaga.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnCodigoApaga.Appearance.Options.UseBackColor = True
        Me.btnCodigoApaga.Appearance.Options.UseBorderColor = True
        Me.btnCodigoApaga.Appearance.Options.UseFont = True
        Me.btnCodigoApaga.Appearance.Options.UseForeColor = True
        Me.btnCodigoApaga.Appearance.Options.UseTextOptions = True
        Me.btnCodigoApaga.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnCodigoApaga.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnCodigoApaga.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnCodigoApaga.Image = Global.TalraRel.My.Resources.Resources.cancelaitem
        Me.btnCodigoApaga.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCodigoApaga.Location = New System.Drawing.Point(176, 360)
        Me.btnCodigoApaga.Name = "btnCodigoApaga"
        Me.btnCodigoApaga.Size = New System.Drawing.Size(80, 64)
        Me.btnCodigoApaga.TabIndex = 536
        Me.btnCodigoApaga.Text = "Código"
        '
        'btnNumero3
        '
        Me.btnNumero3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNumero3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnNumero3.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnNumero3.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnNumero3.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
        Me.btnNumero3.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNumero3.Appearance.Options.UseBackColor = True
        Me.btnNumero3.Appearance.Options.UseBorderColor = True
        Me.btnNumero3.Appearance.Options.UseFont = True
        Me.btnNumero3.Appearance.Options.UseForeColor = True
        Me.btnNumero3.Appearance.Options.UseTextOptions = True
        Me.btnNumero3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnNumero3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnNumero3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNumero3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNumero3.Location = New System.Drawing.Point(352, 288)
        Me.btnNumero3.Name = "btnNumero3"
        Me.btnNumero3.Size = New System.Drawing.Size(80, 64)
        Me.btnNumero3.TabIndex = 535
        Me.btnNumero3.Text = "3"
        '
        'btnNumero2
        '
        Me.btnNumero2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNumero2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnNumero2.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnNumero2.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnNumero2.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
        Me.btnNumero2.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNumero2.Appearance.Options.UseBackColor = True
        Me.btnNumero2.Appearance.Options.UseBorderColor = True
        Me.btnNumero2.Appearance.Options.UseFont = True
        Me.btnNumero2.Appearance.Options.UseForeColor = True
        Me.btnNumero2.Appearance.Options.UseTextOptions = True
        Me.btnNumero2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnNumero2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnNumero2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNumero2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNumero2.Location = New System.Drawing.Point(264, 288)
        Me.btnNumero2.Name = "btnNumero2"
        Me.btnNumero2.Size = New System.Drawing.Size(80, 64)
        Me.btnNumero2.TabIndex = 534
        Me.btnNumero2.Text = "2"
        '
        'btnNumero1
        '
        Me.btnNumero1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNumero1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnNumero1.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnNumero1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnNumero1.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
        Me.btnNumero1.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNumero1.Appearance.Options.UseBackColor = True
        Me.btnNumero1.Appearance.Options.UseBorderColor = True
        Me.btnNumero1.Appearance.Options.UseFont = True
        Me.btnNumero1.Appearance.Options.UseForeColor = True
        Me.btnNumero1.Appearance.Options.UseTextOptions = True
        Me.btnNumero1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnNumero1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnNumero1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNumero1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNumero1.Location = New System.Drawing.Point(176, 288)
        Me.btnNumero1.Name = "btnNumero1"
        Me.btnNumero1.Size = New System.Drawing.Size(80, 64)
        Me.btnNumero1.TabIndex = 533
        Me.btnNumero1.Text = "1"
        '
        'btnNumero6
        '
        Me.btnNumero6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNumero6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnNumero6.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnNumero6.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnNumero6.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
        Me.btnNumero6.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNumero6.Appearance.Options.UseBackColor = True
        Me.btnNumero6.Appearance.Options.UseBorderColor = True
        Me.btnNumero6.Appearance.Options.UseFont = True
        Me.btnNumero6.Appearance.Options.UseForeColor = True
        Me.btnNumero6.Appearance.Options.UseTextOptions = True
        Me.btnNumero6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnNumero6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnNumero6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNumero6.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNumero6.Location = New System.Drawing.Point(352, 217)
        Me.btnNumero6.Name = "btnNumero6"
        Me.btnNumero6.Size = New System.Drawing.Size(80, 64)
        Me.btnNumero6.TabIndex = 532
        Me.btnNumero6.Text = "6"
        '
        'btnNumero5
        '
        Me.btnNumero5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNumero5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnNumero5.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnNumero5.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnNumero5.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
        Me.btnNumero5.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNumero5.Appearance.Options.UseBackColor = True
        Me.btnNumero5.Appearance.Options.UseBorderColor = True
        Me.btnNumero5.Appearance.Options.UseFont = True
        Me.btnNumero5.Appearance.Options.UseForeColor = True
        Me.btnNumero5.Appearance.Options.UseTextOptions = True
        Me.btnNumero5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnNumero5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnNumero5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNumero5.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNumero5.Location = New System.Drawing.Point(264, 217)
        Me.btnNumero5.Name = "btnNumero5"
        Me.btnNumero5.Size = New System.Drawing.Size(80, 64)
        Me.btnNumero5.TabIndex = 531
        Me.btnNumero5.Text = "5"
        '
        'btnNumero4
        '
        Me.btnNumero4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNumero4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnNumero4.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnNumero4.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnNumero4.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
        Me.btnNumero4.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNumero4.Appearance.Options.UseBackColor = True
        Me.btnNumero4.Appearance.Options.UseBorderColor = True
        Me.btnNumero4.Appearance.Options.UseFont = True
        Me.btnNumero4.Appearance.Options.UseForeColor = True
        Me.btnNumero4.Appearance.Options.UseTextOptions = True
        Me.btnNumero4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnNumero4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnNumero4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNumero4.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNumero4.Location = New System.Drawing.Point(176, 217)
        Me.btnNumero4.Name = "btnNumero4"
        Me.btnNumero4.Size = New System.Drawing.Size(80, 64)
        Me.btnNumero4.TabIndex = 530
        Me.btnNumero4.Text = "4"
        '
        'btnNumero9
        '
        Me.btnNumero9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNumero9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnNumero9.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnNumero9.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnNumero9.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
        Me.btnNumero9.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNumero9.Appearance.Options.UseBackColor = True
        Me.btnNumero9.Appearance.Options.UseBorderColor = True
        Me.btnNumero9.Appearance.Options.UseFont = True
        Me.btnNumero9.Appearance.Options.UseForeColor = True
        Me.btnNumero9.Appearance.Options.UseTextOptions = True
        Me.btnNumero9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnNumero9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnNumero9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNumero9.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNumero9.Location = New System.Drawing.Point(352, 144)
        Me.btnNumero9.Name = "btnNumero9"
        Me.btnNumero9.Size = New System.Drawing.Size(80, 64)
        Me.btnNumero9.TabIndex = 529
        Me.btnNumero9.Text = "9"
        '
        'btnNumero8
        '
        Me.btnNumero8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNumero8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnNumero8.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnNumero8.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnNumero8.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
        Me.btnNumero8.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNumero8.Appearance.Options.UseBackColor = True
        Me.btnNumero8.Appearance.Options.UseBorderColor = True
        Me.btnNumero8.Appearance.Options.UseFont = True
        Me.btnNumero8.Appearance.Options.UseForeColor = True
        Me.btnNumero8.Appearance.Options.UseTextOptions = True
        Me.btnNumero8.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnNumero8.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnNumero8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNumero8.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNumero8.Location = New System.Drawing.Point(264, 144)
        Me.btnNumero8.Name = "btnNumero8"
        Me.btnNumero8.Size = New System.Drawing.Size(80, 64)
        Me.btnNumero8.TabIndex = 528
        Me.btnNumero8.Text = "8"
        '
        'btnNumero7
        '
        Me.btnNumero7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNumero7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnNumero7.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnNumero7.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnNumero7.Appearance.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold)
        Me.btnNumero7.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNumero7.Appearance.Options.UseBackColor = True
        Me.btnNumero7.Appearance.Options.UseBorderColor = True
        Me.btnNumero7.Appearance.Options.UseFont = True
        Me.btnNumero7.Appearance.Options.UseForeColor = True
        Me.btnNumero7.Appearance.Options.UseTextOptions = True
        Me.btnNumero7.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnNumero7.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnNumero7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnNumero7.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNumero7.Location = New System.Drawing.Point(176, 144)
        Me.btnNumero7.Name = "btnNumero7"
        Me.btnNumero7.Size = New System.Drawing.Size(80, 64)
        Me.btnNumero7.TabIndex = 527
        Me.btnNumero7.Text = "7"
        '
        'btnProduto1
        '
        Me.btnProduto1.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto1.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto1.Appearance.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnProduto1.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto1.Appearance.Options.UseBackColor = True
        Me.btnProduto1.BordaRedonda = 10
        Me.btnProduto1.BotaoCorFundo1 = System.Drawing.Color.RoyalBlue
        Me.btnProduto1.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto1.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto1.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto1.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto1.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto1.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto1.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto1.Imagem = Nothing
        Me.btnProduto1.Location = New System.Drawing.Point(26, 144)
        Me.btnProduto1.Name = "btnProduto1"
        Me.btnProduto1.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto1.TabIndex = 491
        Me.btnProduto1.TagBotao = Nothing
        Me.btnProduto1.TextoBotao = Nothing
        Me.btnProduto1.ToolTipBotao = Nothing
        '
        'btnProduto2
        '
        Me.btnProduto2.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto2.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto2.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto2.Location = New System.Drawing.Point(110, 144)
        Me.btnProduto2.Name = "btnProduto2"
        Me.btnProduto2.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto2.TabIndex = 492
        Me.btnProduto2.TagBotao = Nothing
        Me.btnProduto2.TextoBotao = Nothing
        Me.btnProduto2.ToolTipBotao = Nothing
        '
        'btnProduto3
        '
        Me.btnProduto3.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto3.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto3.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto3.Location = New System.Drawing.Point(194, 144)
        Me.btnProduto3.Name = "btnProduto3"
        Me.btnProduto3.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto3.TabIndex = 493
        Me.btnProduto3.TagBotao = Nothing
        Me.btnProduto3.TextoBotao = Nothing
        Me.btnProduto3.ToolTipBotao = Nothing
        '
        'btnProduto4
        '
        Me.btnProduto4.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto4.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto4.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto4.Location = New System.Drawing.Point(278, 144)
        Me.btnProduto4.Name = "btnProduto4"
        Me.btnProduto4.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto4.TabIndex = 494
        Me.btnProduto4.TagBotao = Nothing
        Me.btnProduto4.TextoBotao = Nothing
        Me.btnProduto4.ToolTipBotao = Nothing
        '
        'btnProduto5
        '
        Me.btnProduto5.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto5.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto5.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto5.Location = New System.Drawing.Point(362, 144)
        Me.btnProduto5.Name = "btnProduto5"
        Me.btnProduto5.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto5.TabIndex = 495
        Me.btnProduto5.TagBotao = Nothing
        Me.btnProduto5.TextoBotao = Nothing
        Me.btnProduto5.ToolTipBotao = Nothing
        '
        'btnProduto6
        '
        Me.btnProduto6.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto6.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto6.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto6.Location = New System.Drawing.Point(446, 144)
        Me.btnProduto6.Name = "btnProduto6"
        Me.btnProduto6.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto6.TabIndex = 496
        Me.btnProduto6.TagBotao = Nothing
        Me.btnProduto6.TextoBotao = Nothing
        Me.btnProduto6.ToolTipBotao = Nothing
        '
        'btnProduto7
        '
        Me.btnProduto7.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto7.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto7.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto7.Appearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnProduto7.Appearance.Options.UseBackColor = True
        Me.btnProduto7.Appearance.Options.UseBorderColor = True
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
        Me.btnProduto7.Location = New System.Drawing.Point(26, 217)
        Me.btnProduto7.Name = "btnProduto7"
        Me.btnProduto7.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto7.TabIndex = 497
        Me.btnProduto7.TagBotao = Nothing
        Me.btnProduto7.TextoBotao = Nothing
        Me.btnProduto7.ToolTipBotao = Nothing
        '
        'btnProduto8
        '
        Me.btnProduto8.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto8.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto8.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto8.Location = New System.Drawing.Point(110, 217)
        Me.btnProduto8.Name = "btnProduto8"
        Me.btnProduto8.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto8.TabIndex = 498
        Me.btnProduto8.TagBotao = Nothing
        Me.btnProduto8.TextoBotao = Nothing
        Me.btnProduto8.ToolTipBotao = Nothing
        '
        'btnProduto9
        '
        Me.btnProduto9.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto9.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto9.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto9.Location = New System.Drawing.Point(194, 217)
        Me.btnProduto9.Name = "btnProduto9"
        Me.btnProduto9.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto9.TabIndex = 499
        Me.btnProduto9.TagBotao = Nothing
        Me.btnProduto9.TextoBotao = Nothing
        Me.btnProduto9.ToolTipBotao = Nothing
        '
        'btnProduto10
        '
        Me.btnProduto10.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto10.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto10.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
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
        Me.btnProduto10.Location = New System.Drawing.Point(278, 217)
        Me.btnProduto10.Name = "btnProduto10"
        Me.btnProduto10.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto10.TabIndex = 500
        Me.btnProduto10.TagBotao = Nothing
        Me.btnProduto10.TextoBotao = Nothing
        Me.btnProduto10.ToolTipBotao = Nothing
        '
        'btnProduto11
        '
        Me.btnProduto11.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.[Default]
        Me.btnProduto11.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.[Default]
        Me.btnProduto11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProduto11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto11.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto11.Appearance.Options.UseBackColor = True
        Me.btnProduto11.BordaRedonda = 10
        Me.btnProduto11.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto11.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto11.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto11.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto11.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto11.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
    End Sub

End Class
