Partial Class FRM_Agrupamento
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents PbMenuLeituraX As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMeuReducaoZ As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuContinua As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuBarra As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ListaCartoesAgrupados As System.Windows.Forms.ListView
    Friend WithEvents PbHeaderPrincipal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderAgrupado As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderVIP As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderConsumacao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderConsumido As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblMesaPrincipal As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents txtMesaPrincipal As Controles.TextoNumerico
    Friend WithEvents txtMesaAgrupada As Controles.TextoNumerico
    Friend WithEvents lblMesaAgrupada As System.Windows.Forms.Label
    Friend WithEvents PbMenuLimpaLista As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuLimpaUltimoLista As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelaAgrupamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelaUm As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Agrupamento))
        Me.PbMenuBarra = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuLeituraX = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMeuReducaoZ = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuContinua = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuLimpaLista = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuLimpaUltimoLista = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCancelaAgrupamento = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCancelaUm = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton()
        Me.ListaCartoesAgrupados = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtMesaPrincipal = New Controles.TextoNumerico()
        Me.lblMesaAgrupada = New System.Windows.Forms.Label()
        Me.txtMesaAgrupada = New Controles.TextoNumerico()
        Me.PbHeaderConsumido = New Pelvatra.PowerTouch.PowerButton()
        Me.PbHeaderConsumacao = New Pelvatra.PowerTouch.PowerButton()
        Me.PbHeaderVIP = New Pelvatra.PowerTouch.PowerButton()
        Me.PbHeaderAgrupado = New Pelvatra.PowerTouch.PowerButton()
        Me.PbHeaderPrincipal = New Pelvatra.PowerTouch.PowerButton()
        Me.lblMesaPrincipal = New System.Windows.Forms.Label()
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PbMenuBarra
        '
        Me.PbMenuBarra.Active = False
        Me.PbMenuBarra.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbMenuBarra.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuBarra.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuBarra.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbMenuBarra.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuBarra.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbMenuBarra.DisabledGradient = True
        Me.PbMenuBarra.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuBarra.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuBarra.DisabledImage = CType(resources.GetObject("PbMenuBarra.DisabledImage"), System.Drawing.Image)
        Me.PbMenuBarra.DisabledImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbMenuBarra.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuBarra.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuBarra.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuBarra.DownGradient = True
        Me.PbMenuBarra.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuBarra.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuBarra.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbMenuBarra.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbMenuBarra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuBarra.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuBarra.Gradient = True
        Me.PbMenuBarra.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuBarra.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuBarra.ImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbMenuBarra.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuBarra.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuBarra.ImageMargins = "3;2;0;0"
        Me.PbMenuBarra.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuBarra.Location = New System.Drawing.Point(184, 0)
        Me.PbMenuBarra.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbMenuBarra.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuBarra.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuBarra.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuLeituraX, Me.PbMeuReducaoZ})
        Me.PbMenuBarra.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuBarra.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuBarra.MouseInGradient = True
        Me.PbMenuBarra.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuBarra.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuBarra.Name = "PbMenuBarra"
        Me.PbMenuBarra.ShowDefaultBorder = False
        Me.PbMenuBarra.Size = New System.Drawing.Size(336, 30)
        Me.PbMenuBarra.TabIndex = 3
        Me.PbMenuBarra.TabStop = False
        Me.PbMenuBarra.TextMargins = "16;0;0;0"
        Me.PbMenuBarra.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbMenuLeituraX
        '
        Me.PbMenuLeituraX.Index = 0
        Me.PbMenuLeituraX.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.PbMenuLeituraX.Text = "Leitura X"
        '
        'PbMeuReducaoZ
        '
        Me.PbMeuReducaoZ.Index = 1
        Me.PbMeuReducaoZ.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.PbMeuReducaoZ.Text = "Redução Z"
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuOperacoes.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuOperacoes.DisabledImage = CType(resources.GetObject("PbMenuOperacoes.DisabledImage"), System.Drawing.Image)
        Me.PbMenuOperacoes.DisabledImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuOperacoes.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbMenuOperacoes.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuContinua, Me.PbMenuLimpaLista, Me.PbMenuLimpaUltimoLista, Me.PbMenuCancelaAgrupamento, Me.PbMenuCancelaUm})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(112, 30)
        Me.PbMenuOperacoes.TabIndex = 2
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbMenuContinua
        '
        Me.PbMenuContinua.Index = 0
        Me.PbMenuContinua.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuContinua.Text = "Continua"
        '
        'PbMenuLimpaLista
        '
        Me.PbMenuLimpaLista.Index = 1
        Me.PbMenuLimpaLista.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuLimpaLista.Text = "Cancela Tudo"
        '
        'PbMenuLimpaUltimoLista
        '
        Me.PbMenuLimpaUltimoLista.Index = 2
        Me.PbMenuLimpaUltimoLista.Text = "Cancela Último Item da Lista (-)"
        '
        'PbMenuCancelaAgrupamento
        '
        Me.PbMenuCancelaAgrupamento.Index = 3
        Me.PbMenuCancelaAgrupamento.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbMenuCancelaAgrupamento.Text = "Cancela Agrupamento Completo"
        '
        'PbMenuCancelaUm
        '
        Me.PbMenuCancelaUm.Index = 4
        Me.PbMenuCancelaUm.Text = "Seleciona na Lista e tecle <Delete>"
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuFim.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbMenuFim.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuFim.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbMenuFim.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbMenuFim.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuFim.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuFim.ImageMargins = "10;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuFim.Location = New System.Drawing.Point(112, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuFim.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(72, 30)
        Me.PbMenuFim.TabIndex = 4
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'ListaCartoesAgrupados
        '
        Me.ListaCartoesAgrupados.BackColor = System.Drawing.Color.LightCyan
        Me.ListaCartoesAgrupados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListaCartoesAgrupados.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaCartoesAgrupados.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(64, Byte))
        Me.ListaCartoesAgrupados.FullRowSelect = True
        Me.ListaCartoesAgrupados.GridLines = True
        Me.ListaCartoesAgrupados.HideSelection = False
        Me.ListaCartoesAgrupados.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaCartoesAgrupados.LargeImageList = Me.ImageList1
        Me.ListaCartoesAgrupados.Location = New System.Drawing.Point(16, 109)
        Me.ListaCartoesAgrupados.MultiSelect = False
        Me.ListaCartoesAgrupados.Name = "ListaCartoesAgrupados"
        Me.ListaCartoesAgrupados.Size = New System.Drawing.Size(424, 288)
        Me.ListaCartoesAgrupados.SmallImageList = Me.ImageList1
        Me.ListaCartoesAgrupados.TabIndex = 2
        Me.ListaCartoesAgrupados.View = System.Windows.Forms.View.Details
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(17, 14)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'txtMesaPrincipal
        '
        Me.txtMesaPrincipal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMesaPrincipal.BackColor = System.Drawing.Color.White
        Me.txtMesaPrincipal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Nao
        Me.txtMesaPrincipal.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtMesaPrincipal.Foco = Controles.TextoNumerico.TipoGotFocus.Inverte
        Me.txtMesaPrincipal.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesaPrincipal.ForeColor = System.Drawing.Color.Navy
        Me.txtMesaPrincipal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtMesaPrincipal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Italico
        Me.txtMesaPrincipal.Location = New System.Drawing.Point(16, 40)
        Me.txtMesaPrincipal.MaxLength = 14
        Me.txtMesaPrincipal.Name = "txtMesaPrincipal"
        Me.txtMesaPrincipal.Size = New System.Drawing.Size(160, 53)
        Me.txtMesaPrincipal.TabIndex = 0
        Me.txtMesaPrincipal.Text = "1251"
        '
        'lblMesaAgrupada
        '
        Me.lblMesaAgrupada.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblMesaAgrupada.ForeColor = System.Drawing.Color.Navy
        Me.lblMesaAgrupada.Location = New System.Drawing.Point(200, 16)
        Me.lblMesaAgrupada.Name = "lblMesaAgrupada"
        Me.lblMesaAgrupada.Size = New System.Drawing.Size(152, 23)
        Me.lblMesaAgrupada.TabIndex = 8
        Me.lblMesaAgrupada.Text = "Mesa Agrupada"
        Me.lblMesaAgrupada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMesaAgrupada
        '
        Me.txtMesaAgrupada.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMesaAgrupada.BackColor = System.Drawing.Color.White
        Me.txtMesaAgrupada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Nao
        Me.txtMesaAgrupada.Enabled = False
        Me.txtMesaAgrupada.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtMesaAgrupada.Foco = Controles.TextoNumerico.TipoGotFocus.Inverte
        Me.txtMesaAgrupada.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesaAgrupada.ForeColor = System.Drawing.Color.Navy
        Me.txtMesaAgrupada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtMesaAgrupada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Italico
        Me.txtMesaAgrupada.Location = New System.Drawing.Point(200, 40)
        Me.txtMesaAgrupada.MaxLength = 14
        Me.txtMesaAgrupada.Name = "txtMesaAgrupada"
        Me.txtMesaAgrupada.Size = New System.Drawing.Size(240, 53)
        Me.txtMesaAgrupada.TabIndex = 1
        Me.txtMesaAgrupada.Text = "1251"
        '
        'PbHeaderConsumido
        '
        Me.PbHeaderConsumido.Active = False
        Me.PbHeaderConsumido.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeaderConsumido.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderConsumido.Bevel = 0
        Me.PbHeaderConsumido.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbHeaderConsumido.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderConsumido.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderConsumido.CornerRoundingLevel = "1;0;0;0"
        Me.PbHeaderConsumido.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbHeaderConsumido.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderConsumido.DisabledGradient = True
        Me.PbHeaderConsumido.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbHeaderConsumido.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderConsumido.DownGradient = True
        Me.PbHeaderConsumido.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbHeaderConsumido.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbHeaderConsumido.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeaderConsumido.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeaderConsumido.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderConsumido.ForeColor = System.Drawing.Color.White
        Me.PbHeaderConsumido.Gradient = True
        Me.PbHeaderConsumido.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbHeaderConsumido.GradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbHeaderConsumido.ImageAlign = CType(2, System.Drawing.ContentAlignment)
        Me.PbHeaderConsumido.Location = New System.Drawing.Point(313, 110)
        Me.PbHeaderConsumido.Menu = True
        Me.PbHeaderConsumido.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeaderConsumido.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbHeaderConsumido.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbHeaderConsumido.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderConsumido.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderConsumido.MouseInGradient = True
        Me.PbHeaderConsumido.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbHeaderConsumido.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbHeaderConsumido.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderConsumido.Name = "PbHeaderConsumido"
        Me.PbHeaderConsumido.ShowDefaultBorder = False
        Me.PbHeaderConsumido.ShowMenuButtonTriangle = False
        Me.PbHeaderConsumido.Size = New System.Drawing.Size(88, 21)
        Me.PbHeaderConsumido.TabIndex = 5
        Me.PbHeaderConsumido.TabStop = False
        Me.PbHeaderConsumido.Text = "Sexo"
        Me.PbHeaderConsumido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderConsumido.TextMargins = "0;0;0;0"
        Me.PbHeaderConsumido.TextWrap = True
        Me.PbHeaderConsumido.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbHeaderConsumacao
        '
        Me.PbHeaderConsumacao.Active = False
        Me.PbHeaderConsumacao.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeaderConsumacao.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderConsumacao.Bevel = 0
        Me.PbHeaderConsumacao.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbHeaderConsumacao.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderConsumacao.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderConsumacao.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderConsumacao.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbHeaderConsumacao.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderConsumacao.DisabledGradient = True
        Me.PbHeaderConsumacao.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbHeaderConsumacao.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderConsumacao.DownGradient = True
        Me.PbHeaderConsumacao.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbHeaderConsumacao.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbHeaderConsumacao.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeaderConsumacao.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeaderConsumacao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderConsumacao.ForeColor = System.Drawing.Color.White
        Me.PbHeaderConsumacao.Gradient = True
        Me.PbHeaderConsumacao.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbHeaderConsumacao.GradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbHeaderConsumacao.ImageAlign = CType(2, System.Drawing.ContentAlignment)
        Me.PbHeaderConsumacao.Location = New System.Drawing.Point(217, 110)
        Me.PbHeaderConsumacao.Menu = True
        Me.PbHeaderConsumacao.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeaderConsumacao.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbHeaderConsumacao.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbHeaderConsumacao.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderConsumacao.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderConsumacao.MouseInGradient = True
        Me.PbHeaderConsumacao.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbHeaderConsumacao.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbHeaderConsumacao.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderConsumacao.Name = "PbHeaderConsumacao"
        Me.PbHeaderConsumacao.ShowDefaultBorder = False
        Me.PbHeaderConsumacao.ShowMenuButtonTriangle = False
        Me.PbHeaderConsumacao.Size = New System.Drawing.Size(96, 21)
        Me.PbHeaderConsumacao.TabIndex = 5
        Me.PbHeaderConsumacao.TabStop = False
        Me.PbHeaderConsumacao.Text = "Consumação"
        Me.PbHeaderConsumacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderConsumacao.TextMargins = "0;0;0;0"
        Me.PbHeaderConsumacao.TextWrap = True
        Me.PbHeaderConsumacao.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbHeaderVIP
        '
        Me.PbHeaderVIP.Active = False
        Me.PbHeaderVIP.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeaderVIP.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderVIP.Bevel = 0
        Me.PbHeaderVIP.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbHeaderVIP.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderVIP.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderVIP.CornerRoundingLevel = "1;0;0;0"
        Me.PbHeaderVIP.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbHeaderVIP.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderVIP.DisabledGradient = True
        Me.PbHeaderVIP.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbHeaderVIP.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderVIP.DownGradient = True
        Me.PbHeaderVIP.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbHeaderVIP.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbHeaderVIP.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeaderVIP.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeaderVIP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderVIP.ForeColor = System.Drawing.Color.White
        Me.PbHeaderVIP.Gradient = True
        Me.PbHeaderVIP.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbHeaderVIP.GradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbHeaderVIP.ImageAlign = CType(2, System.Drawing.ContentAlignment)
        Me.PbHeaderVIP.Location = New System.Drawing.Point(401, 110)
        Me.PbHeaderVIP.Menu = True
        Me.PbHeaderVIP.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeaderVIP.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbHeaderVIP.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbHeaderVIP.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderVIP.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderVIP.MouseInGradient = True
        Me.PbHeaderVIP.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbHeaderVIP.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbHeaderVIP.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderVIP.Name = "PbHeaderVIP"
        Me.PbHeaderVIP.ShowDefaultBorder = False
        Me.PbHeaderVIP.ShowMenuButtonTriangle = False
        Me.PbHeaderVIP.Size = New System.Drawing.Size(38, 21)
        Me.PbHeaderVIP.TabIndex = 6
        Me.PbHeaderVIP.TabStop = False
        Me.PbHeaderVIP.Text = "VIP"
        Me.PbHeaderVIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderVIP.TextMargins = "0;0;0;0"
        Me.PbHeaderVIP.TextWrap = True
        Me.PbHeaderVIP.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbHeaderAgrupado
        '
        Me.PbHeaderAgrupado.Active = False
        Me.PbHeaderAgrupado.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeaderAgrupado.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderAgrupado.Bevel = 0
        Me.PbHeaderAgrupado.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbHeaderAgrupado.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderAgrupado.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderAgrupado.CornerRoundingLevel = "0;0;0;0"
        Me.PbHeaderAgrupado.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbHeaderAgrupado.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderAgrupado.DisabledGradient = True
        Me.PbHeaderAgrupado.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbHeaderAgrupado.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderAgrupado.DownGradient = True
        Me.PbHeaderAgrupado.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbHeaderAgrupado.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbHeaderAgrupado.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeaderAgrupado.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeaderAgrupado.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderAgrupado.ForeColor = System.Drawing.Color.White
        Me.PbHeaderAgrupado.Gradient = True
        Me.PbHeaderAgrupado.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbHeaderAgrupado.GradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbHeaderAgrupado.ImageAlign = CType(2, System.Drawing.ContentAlignment)
        Me.PbHeaderAgrupado.Location = New System.Drawing.Point(17, 110)
        Me.PbHeaderAgrupado.Menu = True
        Me.PbHeaderAgrupado.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeaderAgrupado.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbHeaderAgrupado.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbHeaderAgrupado.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderAgrupado.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderAgrupado.MouseInGradient = True
        Me.PbHeaderAgrupado.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbHeaderAgrupado.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbHeaderAgrupado.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderAgrupado.Name = "PbHeaderAgrupado"
        Me.PbHeaderAgrupado.ShowDefaultBorder = False
        Me.PbHeaderAgrupado.ShowMenuButtonTriangle = False
        Me.PbHeaderAgrupado.Size = New System.Drawing.Size(104, 21)
        Me.PbHeaderAgrupado.TabIndex = 4
        Me.PbHeaderAgrupado.TabStop = False
        Me.PbHeaderAgrupado.Text = "Mesa Agrup."
        Me.PbHeaderAgrupado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderAgrupado.TextMargins = "0;0;0;0"
        Me.PbHeaderAgrupado.TextWrap = True
        Me.PbHeaderAgrupado.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbHeaderPrincipal
        '
        Me.PbHeaderPrincipal.Active = False
        Me.PbHeaderPrincipal.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbHeaderPrincipal.BackColor = System.Drawing.SystemColors.Control
        Me.PbHeaderPrincipal.Bevel = 0
        Me.PbHeaderPrincipal.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbHeaderPrincipal.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderPrincipal.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderPrincipal.CornerRoundingLevel = "1;0;0;0"
        Me.PbHeaderPrincipal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbHeaderPrincipal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderPrincipal.DisabledGradient = True
        Me.PbHeaderPrincipal.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbHeaderPrincipal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderPrincipal.DownGradient = True
        Me.PbHeaderPrincipal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbHeaderPrincipal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbHeaderPrincipal.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbHeaderPrincipal.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbHeaderPrincipal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbHeaderPrincipal.ForeColor = System.Drawing.Color.White
        Me.PbHeaderPrincipal.Gradient = True
        Me.PbHeaderPrincipal.GradientColor1 = System.Drawing.Color.FromArgb(CType(100, Byte), CType(149, Byte), CType(237, Byte))
        Me.PbHeaderPrincipal.GradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PbHeaderPrincipal.ImageAlign = CType(2, System.Drawing.ContentAlignment)
        Me.PbHeaderPrincipal.Location = New System.Drawing.Point(121, 110)
        Me.PbHeaderPrincipal.Menu = True
        Me.PbHeaderPrincipal.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbHeaderPrincipal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbHeaderPrincipal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbHeaderPrincipal.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbHeaderPrincipal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbHeaderPrincipal.MouseInGradient = True
        Me.PbHeaderPrincipal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbHeaderPrincipal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbHeaderPrincipal.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbHeaderPrincipal.Name = "PbHeaderPrincipal"
        Me.PbHeaderPrincipal.ShowDefaultBorder = False
        Me.PbHeaderPrincipal.ShowMenuButtonTriangle = False
        Me.PbHeaderPrincipal.Size = New System.Drawing.Size(96, 21)
        Me.PbHeaderPrincipal.TabIndex = 3
        Me.PbHeaderPrincipal.TabStop = False
        Me.PbHeaderPrincipal.Text = "Mesa Princ."
        Me.PbHeaderPrincipal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbHeaderPrincipal.TextMargins = "0;0;0;0"
        Me.PbHeaderPrincipal.TextWrap = True
        Me.PbHeaderPrincipal.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'lblMesaPrincipal
        '
        Me.lblMesaPrincipal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblMesaPrincipal.ForeColor = System.Drawing.Color.Navy
        Me.lblMesaPrincipal.Location = New System.Drawing.Point(16, 16)
        Me.lblMesaPrincipal.Name = "lblMesaPrincipal"
        Me.lblMesaPrincipal.Size = New System.Drawing.Size(152, 23)
        Me.lblMesaPrincipal.TabIndex = 5
        Me.lblMesaPrincipal.Text = "Mesa Principal"
        Me.lblMesaPrincipal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbBarraRodape.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbBarraRodape.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbBarraRodape.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraRodape.ImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbBarraRodape.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbBarraRodape.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 467)
        Me.PbBarraRodape.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(488, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = "  F2 - Continua  |  F8 - Limpa Lista  |  (-) - Limpa Último  |  F10 - Cancela Ag" & _
        "rupamento"
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PbHeaderConsumacao)
        Me.Panel1.Controls.Add(Me.lblMesaAgrupada)
        Me.Panel1.Controls.Add(Me.txtMesaPrincipal)
        Me.Panel1.Controls.Add(Me.PbHeaderAgrupado)
        Me.Panel1.Controls.Add(Me.PbHeaderVIP)
        Me.Panel1.Controls.Add(Me.PbHeaderPrincipal)
        Me.Panel1.Controls.Add(Me.txtMesaAgrupada)
        Me.Panel1.Controls.Add(Me.PbHeaderConsumido)
        Me.Panel1.Controls.Add(Me.lblMesaPrincipal)
        Me.Panel1.Controls.Add(Me.ListaCartoesAgrupados)
        Me.Panel1.Location = New System.Drawing.Point(13, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(456, 414)
        Me.Panel1.TabIndex = 0
        '
        'FRM_Agrupamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(482, 486)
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
        Me.Name = "FRM_Agrupamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Agrupamento ::"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
