Partial Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Ordenacao_Produtos_Toch))
        Me.Label7 = New System.Windows.Forms.Label
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.PnProdutos = New System.Windows.Forms.Panel
        Me.btnGrupo12 = New Controles.BotaoTouch
        Me.btnGrupo11 = New Controles.BotaoTouch
        Me.btnGrupo10 = New Controles.BotaoTouch
        Me.btnGrupo9 = New Controles.BotaoTouch
        Me.btnGrupo8 = New Controles.BotaoTouch
        Me.btnGrupo7 = New Controles.BotaoTouch
        Me.btnGrupo6 = New Controles.BotaoTouch
        Me.btnGrupo5 = New Controles.BotaoTouch
        Me.btnGrupo4 = New Controles.BotaoTouch
        Me.btnGrupo3 = New Controles.BotaoTouch
        Me.btnGrupo2 = New Controles.BotaoTouch
        Me.btnGrupo1 = New Controles.BotaoTouch
        Me.btnProduto36 = New Controles.BotaoTouch
        Me.btnProduto35 = New Controles.BotaoTouch
        Me.btnProduto34 = New Controles.BotaoTouch
        Me.btnProduto33 = New Controles.BotaoTouch
        Me.btnProduto32 = New Controles.BotaoTouch
        Me.btnProduto31 = New Controles.BotaoTouch
        Me.btnProduto30 = New Controles.BotaoTouch
        Me.btnProduto29 = New Controles.BotaoTouch
        Me.btnProduto28 = New Controles.BotaoTouch
        Me.btnProduto27 = New Controles.BotaoTouch
        Me.btnProduto26 = New Controles.BotaoTouch
        Me.btnProduto25 = New Controles.BotaoTouch
        Me.btnProduto24 = New Controles.BotaoTouch
        Me.btnProduto23 = New Controles.BotaoTouch
        Me.btnProduto22 = New Controles.BotaoTouch
        Me.btnProduto21 = New Controles.BotaoTouch
        Me.btnProduto20 = New Controles.BotaoTouch
        Me.btnProduto19 = New Controles.BotaoTouch
        Me.btnProduto18 = New Controles.BotaoTouch
        Me.btnProduto17 = New Controles.BotaoTouch
        Me.btnProduto16 = New Controles.BotaoTouch
        Me.btnProduto15 = New Controles.BotaoTouch
        Me.btnProduto14 = New Controles.BotaoTouch
        Me.btnProduto13 = New Controles.BotaoTouch
        Me.btnProduto12 = New Controles.BotaoTouch
        Me.btnProduto11 = New Controles.BotaoTouch
        Me.btnProduto10 = New Controles.BotaoTouch
        Me.btnProduto9 = New Controles.BotaoTouch
        Me.btnProduto8 = New Controles.BotaoTouch
        Me.btnProduto7 = New Controles.BotaoTouch
        Me.btnProduto6 = New Controles.BotaoTouch
        Me.btnProduto5 = New Controles.BotaoTouch
        Me.btnProduto4 = New Controles.BotaoTouch
        Me.btnProduto3 = New Controles.BotaoTouch
        Me.btnProduto2 = New Controles.BotaoTouch
        Me.btnProduto1 = New Controles.BotaoTouch
        Me.btnProdutoSobe = New DevExpress.XtraEditors.SimpleButton
        Me.btnCarregaMaisVendidos1 = New DevExpress.XtraEditors.SimpleButton
        Me.btnEspeciais = New DevExpress.XtraEditors.SimpleButton
        Me.btnProdutoDesce = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoesDesce = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacaoDigitada = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoesSobe = New DevExpress.XtraEditors.SimpleButton
        Me.btnGrupoSobe = New DevExpress.XtraEditors.SimpleButton
        Me.btnOperacoes = New DevExpress.XtraEditors.SimpleButton
        Me.btnGrupoDesce = New DevExpress.XtraEditors.SimpleButton
        Me.btnTrocaOrdem = New DevExpress.XtraEditors.SimpleButton
        Me.btnMaisVendidos = New DevExpress.XtraEditors.SimpleButton
        Me.btnOrdemAlfabeticaTodos = New DevExpress.XtraEditors.SimpleButton
        Me.btnCancelaTudo = New DevExpress.XtraEditors.SimpleButton
        Me.btnOrdemAlfabetica = New DevExpress.XtraEditors.SimpleButton
        Me.txtSubgrupoSelect = New System.Windows.Forms.Label
        Me.btnObservacoes2 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes3 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes4 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes5 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes6 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes7 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes8 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes9 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes10 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes11 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes12 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes13 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes14 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes15 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes16 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes17 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes18 = New DevExpress.XtraEditors.SimpleButton
        Me.btnObservacoes1 = New DevExpress.XtraEditors.SimpleButton
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnMenuGravarLojas = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuCopiaOutrasLojasOrdemSubgrupo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCopiaOutrasLojasOrdemMaisVendidos = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFim = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem
        Me.PnProdutos.SuspendLayout()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(12, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 19)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Operador: Joana"
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "")
        Me.ImageList3.Images.SetKeyName(1, "")
        Me.ImageList3.Images.SetKeyName(2, "")
        Me.ImageList3.Images.SetKeyName(3, "")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(592, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 16)
        Me.Label12.TabIndex = 147
        Me.Label12.Text = "Cor Clara: 177; 192; 140"
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(504, 416)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 24)
        Me.Label13.TabIndex = 148
        Me.Label13.Text = "Cor escura: 83; 87; 62"
        Me.Label13.Visible = False
        '
        'PnProdutos
        '
        Me.PnProdutos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnProdutos.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnProdutos.Controls.Add(Me.btnGrupo12)
        Me.PnProdutos.Controls.Add(Me.btnGrupo11)
        Me.PnProdutos.Controls.Add(Me.btnGrupo10)
        Me.PnProdutos.Controls.Add(Me.btnGrupo9)
        Me.PnProdutos.Controls.Add(Me.btnGrupo8)
        Me.PnProdutos.Controls.Add(Me.btnGrupo7)
        Me.PnProdutos.Controls.Add(Me.btnGrupo6)
        Me.PnProdutos.Controls.Add(Me.btnGrupo5)
        Me.PnProdutos.Controls.Add(Me.btnGrupo4)
        Me.PnProdutos.Controls.Add(Me.btnGrupo3)
        Me.PnProdutos.Controls.Add(Me.btnGrupo2)
        Me.PnProdutos.Controls.Add(Me.btnGrupo1)
        Me.PnProdutos.Controls.Add(Me.btnProduto36)
        Me.PnProdutos.Controls.Add(Me.btnProduto35)
        Me.PnProdutos.Controls.Add(Me.btnProduto34)
        Me.PnProdutos.Controls.Add(Me.btnProduto33)
        Me.PnProdutos.Controls.Add(Me.btnProduto32)
        Me.PnProdutos.Controls.Add(Me.btnProduto31)
        Me.PnProdutos.Controls.Add(Me.btnProduto30)
        Me.PnProdutos.Controls.Add(Me.btnProduto29)
        Me.PnProdutos.Controls.Add(Me.btnProduto28)
        Me.PnProdutos.Controls.Add(Me.btnProduto27)
        Me.PnProdutos.Controls.Add(Me.btnProduto26)
        Me.PnProdutos.Controls.Add(Me.btnProduto25)
        Me.PnProdutos.Controls.Add(Me.btnProduto24)
        Me.PnProdutos.Controls.Add(Me.btnProduto23)
        Me.PnProdutos.Controls.Add(Me.btnProduto22)
        Me.PnProdutos.Controls.Add(Me.btnProduto21)
        Me.PnProdutos.Controls.Add(Me.btnProduto20)
        Me.PnProdutos.Controls.Add(Me.btnProduto19)
        Me.PnProdutos.Controls.Add(Me.btnProduto18)
        Me.PnProdutos.Controls.Add(Me.btnProduto17)
        Me.PnProdutos.Controls.Add(Me.btnProduto16)
        Me.PnProdutos.Controls.Add(Me.btnProduto15)
        Me.PnProdutos.Controls.Add(Me.btnProduto14)
        Me.PnProdutos.Controls.Add(Me.btnProduto13)
        Me.PnProdutos.Controls.Add(Me.btnProduto12)
        Me.PnProdutos.Controls.Add(Me.btnProduto11)
        Me.PnProdutos.Controls.Add(Me.btnProduto10)
        Me.PnProdutos.Controls.Add(Me.btnProduto9)
        Me.PnProdutos.Controls.Add(Me.btnProduto8)
        Me.PnProdutos.Controls.Add(Me.btnProduto7)
        Me.PnProdutos.Controls.Add(Me.btnProduto6)
        Me.PnProdutos.Controls.Add(Me.btnProduto5)
        Me.PnProdutos.Controls.Add(Me.btnProduto4)
        Me.PnProdutos.Controls.Add(Me.btnProduto3)
        Me.PnProdutos.Controls.Add(Me.btnProduto2)
        Me.PnProdutos.Controls.Add(Me.btnProduto1)
        Me.PnProdutos.Controls.Add(Me.btnProdutoSobe)
        Me.PnProdutos.Controls.Add(Me.btnCarregaMaisVendidos1)
        Me.PnProdutos.Controls.Add(Me.btnEspeciais)
        Me.PnProdutos.Controls.Add(Me.btnProdutoDesce)
        Me.PnProdutos.Controls.Add(Me.btnObservacoesDesce)
        Me.PnProdutos.Controls.Add(Me.btnObservacaoDigitada)
        Me.PnProdutos.Controls.Add(Me.btnObservacoesSobe)
        Me.PnProdutos.Controls.Add(Me.btnGrupoSobe)
        Me.PnProdutos.Controls.Add(Me.btnOperacoes)
        Me.PnProdutos.Controls.Add(Me.btnGrupoDesce)
        Me.PnProdutos.Controls.Add(Me.btnTrocaOrdem)
        Me.PnProdutos.Controls.Add(Me.btnMaisVendidos)
        Me.PnProdutos.Controls.Add(Me.btnOrdemAlfabeticaTodos)
        Me.PnProdutos.Controls.Add(Me.btnCancelaTudo)
        Me.PnProdutos.Controls.Add(Me.btnOrdemAlfabetica)
        Me.PnProdutos.Controls.Add(Me.txtSubgrupoSelect)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes2)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes3)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes4)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes5)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes6)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes7)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes8)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes9)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes10)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes11)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes12)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes13)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes14)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes15)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes16)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes17)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes18)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes1)
        Me.PnProdutos.Location = New System.Drawing.Point(0, 0)
        Me.PnProdutos.Name = "PnProdutos"
        Me.PnProdutos.Size = New System.Drawing.Size(600, 688)
        Me.PnProdutos.TabIndex = 0
        '
        'btnGrupo12
        '
        Me.btnGrupo12.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo12.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo12.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo12.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo12.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnGrupo12.Location = New System.Drawing.Point(442, 612)
        Me.btnGrupo12.Name = "btnGrupo12"
        Me.btnGrupo12.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo12.TabIndex = 389
        Me.btnGrupo12.TagBotao = Nothing
        Me.btnGrupo12.TextoBotao = Nothing
        Me.btnGrupo12.ToolTipBotao = Nothing
        '
        'btnGrupo11
        '
        Me.btnGrupo11.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo11.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo11.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo11.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo11.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnGrupo11.Location = New System.Drawing.Point(360, 612)
        Me.btnGrupo11.Name = "btnGrupo11"
        Me.btnGrupo11.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo11.TabIndex = 388
        Me.btnGrupo11.TagBotao = Nothing
        Me.btnGrupo11.TextoBotao = Nothing
        Me.btnGrupo11.ToolTipBotao = Nothing
        '
        'btnGrupo10
        '
        Me.btnGrupo10.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo10.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo10.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo10.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo10.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnGrupo10.Location = New System.Drawing.Point(276, 612)
        Me.btnGrupo10.Name = "btnGrupo10"
        Me.btnGrupo10.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo10.TabIndex = 387
        Me.btnGrupo10.TagBotao = Nothing
        Me.btnGrupo10.TextoBotao = Nothing
        Me.btnGrupo10.ToolTipBotao = Nothing
        '
        'btnGrupo9
        '
        Me.btnGrupo9.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo9.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo9.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo9.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo9.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnGrupo9.Location = New System.Drawing.Point(192, 612)
        Me.btnGrupo9.Name = "btnGrupo9"
        Me.btnGrupo9.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo9.TabIndex = 386
        Me.btnGrupo9.TagBotao = Nothing
        Me.btnGrupo9.TextoBotao = Nothing
        Me.btnGrupo9.ToolTipBotao = Nothing
        '
        'btnGrupo8
        '
        Me.btnGrupo8.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo8.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo8.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo8.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo8.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnGrupo8.Location = New System.Drawing.Point(106, 612)
        Me.btnGrupo8.Name = "btnGrupo8"
        Me.btnGrupo8.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo8.TabIndex = 385
        Me.btnGrupo8.TagBotao = Nothing
        Me.btnGrupo8.TextoBotao = Nothing
        Me.btnGrupo8.ToolTipBotao = Nothing
        '
        'btnGrupo7
        '
        Me.btnGrupo7.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo7.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo7.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo7.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo7.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnGrupo7.Location = New System.Drawing.Point(22, 612)
        Me.btnGrupo7.Name = "btnGrupo7"
        Me.btnGrupo7.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo7.TabIndex = 384
        Me.btnGrupo7.TagBotao = Nothing
        Me.btnGrupo7.TextoBotao = Nothing
        Me.btnGrupo7.ToolTipBotao = Nothing
        '
        'btnGrupo6
        '
        Me.btnGrupo6.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo6.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo6.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo6.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo6.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnGrupo6.Location = New System.Drawing.Point(442, 540)
        Me.btnGrupo6.Name = "btnGrupo6"
        Me.btnGrupo6.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo6.TabIndex = 383
        Me.btnGrupo6.TagBotao = Nothing
        Me.btnGrupo6.TextoBotao = Nothing
        Me.btnGrupo6.ToolTipBotao = Nothing
        '
        'btnGrupo5
        '
        Me.btnGrupo5.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo5.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo5.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo5.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo5.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnGrupo5.Location = New System.Drawing.Point(358, 540)
        Me.btnGrupo5.Name = "btnGrupo5"
        Me.btnGrupo5.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo5.TabIndex = 382
        Me.btnGrupo5.TagBotao = Nothing
        Me.btnGrupo5.TextoBotao = Nothing
        Me.btnGrupo5.ToolTipBotao = Nothing
        '
        'btnGrupo4
        '
        Me.btnGrupo4.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo4.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo4.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo4.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo4.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnGrupo4.Location = New System.Drawing.Point(274, 540)
        Me.btnGrupo4.Name = "btnGrupo4"
        Me.btnGrupo4.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo4.TabIndex = 381
        Me.btnGrupo4.TagBotao = Nothing
        Me.btnGrupo4.TextoBotao = Nothing
        Me.btnGrupo4.ToolTipBotao = Nothing
        '
        'btnGrupo3
        '
        Me.btnGrupo3.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo3.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo3.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo3.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnGrupo3.Location = New System.Drawing.Point(190, 540)
        Me.btnGrupo3.Name = "btnGrupo3"
        Me.btnGrupo3.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo3.TabIndex = 380
        Me.btnGrupo3.TagBotao = Nothing
        Me.btnGrupo3.TextoBotao = Nothing
        Me.btnGrupo3.ToolTipBotao = Nothing
        '
        'btnGrupo2
        '
        Me.btnGrupo2.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo2.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnGrupo2.Location = New System.Drawing.Point(106, 540)
        Me.btnGrupo2.Name = "btnGrupo2"
        Me.btnGrupo2.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo2.TabIndex = 379
        Me.btnGrupo2.TagBotao = Nothing
        Me.btnGrupo2.TextoBotao = Nothing
        Me.btnGrupo2.ToolTipBotao = Nothing
        '
        'btnGrupo1
        '
        Me.btnGrupo1.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnGrupo1.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnGrupo1.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupo1.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupo1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnGrupo1.Location = New System.Drawing.Point(22, 540)
        Me.btnGrupo1.Name = "btnGrupo1"
        Me.btnGrupo1.Size = New System.Drawing.Size(80, 64)
        Me.btnGrupo1.TabIndex = 378
        Me.btnGrupo1.TagBotao = Nothing
        Me.btnGrupo1.TextoBotao = Nothing
        Me.btnGrupo1.ToolTipBotao = Nothing
        '
        'btnProduto36
        '
        Me.btnProduto36.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto36.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto36.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto36.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto36.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto36.Appearance.Options.UseBackColor = True
        Me.btnProduto36.BordaRedonda = 10
        Me.btnProduto36.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto36.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto36.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto36.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto36.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto36.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto36.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto36.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto36.Imagem = Nothing
        Me.btnProduto36.Location = New System.Drawing.Point(442, 460)
        Me.btnProduto36.Name = "btnProduto36"
        Me.btnProduto36.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto36.TabIndex = 377
        Me.btnProduto36.TagBotao = Nothing
        Me.btnProduto36.TextoBotao = Nothing
        Me.btnProduto36.ToolTipBotao = Nothing
        '
        'btnProduto35
        '
        Me.btnProduto35.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto35.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto35.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto35.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto35.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto35.Appearance.Options.UseBackColor = True
        Me.btnProduto35.BordaRedonda = 10
        Me.btnProduto35.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto35.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto35.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto35.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto35.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto35.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto35.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto35.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto35.Imagem = Nothing
        Me.btnProduto35.Location = New System.Drawing.Point(358, 460)
        Me.btnProduto35.Name = "btnProduto35"
        Me.btnProduto35.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto35.TabIndex = 376
        Me.btnProduto35.TagBotao = Nothing
        Me.btnProduto35.TextoBotao = Nothing
        Me.btnProduto35.ToolTipBotao = Nothing
        '
        'btnProduto34
        '
        Me.btnProduto34.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto34.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto34.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto34.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto34.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto34.Appearance.Options.UseBackColor = True
        Me.btnProduto34.BordaRedonda = 10
        Me.btnProduto34.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto34.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto34.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto34.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto34.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto34.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto34.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto34.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto34.Imagem = Nothing
        Me.btnProduto34.Location = New System.Drawing.Point(274, 460)
        Me.btnProduto34.Name = "btnProduto34"
        Me.btnProduto34.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto34.TabIndex = 375
        Me.btnProduto34.TagBotao = Nothing
        Me.btnProduto34.TextoBotao = Nothing
        Me.btnProduto34.ToolTipBotao = Nothing
        '
        'btnProduto33
        '
        Me.btnProduto33.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto33.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto33.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto33.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto33.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto33.Appearance.Options.UseBackColor = True
        Me.btnProduto33.BordaRedonda = 10
        Me.btnProduto33.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto33.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto33.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto33.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto33.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto33.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto33.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto33.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto33.Imagem = Nothing
        Me.btnProduto33.Location = New System.Drawing.Point(190, 460)
        Me.btnProduto33.Name = "btnProduto33"
        Me.btnProduto33.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto33.TabIndex = 374
        Me.btnProduto33.TagBotao = Nothing
        Me.btnProduto33.TextoBotao = Nothing
        Me.btnProduto33.ToolTipBotao = Nothing
        '
        'btnProduto32
        '
        Me.btnProduto32.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto32.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto32.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto32.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto32.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto32.Appearance.Options.UseBackColor = True
        Me.btnProduto32.BordaRedonda = 10
        Me.btnProduto32.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto32.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto32.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto32.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto32.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto32.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto32.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto32.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto32.Imagem = Nothing
        Me.btnProduto32.Location = New System.Drawing.Point(106, 460)
        Me.btnProduto32.Name = "btnProduto32"
        Me.btnProduto32.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto32.TabIndex = 373
        Me.btnProduto32.TagBotao = Nothing
        Me.btnProduto32.TextoBotao = Nothing
        Me.btnProduto32.ToolTipBotao = Nothing
        '
        'btnProduto31
        '
        Me.btnProduto31.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto31.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto31.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto31.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto31.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnProduto31.Appearance.Options.UseBackColor = True
        Me.btnProduto31.BordaRedonda = 10
        Me.btnProduto31.BotaoCorFundo1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto31.BotaoCorFundo2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto31.BotaoCorFundoMouseIn1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnProduto31.BotaoCorFundoMouseIn2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.btnProduto31.CorPressionado1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnProduto31.CorPressionado2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.btnProduto31.FonteBotao = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduto31.FonteTextoBotao = System.Drawing.Color.Navy
        Me.btnProduto31.Imagem = Nothing
        Me.btnProduto31.Location = New System.Drawing.Point(22, 460)
        Me.btnProduto31.Name = "btnProduto31"
        Me.btnProduto31.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto31.TabIndex = 372
        Me.btnProduto31.TagBotao = Nothing
        Me.btnProduto31.TextoBotao = Nothing
        Me.btnProduto31.ToolTipBotao = Nothing
        '
        'btnProduto30
        '
        Me.btnProduto30.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto30.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto30.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto30.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto30.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnProduto30.Location = New System.Drawing.Point(442, 388)
        Me.btnProduto30.Name = "btnProduto30"
        Me.btnProduto30.Size = New System.Drawing.Size(80, 64)
        Me.btnProduto30.TabIndex = 371
        Me.btnProduto30.TagBotao = Nothing
        Me.btnProduto30.TextoBotao = Nothing
        Me.btnProduto30.ToolTipBotao = Nothing
        '
        'btnProduto29
        '
        Me.btnProduto29.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Default
        Me.btnProduto29.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Default
        Me.btnProduto29.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProduto29.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProduto29.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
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
        Me.btnProduto29.Location = New System.Drawing.Point(358, 388)
        Me.btnProduto29.Name = "btnProduto29"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
