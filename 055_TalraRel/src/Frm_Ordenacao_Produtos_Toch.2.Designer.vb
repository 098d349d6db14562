Partial Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_Ordenacao_Produtos_Toch))
        Me.Label7 = New System.Windows.Forms.Label
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.PnProdutos = New System.Windows.Forms.Panel
        Me.PWBtGrupo12 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtGrupoDesce = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtGrupoSobe = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProdutoSobe = New Pelvatra.PowerTouch.PowerButton
        Me.PbOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbGravarLojas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbCopiaOutrasLojasOrdemSubgrupo = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbCopiaOutrasLojasOrdemMaisVendidos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbFim = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PWBTProduto24 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto23 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto22 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto21 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto20 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto19 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto18 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto17 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto16 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto15 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto14 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto13 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto12 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto11 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto10 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto9 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto8 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto7 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto6 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto5 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto4 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto3 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto2 = New Pelvatra.PowerTouch.PowerButton
        Me.PbMaisVendidos = New Pelvatra.PowerTouch.PowerButton
        Me.PbCancelaTudo = New Pelvatra.PowerTouch.PowerButton
        Me.PbTrocaOrdem = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto1 = New Pelvatra.PowerTouch.PowerButton
        Me.PbOrdemAlfabetica = New Pelvatra.PowerTouch.PowerButton
        Me.PbOrdemAlfabeticaTodos = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProdutoDesce = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtGrupo11 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtGrupo10 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtGrupo9 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtGrupo8 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtGrupo7 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtGrupo6 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtGrupo5 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtGrupo4 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtGrupo3 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtGrupo2 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtGrupo1 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto36 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto30 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto29 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto26 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto25 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto35 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto34 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto33 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto32 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto31 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto28 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTProduto27 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes6 = New Pelvatra.PowerTouch.PowerButton
        Me.PwBtObservacaoDigitada = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoesDesce = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoesSobe = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes14 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes7 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes13 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes12 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes5 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes18 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes11 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes4 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes17 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes10 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes3 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes16 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes9 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes15 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes8 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes2 = New Pelvatra.PowerTouch.PowerButton
        Me.PWBtObservacoes1 = New Pelvatra.PowerTouch.PowerButton
        Me.txtSubgrupoSelect = New System.Windows.Forms.Label
        Me.PWBTMaisVendidos = New Pelvatra.PowerTouch.PowerButton
        Me.PWBTEspeciais = New Pelvatra.PowerTouch.PowerButton
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.PnProdutos.SuspendLayout()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label7.Text = "Operador: Carlos"
        '
        'ImageList3
        '
        Me.ImageList3.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(25, 40)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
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
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo12)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupoDesce)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupoSobe)
        Me.PnProdutos.Controls.Add(Me.PWBTProdutoSobe)
        Me.PnProdutos.Controls.Add(Me.PbOperacoes)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto24)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto23)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto22)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto21)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto20)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto19)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto18)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto17)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto16)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto15)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto14)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto13)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto12)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto11)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto10)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto9)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto8)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto7)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto6)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto5)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto4)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto3)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto2)
        Me.PnProdutos.Controls.Add(Me.PbMaisVendidos)
        Me.PnProdutos.Controls.Add(Me.PbCancelaTudo)
        Me.PnProdutos.Controls.Add(Me.PbTrocaOrdem)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto1)
        Me.PnProdutos.Controls.Add(Me.PbOrdemAlfabetica)
        Me.PnProdutos.Controls.Add(Me.PbOrdemAlfabeticaTodos)
        Me.PnProdutos.Controls.Add(Me.PWBTProdutoDesce)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo11)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo10)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo9)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo8)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo7)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo6)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo5)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo4)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo3)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo2)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo1)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto36)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto30)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto29)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto26)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto25)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto35)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto34)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto33)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto32)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto31)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto28)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto27)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes6)
        Me.PnProdutos.Controls.Add(Me.PwBtObservacaoDigitada)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoesDesce)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoesSobe)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes14)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes7)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes13)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes12)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes5)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes18)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes11)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes4)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes17)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes10)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes3)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes16)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes9)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes15)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes8)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes2)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes1)
        Me.PnProdutos.Controls.Add(Me.txtSubgrupoSelect)
        Me.PnProdutos.Controls.Add(Me.PWBTMaisVendidos)
        Me.PnProdutos.Controls.Add(Me.PWBTEspeciais)
        Me.PnProdutos.Location = New System.Drawing.Point(0, 0)
        Me.PnProdutos.Name = "PnProdutos"
        Me.PnProdutos.Size = New System.Drawing.Size(600, 688)
        Me.PnProdutos.TabIndex = 0
        '
        'PWBtGrupo12
        '
        Me.PWBtGrupo12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBtGrupo12.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdSoftAppearance
        Me.PWBtGrupo12.BackColor = System.Drawing.SystemColors.Control
        Me.PWBtGrupo12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtGrupo12.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBtGrupo12.CornerRoundingLevel = "2;2;2;2"
        Me.PWBtGrupo12.CornerStyle = "2;2;2;2"
        Me.PWBtGrupo12.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtGrupo12.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtGrupo12.DisabledGradient = True
        Me.PWBtGrupo12.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PWBtGrupo12.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtGrupo12.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtGrupo12.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtGrupo12.DownGradient = True
        Me.PWBtGrupo12.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBtGrupo12.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBtGrupo12.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientDiagonal
        Me.PWBtGrupo12.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PWBtGrupo12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtGrupo12.ForeColor = System.Drawing.Color.Navy
        Me.PWBtGrupo12.Gradient = True
        Me.PWBtGrupo12.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PWBtGrupo12.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtGrupo12.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBtGrupo12.ImageMargins = "4;3;6;6"
        Me.PWBtGrupo12.Location = New System.Drawing.Point(442, 612)
        Me.PWBtGrupo12.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtGrupo12.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBtGrupo12.MouseInGradient = True
        Me.PWBtGrupo12.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBtGrupo12.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBtGrupo12.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBtGrupo12.Name = "PWBtGrupo12"
        Me.PWBtGrupo12.ShowDefaultBorder = False
        Me.PWBtGrupo12.Size = New System.Drawing.Size(80, 64)
        Me.PWBtGrupo12.TabIndex = 82
        Me.PWBtGrupo12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PWBtGrupo12.TextMargins = "0;0;0;0"
        Me.PWBtGrupo12.TextWrap = True
        Me.PWBtGrupo12.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdStandardColors
        '
        'PWBtGrupoDesce
        '
        Me.PWBtGrupoDesce.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBtGrupoDesce.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdSoftAppearance
        Me.PWBtGrupoDesce.BackColor = System.Drawing.SystemColors.Control
        Me.PWBtGrupoDesce.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtGrupoDesce.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBtGrupoDesce.CornerRoundingLevel = "2;2;2;2"
        Me.PWBtGrupoDesce.CornerStyle = "2;2;2;2"
        Me.PWBtGrupoDesce.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtGrupoDesce.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBtGrupoDesce.DisabledGradient = True
        Me.PWBtGrupoDesce.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PWBtGrupoDesce.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtGrupoDesce.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtGrupoDesce.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBtGrupoDesce.DownGradient = True
        Me.PWBtGrupoDesce.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBtGrupoDesce.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBtGrupoDesce.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientDiagonal
        Me.PWBtGrupoDesce.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PWBtGrupoDesce.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtGrupoDesce.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PWBtGrupoDesce.Gradient = True
        Me.PWBtGrupoDesce.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PWBtGrupoDesce.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtGrupoDesce.Image = CType(resources.GetObject("PWBtGrupoDesce.Image"), System.Drawing.Image)
        Me.PWBtGrupoDesce.Location = New System.Drawing.Point(530, 612)
        Me.PWBtGrupoDesce.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtGrupoDesce.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBtGrupoDesce.MouseInGradient = True
        Me.PWBtGrupoDesce.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBtGrupoDesce.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBtGrupoDesce.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBtGrupoDesce.Name = "PWBtGrupoDesce"
        Me.PWBtGrupoDesce.ShowDefaultBorder = False
        Me.PWBtGrupoDesce.Size = New System.Drawing.Size(48, 64)
        Me.PWBtGrupoDesce.TabIndex = 85
        Me.PWBtGrupoDesce.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PWBtGrupoDesce.TextMargins = "0;0;0;0"
        Me.PWBtGrupoDesce.TextWrap = True
        Me.PWBtGrupoDesce.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdStandardColors
        '
        'PWBtGrupoSobe
        '
        Me.PWBtGrupoSobe.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBtGrupoSobe.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdSoftAppearance
        Me.PWBtGrupoSobe.BackColor = System.Drawing.SystemColors.Control
        Me.PWBtGrupoSobe.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtGrupoSobe.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBtGrupoSobe.CornerRoundingLevel = "2;2;2;2"
        Me.PWBtGrupoSobe.CornerStyle = "2;2;2;2"
        Me.PWBtGrupoSobe.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBtGrupoSobe.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBtGrupoSobe.DisabledGradient = True
        Me.PWBtGrupoSobe.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PWBtGrupoSobe.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtGrupoSobe.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBtGrupoSobe.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBtGrupoSobe.DownGradient = True
        Me.PWBtGrupoSobe.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBtGrupoSobe.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBtGrupoSobe.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientDiagonal
        Me.PWBtGrupoSobe.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PWBtGrupoSobe.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBtGrupoSobe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PWBtGrupoSobe.Gradient = True
        Me.PWBtGrupoSobe.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.PWBtGrupoSobe.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PWBtGrupoSobe.Image = CType(resources.GetObject("PWBtGrupoSobe.Image"), System.Drawing.Image)
        Me.PWBtGrupoSobe.Location = New System.Drawing.Point(530, 540)
        Me.PWBtGrupoSobe.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBtGrupoSobe.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PWBtGrupoSobe.MouseInGradient = True
        Me.PWBtGrupoSobe.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBtGrupoSobe.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBtGrupoSobe.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBtGrupoSobe.Name = "PWBtGrupoSobe"
        Me.PWBtGrupoSobe.ShowDefaultBorder = False
        Me.PWBtGrupoSobe.Size = New System.Drawing.Size(48, 64)
        Me.PWBtGrupoSobe.TabIndex = 77
        Me.PWBtGrupoSobe.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PWBtGrupoSobe.TextMargins = "0;0;0;0"
        Me.PWBtGrupoSobe.TextWrap = True
        Me.PWBtGrupoSobe.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdStandardColors
        '
        'PWBTProdutoSobe
        '
        Me.PWBTProdutoSobe.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBTProdutoSobe.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdSoftAppearance
        Me.PWBTProdutoSobe.BackColor = System.Drawing.SystemColors.Control
        Me.PWBTProdutoSobe.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTProdutoSobe.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBTProdutoSobe.CornerRoundingLevel = "2;2;2;2"
        Me.PWBTProdutoSobe.CornerStyle = "2;2;2;2"
        Me.PWBTProdutoSobe.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBTProdutoSobe.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProdutoSobe.DisabledGradient = True
        Me.PWBTProdutoSobe.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PWBTProdutoSobe.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PWBTProdutoSobe.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBTProdutoSobe.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProdutoSobe.DownGradient = True
        Me.PWBTProdutoSobe.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBTProdutoSobe.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBTProdutoSobe.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientDiagonal
        Me.PWBTProdutoSobe.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PWBTProdutoSobe.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBTProdutoSobe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PWBTProdutoSobe.Gradient = True
        Me.PWBTProdutoSobe.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PWBTProdutoSobe.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PWBTProdutoSobe.Image = CType(resources.GetObject("PWBTProdutoSobe.Image"), System.Drawing.Image)
        Me.PWBTProdutoSobe.Location = New System.Drawing.Point(530, 83)
        Me.PWBTProdutoSobe.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTProdutoSobe.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProdutoSobe.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBTProdutoSobe.MouseInGradient = True
        Me.PWBTProdutoSobe.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBTProdutoSobe.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBTProdutoSobe.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBTProdutoSobe.Name = "PWBTProdutoSobe"
        Me.PWBTProdutoSobe.ShowDefaultBorder = False
        Me.PWBTProdutoSobe.Size = New System.Drawing.Size(48, 64)
        Me.PWBTProdutoSobe.TabIndex = 23
        Me.PWBTProdutoSobe.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PWBTProdutoSobe.TextMargins = "0;0;0;0"
        Me.PWBTProdutoSobe.TextWrap = True
        Me.PWBTProdutoSobe.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdStandardColors
        '
        'PbOperacoes
        '
        Me.PbOperacoes.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PbOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdSoftAppearance
        Me.PbOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOperacoes.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PbOperacoes.CornerRoundingLevel = "2;2;2;2"
        Me.PbOperacoes.CornerStyle = "2;2;2;2"
        Me.PbOperacoes.DisabledFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PbOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbOperacoes.DisabledGradient = True
        Me.PbOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOperacoes.DownFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PbOperacoes.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbOperacoes.DownGradient = True
        Me.PbOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientDiagonal
        Me.PbOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbOperacoes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbOperacoes.ForeColor = System.Drawing.Color.LightYellow
        Me.PbOperacoes.Gradient = True
        Me.PbOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbOperacoes.Image = CType(resources.GetObject("PbOperacoes.Image"), System.Drawing.Image)
        Me.PbOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbOperacoes.ImageMargins = "6;6;13;6"
        Me.PbOperacoes.Location = New System.Drawing.Point(442, 12)
        Me.PbOperacoes.Menu = True
        Me.PbOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuAndTriangleEnabled
        Me.PbOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbGravarLojas, Me.PbFim})
        Me.PbOperacoes.MenuSelectionForeColor = System.Drawing.Color.Navy
        Me.PbOperacoes.MenuSidebar = True
        Me.PbOperacoes.MenuSidebarColor = System.Drawing.Color.SteelBlue
        Me.PbOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOperacoes.MouseInFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PbOperacoes.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbOperacoes.MouseInGradient = True
        Me.PbOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbOperacoes.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PbOperacoes.Name = "PbOperacoes"
        Me.PbOperacoes.ShowDefaultBorder = False
        Me.PbOperacoes.ShowMenuButtonTriangle = False
        Me.PbOperacoes.Size = New System.Drawing.Size(136, 58)
        Me.PbOperacoes.TabIndex = 15
        Me.PbOperacoes.TabStop = False
        Me.PbOperacoes.Text = "Operações"
        Me.PbOperacoes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbOperacoes.TextMargins = "15;0;0;0"
        Me.PbOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdCustomColors
        '
        'PbGravarLojas
        '
        Me.PbGravarLojas.Index = 0
        Me.PbGravarLojas.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbCopiaOutrasLojasOrdemSubgrupo, Me.PbCopiaOutrasLojasOrdemMaisVendidos})
        Me.PbGravarLojas.Text = "Copiar Outras Lojas"
        '
        'PbCopiaOutrasLojasOrdemSubgrupo
        '
        Me.PbCopiaOutrasLojasOrdemSubgrupo.Index = 0
        Me.PbCopiaOutrasLojasOrdemSubgrupo.Text = "Ordem Subgrupo"
        '
        'PbCopiaOutrasLojasOrdemMaisVendidos
        '
        Me.PbCopiaOutrasLojasOrdemMaisVendidos.Index = 1
        Me.PbCopiaOutrasLojasOrdemMaisVendidos.Text = "Ordem Mais Vendidos"
        '
        'PbFim
        '
        Me.PbFim.Index = 1
        Me.PbFim.Text = "Fim"
        '
        'PWBTProduto24
        '
        Me.PWBTProduto24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBTProduto24.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdSoftAppearance
        Me.PWBTProduto24.BackColor = System.Drawing.SystemColors.Control
        Me.PWBTProduto24.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTProduto24.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBTProduto24.CornerRoundingLevel = "2;2;2;2"
        Me.PWBTProduto24.CornerStyle = "2;2;2;2"
        Me.PWBTProduto24.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBTProduto24.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto24.DisabledGradient = True
        Me.PWBTProduto24.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PWBTProduto24.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PWBTProduto24.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBTProduto24.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto24.DownGradient = True
        Me.PWBTProduto24.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBTProduto24.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBTProduto24.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientDiagonal
        Me.PWBTProduto24.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PWBTProduto24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBTProduto24.ForeColor = System.Drawing.Color.Navy
        Me.PWBTProduto24.Gradient = True
        Me.PWBTProduto24.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PWBTProduto24.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PWBTProduto24.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBTProduto24.ImageMargins = "4;3;6;6"
        Me.PWBTProduto24.Location = New System.Drawing.Point(442, 300)
        Me.PWBTProduto24.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTProduto24.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto24.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBTProduto24.MouseInGradient = True
        Me.PWBTProduto24.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBTProduto24.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBTProduto24.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBTProduto24.Name = "PWBTProduto24"
        Me.PWBTProduto24.ShowDefaultBorder = False
        Me.PWBTProduto24.Size = New System.Drawing.Size(80, 64)
        Me.PWBTProduto24.TabIndex = 40
        Me.PWBTProduto24.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PWBTProduto24.TextMargins = "0;0;0;0"
        Me.PWBTProduto24.TextWrap = True
        Me.PWBTProduto24.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdStandardColors
        '
        'PWBTProduto23
        '
        Me.PWBTProduto23.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBTProduto23.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdSoftAppearance
        Me.PWBTProduto23.BackColor = System.Drawing.SystemColors.Control
        Me.PWBTProduto23.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTProduto23.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBTProduto23.CornerRoundingLevel = "2;2;2;2"
        Me.PWBTProduto23.CornerStyle = "2;2;2;2"
        Me.PWBTProduto23.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBTProduto23.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto23.DisabledGradient = True
        Me.PWBTProduto23.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PWBTProduto23.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PWBTProduto23.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBTProduto23.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto23.DownGradient = True
        Me.PWBTProduto23.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBTProduto23.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBTProduto23.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientDiagonal
        Me.PWBTProduto23.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PWBTProduto23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBTProduto23.ForeColor = System.Drawing.Color.Navy
        Me.PWBTProduto23.Gradient = True
        Me.PWBTProduto23.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PWBTProduto23.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PWBTProduto23.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBTProduto23.ImageMargins = "4;3;6;6"
        Me.PWBTProduto23.Location = New System.Drawing.Point(358, 300)
        Me.PWBTProduto23.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTProduto23.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto23.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBTProduto23.MouseInGradient = True
        Me.PWBTProduto23.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBTProduto23.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBTProduto23.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBTProduto23.Name = "PWBTProduto23"
        Me.PWBTProduto23.ShowDefaultBorder = False
        Me.PWBTProduto23.Size = New System.Drawing.Size(80, 64)
        Me.PWBTProduto23.TabIndex = 39
        Me.PWBTProduto23.Text = "Nome do Produto"
        Me.PWBTProduto23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PWBTProduto23.TextMargins = "0;0;0;0"
        Me.PWBTProduto23.TextWrap = True
        Me.PWBTProduto23.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdStandardColors
        '
        'PWBTProduto22
        '
        Me.PWBTProduto22.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBTProduto22.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdSoftAppearance
        Me.PWBTProduto22.BackColor = System.Drawing.SystemColors.Control
        Me.PWBTProduto22.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTProduto22.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBTProduto22.CornerRoundingLevel = "2;2;2;2"
        Me.PWBTProduto22.CornerStyle = "2;2;2;2"
        Me.PWBTProduto22.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBTProduto22.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto22.DisabledGradient = True
        Me.PWBTProduto22.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PWBTProduto22.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PWBTProduto22.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBTProduto22.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto22.DownGradient = True
        Me.PWBTProduto22.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBTProduto22.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBTProduto22.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientDiagonal
        Me.PWBTProduto22.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PWBTProduto22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBTProduto22.ForeColor = System.Drawing.Color.Navy
        Me.PWBTProduto22.Gradient = True
        Me.PWBTProduto22.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PWBTProduto22.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PWBTProduto22.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBTProduto22.ImageMargins = "4;3;6;6"
        Me.PWBTProduto22.Location = New System.Drawing.Point(274, 300)
        Me.PWBTProduto22.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTProduto22.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto22.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBTProduto22.MouseInGradient = True
        Me.PWBTProduto22.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBTProduto22.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBTProduto22.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBTProduto22.Name = "PWBTProduto22"
        Me.PWBTProduto22.ShowDefaultBorder = False
        Me.PWBTProduto22.Size = New System.Drawing.Size(80, 64)
        Me.PWBTProduto22.TabIndex = 38
        Me.PWBTProduto22.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PWBTProduto22.TextMargins = "0;0;0;0"
        Me.PWBTProduto22.TextWrap = True
        Me.PWBTProduto22.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdStandardColors
        '
        'PWBTProduto21
        '
        Me.PWBTProduto21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBTProduto21.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdSoftAppearance
        Me.PWBTProduto21.BackColor = System.Drawing.SystemColors.Control
        Me.PWBTProduto21.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTProduto21.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBTProduto21.CornerRoundingLevel = "2;2;2;2"
        Me.PWBTProduto21.CornerStyle = "2;2;2;2"
        Me.PWBTProduto21.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBTProduto21.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto21.DisabledGradient = True
        Me.PWBTProduto21.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PWBTProduto21.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PWBTProduto21.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBTProduto21.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto21.DownGradient = True
        Me.PWBTProduto21.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBTProduto21.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBTProduto21.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientDiagonal
        Me.PWBTProduto21.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PWBTProduto21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBTProduto21.ForeColor = System.Drawing.Color.Navy
        Me.PWBTProduto21.Gradient = True
        Me.PWBTProduto21.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PWBTProduto21.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PWBTProduto21.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBTProduto21.ImageMargins = "4;3;6;6"
        Me.PWBTProduto21.Location = New System.Drawing.Point(190, 300)
        Me.PWBTProduto21.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTProduto21.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto21.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBTProduto21.MouseInGradient = True
        Me.PWBTProduto21.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PWBTProduto21.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PWBTProduto21.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBTProduto21.Name = "PWBTProduto21"
        Me.PWBTProduto21.ShowDefaultBorder = False
        Me.PWBTProduto21.Size = New System.Drawing.Size(80, 64)
        Me.PWBTProduto21.TabIndex = 37
        Me.PWBTProduto21.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PWBTProduto21.TextMargins = "0;0;0;0"
        Me.PWBTProduto21.TextWrap = True
        Me.PWBTProduto21.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdStandardColors
        '
        'PWBTProduto20
        '
        Me.PWBTProduto20.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBTProduto20.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdSoftAppearance
        Me.PWBTProduto20.BackColor = System.Drawing.SystemColors.Control
        Me.PWBTProduto20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.PWBTProduto20.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickNone
        Me.PWBTProduto20.CornerRoundingLevel = "2;2;2;2"
        Me.PWBTProduto20.CornerStyle = "2;2;2;2"
        Me.PWBTProduto20.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PWBTProduto20.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto20.DisabledGradient = True
        Me.PWBTProduto20.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PWBTProduto20.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PWBTProduto20.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PWBTProduto20.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto20.DownGradient = True
        Me.PWBTProduto20.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PWBTProduto20.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PWBTProduto20.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientDiagonal
        Me.PWBTProduto20.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
