Partial Class FRM_Vendas_Fracoes
    Inherits DevExpress.XtraEditors.XtraForm

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Me.components Is Nothing) Then
                Me.components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PbMenuLeituraX As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMeuReducaoZ As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuContinua As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuBarra As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PbMenuLimpaLista As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuLimpaUltimoLista As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelaAgrupamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelaUm As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbHeaderConsumido As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents txtQtde As Controles.TextoNumerico
    Friend WithEvents lblQtde As System.Windows.Forms.Label
    Friend WithEvents ColunaCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaNome As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaQtdeDecimal As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaQtdeFracional As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaValor As System.Windows.Forms.ColumnHeader
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaPreco As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents PboxPizza As System.Windows.Forms.PictureBox
    Friend WithEvents ColunaObs As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtPrecoMaior As Controles.TextoNumerico
    Friend WithEvents lblPrecoMaior As System.Windows.Forms.Label
    Friend WithEvents PbMenuCardapio As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents PbMenuQuantidade As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ltwProduto As System.Windows.Forms.ListView
    Friend WithEvents PbHeaderValor As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderQtde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderCodigo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderNome As Pelvatra.PowerTouch.PowerButton
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Fracoes))
        Me.PbMenuBarra = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuLeituraX = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMeuReducaoZ = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuContinua = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLimpaLista = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLimpaUltimoLista = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelaUm = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCardapio = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuQuantidade = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.ltwProduto = New System.Windows.Forms.ListView
        Me.ColunaCodigo = New System.Windows.Forms.ColumnHeader
        Me.ColunaNome = New System.Windows.Forms.ColumnHeader
        Me.ColunaQtdeDecimal = New System.Windows.Forms.ColumnHeader
        Me.ColunaQtdeFracional = New System.Windows.Forms.ColumnHeader
        Me.ColunaPreco = New System.Windows.Forms.ColumnHeader
        Me.ColunaValor = New System.Windows.Forms.ColumnHeader
        Me.ColunaObs = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtCodigoProduto = New Controles.TextoNumerico
        Me.PboxPizza = New System.Windows.Forms.PictureBox
        Me.lblQtde = New System.Windows.Forms.Label
        Me.txtQtde = New Controles.TextoNumerico
        Me.txtNomeProduto = New Controles.TextoNumerico
        Me.lblCodigoProduto = New System.Windows.Forms.Label
        Me.PbHeaderNome = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderCodigo = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderQtde = New Pelvatra.PowerTouch.PowerButton
        Me.PbHeaderValor = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblPrecoMaior = New System.Windows.Forms.Label
        Me.txtPrecoMaior = New Controles.TextoNumerico
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblNomeProduto = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        'PbMenuBarra
        Me.PbMenuBarra.Active = False
        Me.PbMenuBarra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbMenuBarra.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows_XP
        Me.PbMenuBarra.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuBarra.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuBarra.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PbMenuBarra.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuBarra.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuBarra.DisabledGradient = True
        Me.PbMenuBarra.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuBarra.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuBarra.DisabledImage = CType(resources.GetObject("PbMenuBarra.DisabledImage"), System.Drawing.Image)
        Me.PbMenuBarra.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuBarra.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuBarra.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuBarra.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuBarra.DownGradient = True
        Me.PbMenuBarra.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuBarra.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuBarra.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindows_XP
        Me.PbMenuBarra.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbMenuBarra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuBarra.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuBarra.Gradient = True
        Me.PbMenuBarra.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuBarra.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuBarra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuBarra.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdFadeOutLevel4
        Me.PbMenuBarra.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdFadeOutLevel3
        Me.PbMenuBarra.ImageMargins = "3;2;0;0"
        Me.PbMenuBarra.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuBarra.Location = New System.Drawing.Point(184, 0)
        Me.PbMenuBarra.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdXP
        Me.PbMenuBarra.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuBarra.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuBarra.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuLeituraX, Me.PbMeuReducaoZ})
        Me.PbMenuBarra.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuBarra.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuBarra.MouseInGradient = True
        Me.PbMenuBarra.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuBarra.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuBarra.Name = "PbMenuBarra"
        Me.PbMenuBarra.ShowDefaultBorder = False
        Me.PbMenuBarra.Size = New System.Drawing.Size(512, 30)
        Me.PbMenuBarra.TabIndex = 3
        Me.PbMenuBarra.TabStop = False
        Me.PbMenuBarra.TextMargins = "16;0;0;0"
        Me.PbMenuBarra.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        'PbMenuLeituraX
        Me.PbMenuLeituraX.Index = 0
        Me.PbMenuLeituraX.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.PbMenuLeituraX.Text = "Leitura X"
        'PbMeuReducaoZ
        Me.PbMeuReducaoZ.Index = 1
        Me.PbMeuReducaoZ.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.PbMeuReducaoZ.Text = "Redução Z"
        'PbMenuOperacoes
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows_XP
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindows_XP
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdFadeOutLevel4
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdFadeOutLevel3
        Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdXP
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuQuantidade, Me.PbMenuContinua, Me.PbMenuLimpaLista, Me.PbMenuLimpaUltimoLista, Me.PbMenuCancelaUm, Me.PbMenuCardapio})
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
        Me.PbMenuOperacoes.TabIndex = 2
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        'PbMenuContinua
        Me.PbMenuContinua.Index = 1
        Me.PbMenuContinua.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuContinua.Text = "Continuar"
        'PbMenuLimpaLista
        Me.PbMenuLimpaLista.Index = 2
        Me.PbMenuLimpaLista.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuLimpaLista.Text = "Cancelar Tudo"
        'PbMenuLimpaUltimoLista
        Me.PbMenuLimpaUltimoLista.Index = 3
        Me.PbMenuLimpaUltimoLista.Text = "Cancelar Último Item (Tecle <Menos>)"
        'PbMenuCancelaUm
        Me.PbMenuCancelaUm.Index = 4
        Me.PbMenuCancelaUm.Text = "Cancelar Item (Selecione e Tecle <Delete>)"
        'PbMenuCardapio
        Me.PbMenuCardapio.Index = 5
        Me.PbMenuCardapio.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.PbMenuCardapio.Text = "Buscar Produtos"
        'PbMenuQuantidade
        Me.PbMenuQuantidade.Index = 0
        Me.PbMenuQuantidade.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.PbMenuQuantidade.Text = "Repetir Quantidade"
        'PbMenuFim
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows_XP
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindows_XP
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdFadeOutLevel4
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdFadeOutLevel3
        Me.PbMenuFim.ImageMargins = "10;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(112, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(72, 30)
        Me.PbMenuFim.TabIndex = 4
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        'ltwProduto
        Me.ltwProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ltwProduto.BackColor = System.Drawing.Color.LightCyan
        Me.ltwProduto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ltwProduto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColunaCodigo, Me.ColunaNome, Me.ColunaQtdeDecimal, Me.ColunaQtdeFracional, Me.ColunaPreco, Me.ColunaValor, Me.ColunaObs})
        Me.ltwProduto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltwProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ltwProduto.FullRowSelect = True
        Me.ltwProduto.GridLines = True
        Me.ltwProduto.HideSelection = False
        Me.ltwProduto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ltwProduto.LargeImageList = Me.ImageList1
        Me.ltwProduto.Location = New System.Drawing.Point(2, 7)
        Me.ltwProduto.MultiSelect = False
        Me.ltwProduto.Name = "ltwProduto"
        Me.ltwProduto.Size = New System.Drawing.Size(619, 127)
        Me.ltwProduto.SmallImageList = Me.ImageList1
        Me.ltwProduto.TabIndex = 3
        Me.ltwProduto.View = System.Windows.Forms.View.Details
        'ColunaCodigo
        Me.ColunaCodigo.Text = "Codigo"
        Me.ColunaCodigo.Width = 100
        'ColunaNome
        Me.ColunaNome.Text = "Nome"
        Me.ColunaNome.Width = 200
        'ColunaQtdeDecimal
        Me.ColunaQtdeDecimal.Text = "Qtde Decimal"
        Me.ColunaQtdeDecimal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaQtdeDecimal.Width = 0
        'ColunaQtdeFracional
        Me.ColunaQtdeFracional.Text = "Qtde Fracional"
        Me.ColunaQtdeFracional.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaQtdeFracional.Width = 105
        'ColunaPreco
        Me.ColunaPreco.Text = "Preco"
        Me.ColunaPreco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaPreco.Width = 105
        'ColunaValor
        Me.ColunaValor.Text = "Valor"
        Me.ColunaValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValor.Width = 108
        'ColunaObs
        Me.ColunaObs.Text = "Observacao"
        Me.ColunaObs.Width = 1
        'ImageList1
        Me.ImageList1.ImageSize = New System.Drawing.Size(17, 14)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        'txtCodigoProduto
        Me.txtCodigoProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.White
        Me.txtCodigoProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoEhAzulClaro
        Me.txtCodigoProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoProduto.Foco = Controles.TextoNumerico.TipoGotFocus.FundoBrancoEhAzulClaro
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerica
        Me.txtCodigoProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaCor
        Me.txtCodigoProduto.Location = New System.Drawing.Point(16, 48)
        Me.txtCodigoProduto.MaxLength = 8
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Size = New System.Drawing.Size(136, 26)
        Me.txtCodigoProduto.TabIndex = 0
        Me.txtCodigoProduto.Text = "10"
        'PboxPizza
        Me.PboxPizza.Image = CType(resources.GetObject("PboxPizza.Image"), System.Drawing.Image)
        Me.PboxPizza.Location = New System.Drawing.Point(736, -32)
        Me.PboxPizza.Name = "PboxPizza"
        Me.PboxPizza.Size = New System.Drawing.Size(58, 60)
        Me.PboxPizza.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PboxPizza.TabIndex = 369
        Me.PboxPizza.TabStop = False
        Me.PboxPizza.Visible = False
        'lblQtde
        Me.lblQtde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQtde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblQtde.ForeColor = System.Drawing.Color.Navy
        Me.lblQtde.Location = New System.Drawing.Point(544, 24)
        Me.lblQtde.Name = "lblQtde"
        Me.lblQtde.Size = New System.Drawing.Size(48, 23)
        Me.lblQtde.TabIndex = 10
        Me.lblQtde.Text = "Qtde"
        Me.lblQtde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtQtde
        Me.txtQtde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQtde.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtde.BackColor = System.Drawing.Color.White
        Me.txtQtde.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoEhAzulClaro
        Me.txtQtde.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQtde.Foco = Controles.TextoNumerico.TipoGotFocus.FundoBrancoEhAzulClaro
        Me.txtQtde.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtde.ForeColor = System.Drawing.Color.Navy
        Me.txtQtde.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtQtde.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaCor
        Me.txtQtde.Location = New System.Drawing.Point(544, 48)
        Me.txtQtde.MaxLength = 6
        Me.txtQtde.Name = "txtQtde"
        Me.txtQtde.ReadOnly = True
        Me.txtQtde.Size = New System.Drawing.Size(96, 26)
        Me.txtQtde.TabIndex = 2
        Me.txtQtde.Text = "1/2"
        'txtNomeProduto
        Me.txtNomeProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNomeProduto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeProduto.BackColor = System.Drawing.Color.White
        Me.txtNomeProduto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoEhAzulClaro
        Me.txtNomeProduto.Enabled = False
        Me.txtNomeProduto.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeProduto.Foco = Controles.TextoNumerico.TipoGotFocus.FundoBrancoEhAzulClaro
        Me.txtNomeProduto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeProduto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtNomeProduto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaCor
        Me.txtNomeProduto.Location = New System.Drawing.Point(176, 48)
        Me.txtNomeProduto.MaxLength = 50
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.ReadOnly = True
        Me.txtNomeProduto.Size = New System.Drawing.Size(344, 26)
        Me.txtNomeProduto.TabIndex = 1
        Me.txtNomeProduto.TabStop = False
        Me.txtNomeProduto.Text = "PIZZA MUZZARELA"
        'lblCodigoProduto
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCodigoProduto.ForeColor = System.Drawing.Color.Navy
        Me.lblCodigoProduto.Location = New System.Drawing.Point(16, 24)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(96, 23)
        Me.lblCodigoProduto.TabIndex = 5
        Me.lblCodigoProduto.Text = "Código Produto"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'PbHeaderNome
        Me.PbHeaderNome.Active = False
        Me.PbHeaderNome.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbHeaderNome.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows_XP
        Me.PbHeaderNome.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderNome.Bevel = 0
        Me.PbHeaderNome.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderNome.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PbHeaderNome.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbHeaderNome.CornerRoundingLevel = "1;0;0;0"
        Me.PbHeaderNome.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderNome.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderNome.DisabledGradient = True
        Me.PbHeaderNome.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderNome.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderNome.DownGradient = True
        Me.PbHeaderNome.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderNome.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderNome.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindows_XP
        Me.PbHeaderNome.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbHeaderNome.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderNome.ForeColor = System.Drawing.Color.White
        Me.PbHeaderNome.Gradient = True
        Me.PbHeaderNome.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderNome.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderNome.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderNome.Location = New System.Drawing.Point(101, 6)
        Me.PbHeaderNome.Menu = True
        Me.PbHeaderNome.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdXP
        Me.PbHeaderNome.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderNome.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderNome.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PbHeaderNome.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderNome.MouseInGradient = True
        Me.PbHeaderNome.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderNome.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderNome.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbHeaderNome.Name = "PbHeaderNome"
        Me.PbHeaderNome.ShowDefaultBorder = False
        Me.PbHeaderNome.ShowMenuButtonTriangle = False
        Me.PbHeaderNome.Size = New System.Drawing.Size(200, 25)
        Me.PbHeaderNome.TabIndex = 3
        Me.PbHeaderNome.TabStop = False
        Me.PbHeaderNome.Text = "Descrição"
        Me.PbHeaderNome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderNome.TextMargins = "0;0;0;0"
        Me.PbHeaderNome.TextWrap = True
        Me.PbHeaderNome.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        'PbHeaderCodigo
        Me.PbHeaderCodigo.Active = False
        Me.PbHeaderCodigo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows_XP
        Me.PbHeaderCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderCodigo.Bevel = 0
        Me.PbHeaderCodigo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderCodigo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PbHeaderCodigo.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbHeaderCodigo.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderCodigo.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderCodigo.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderCodigo.DisabledGradient = True
        Me.PbHeaderCodigo.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderCodigo.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderCodigo.DownGradient = True
        Me.PbHeaderCodigo.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderCodigo.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderCodigo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindows_XP
        Me.PbHeaderCodigo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbHeaderCodigo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderCodigo.ForeColor = System.Drawing.Color.White
        Me.PbHeaderCodigo.Gradient = True
        Me.PbHeaderCodigo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderCodigo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderCodigo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderCodigo.Location = New System.Drawing.Point(1, 6)
        Me.PbHeaderCodigo.Menu = True
        Me.PbHeaderCodigo.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdXP
        Me.PbHeaderCodigo.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderCodigo.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderCodigo.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PbHeaderCodigo.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderCodigo.MouseInGradient = True
        Me.PbHeaderCodigo.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderCodigo.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderCodigo.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbHeaderCodigo.Name = "PbHeaderCodigo"
        Me.PbHeaderCodigo.ShowDefaultBorder = False
        Me.PbHeaderCodigo.ShowMenuButtonTriangle = False
        Me.PbHeaderCodigo.Size = New System.Drawing.Size(100, 25)
        Me.PbHeaderCodigo.TabIndex = 4
        Me.PbHeaderCodigo.TabStop = False
        Me.PbHeaderCodigo.Text = "Código"
        Me.PbHeaderCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderCodigo.TextMargins = "0;0;0;0"
        Me.PbHeaderCodigo.TextWrap = True
        Me.PbHeaderCodigo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        'PbHeaderQtde
        Me.PbHeaderQtde.Active = False
        Me.PbHeaderQtde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbHeaderQtde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows_XP
        Me.PbHeaderQtde.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderQtde.Bevel = 0
        Me.PbHeaderQtde.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderQtde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PbHeaderQtde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbHeaderQtde.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderQtde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderQtde.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderQtde.DisabledGradient = True
        Me.PbHeaderQtde.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderQtde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderQtde.DownGradient = True
        Me.PbHeaderQtde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderQtde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderQtde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindows_XP
        Me.PbHeaderQtde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbHeaderQtde.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderQtde.ForeColor = System.Drawing.Color.White
        Me.PbHeaderQtde.Gradient = True
        Me.PbHeaderQtde.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderQtde.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderQtde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderQtde.Location = New System.Drawing.Point(301, 6)
        Me.PbHeaderQtde.Menu = True
        Me.PbHeaderQtde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdXP
        Me.PbHeaderQtde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderQtde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderQtde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PbHeaderQtde.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderQtde.MouseInGradient = True
        Me.PbHeaderQtde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderQtde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderQtde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbHeaderQtde.Name = "PbHeaderQtde"
        Me.PbHeaderQtde.ShowDefaultBorder = False
        Me.PbHeaderQtde.ShowMenuButtonTriangle = False
        Me.PbHeaderQtde.Size = New System.Drawing.Size(105, 25)
        Me.PbHeaderQtde.TabIndex = 5
        Me.PbHeaderQtde.TabStop = False
        Me.PbHeaderQtde.Text = "Qtde"
        Me.PbHeaderQtde.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbHeaderQtde.TextMargins = "0;0;3;0"
        Me.PbHeaderQtde.TextWrap = True
        Me.PbHeaderQtde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        'PbHeaderValor
        Me.PbHeaderValor.Active = False
        Me.PbHeaderValor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbHeaderValor.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows_XP
        Me.PbHeaderValor.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderValor.Bevel = 0
        Me.PbHeaderValor.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderValor.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PbHeaderValor.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbHeaderValor.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderValor.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbHeaderValor.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderValor.DisabledGradient = True
        Me.PbHeaderValor.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderValor.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderValor.DownGradient = True
        Me.PbHeaderValor.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderValor.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderValor.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindows_XP
        Me.PbHeaderValor.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbHeaderValor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderValor.ForeColor = System.Drawing.Color.White
        Me.PbHeaderValor.Gradient = True
        Me.PbHeaderValor.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbHeaderValor.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbHeaderValor.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbHeaderValor.Location = New System.Drawing.Point(511, 6)
        Me.PbHeaderValor.Menu = True
        Me.PbHeaderValor.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdXP
        Me.PbHeaderValor.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbHeaderValor.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbHeaderValor.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PbHeaderValor.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderValor.MouseInGradient = True
        Me.PbHeaderValor.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbHeaderValor.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbHeaderValor.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PbHeaderValor.Name = "PbHeaderValor"
        Me.PbHeaderValor.ShowDefaultBorder = False
        Me.PbHeaderValor.ShowMenuButtonTriangle = False
        Me.PbHeaderValor.Size = New System.Drawing.Size(110, 25)
        Me.PbHeaderValor.TabIndex = 6
        Me.PbHeaderValor.TabStop = False
        Me.PbHeaderValor.Text = "Valor"
        Me.PbHeaderValor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbHeaderValor.TextMargins = "0;0;5;0"
        Me.PbHeaderValor.TextWrap = True
        Me.PbHeaderValor.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        'PowerButton1
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows_XP
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.Bevel = 0
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PowerButton1.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PowerButton1.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton1.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindows_XP
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1.ForeColor = System.Drawing.Color.White
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton1.Location = New System.Drawing.Point(406, 6)
        Me.PowerButton1.Menu = True
        Me.PowerButton1.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdXP
        Me.PowerButton1.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdNoSound
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(105, 25)
        Me.PowerButton1.TabIndex = 368
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.Text = "Preço"
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton1.TextMargins = "0;0;3;0"
        Me.PowerButton1.TextWrap = True
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        'ImageList2
        Me.ImageList2.ImageSize = New System.Drawing.Size(58, 60)
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        'ImageList3
        Me.ImageList3.ImageSize = New System.Drawing.Size(58, 60)
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        'PbBarraRodape
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdWindows_XP
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdFlat
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdWindows_XP
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdFadeOutLevel4
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdFadeOutLevel3
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 345)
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
        Me.PbBarraRodape.Size = New System.Drawing.Size(696, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = "F1 -  Repetir Quantidade  |  F2 - Continuar  |  F8 - Cancelar Tudo  |  <Menos> -" & _
                " Cancelar Último  |  <Delete> - Cancelar Item"
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdDefault
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.PbHeaderCodigo)
        Me.GroupBox2.Controls.Add(Me.PbHeaderNome)
        Me.GroupBox2.Controls.Add(Me.PbHeaderQtde)
        Me.GroupBox2.Controls.Add(Me.PowerButton1)
        Me.GroupBox2.Controls.Add(Me.PbHeaderValor)
        Me.GroupBox2.Controls.Add(Me.ltwProduto)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(623, 136)
        Me.GroupBox2.TabIndex = 370
        Me.GroupBox2.TabStop = False
        'lblPrecoMaior
        Me.lblPrecoMaior.BackColor = System.Drawing.Color.Transparent
        Me.lblPrecoMaior.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPrecoMaior.ForeColor = System.Drawing.Color.Navy
        Me.lblPrecoMaior.Location = New System.Drawing.Point(440, 240)
        Me.lblPrecoMaior.Name = "lblPrecoMaior"
        Me.lblPrecoMaior.Size = New System.Drawing.Size(96, 23)
        Me.lblPrecoMaior.TabIndex = 11
        Me.lblPrecoMaior.Text = "Preço Maior :"
        Me.lblPrecoMaior.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtPrecoMaior
        Me.txtPrecoMaior.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPrecoMaior.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPrecoMaior.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.BrancoEhAzulClaro
        Me.txtPrecoMaior.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPrecoMaior.Foco = Controles.TextoNumerico.TipoGotFocus.FundoBrancoEhAzulClaro
        Me.txtPrecoMaior.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoMaior.ForeColor = System.Drawing.Color.White
        Me.txtPrecoMaior.Formatacao = Controles.TextoNumerico.TipoFormatacao.Monetaria
        Me.txtPrecoMaior.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.NenhumaCor
        Me.txtPrecoMaior.Location = New System.Drawing.Point(526, 240)
        Me.txtPrecoMaior.MaxLength = 8
        Me.txtPrecoMaior.Name = "txtPrecoMaior"
        Me.txtPrecoMaior.ReadOnly = True
        Me.txtPrecoMaior.Size = New System.Drawing.Size(112, 23)
        Me.txtPrecoMaior.TabIndex = 12
        Me.txtPrecoMaior.Text = "15,00"
        Me.txtPrecoMaior.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Panel1
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PboxPizza)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(9, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(672, 296)
        Me.Panel1.TabIndex = 371
        'GroupBox1
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblNomeProduto)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.lblCodigoProduto)
        Me.GroupBox1.Controls.Add(Me.txtCodigoProduto)
        Me.GroupBox1.Controls.Add(Me.txtNomeProduto)
        Me.GroupBox1.Controls.Add(Me.lblQtde)
        Me.GroupBox1.Controls.Add(Me.txtQtde)
        Me.GroupBox1.Controls.Add(Me.txtPrecoMaior)
        Me.GroupBox1.Controls.Add(Me.lblPrecoMaior)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(656, 280)
        Me.GroupBox1.TabIndex = 371
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Frações"
        'lblNomeProduto
        Me.lblNomeProduto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNomeProduto.ForeColor = System.Drawing.Color.Navy
        Me.lblNomeProduto.Location = New System.Drawing.Point(176, 24)
        Me.lblNomeProduto.Name = "lblNomeProduto"
        Me.lblNomeProduto.Size = New System.Drawing.Size(96, 23)
        Me.lblNomeProduto.TabIndex = 371
        Me.lblNomeProduto.Text = "Código Produto"
        Me.lblNomeProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'FRM_Vendas_Fracoes
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(690, 364)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbMenuBarra)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Fracoes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frações"
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
