Partial Class FRM_Ajusta_Numeracao_BNF
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents lblCEP As System.Windows.Forms.Label
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents lblNomeCliente As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSubserie As Controles.TextoNumerico
    Friend WithEvents txtSerie As Controles.TextoNumerico
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroInicio As Controles.TextoNumerico
    Friend WithEvents txtNumeroFim As Controles.TextoNumerico
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Ajusta_Numeracao_BNF))
        Me.panelDadosProduto = New System.Windows.Forms.Panel
        Me.btnFimTouch = New DevExpress.XtraEditors.SimpleButton
        Me.btnOkTouch = New DevExpress.XtraEditors.SimpleButton
        Me.btnTecladoTouch = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNumeroFim = New Controles.TextoNumerico
        Me.lblNomeCliente = New System.Windows.Forms.Label
        Me.txtSubserie = New Controles.TextoNumerico
        Me.txtSerie = New Controles.TextoNumerico
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.lblCEP = New System.Windows.Forms.Label
        Me.txtNumeroInicio = New Controles.TextoNumerico
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnOk = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.btnFimTouch)
        Me.panelDadosProduto.Controls.Add(Me.btnOkTouch)
        Me.panelDadosProduto.Controls.Add(Me.btnTecladoTouch)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 41)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(678, 183)
        Me.panelDadosProduto.TabIndex = 0
        '
        'btnFimTouch
        '
        Me.btnFimTouch.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnFimTouch.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnFimTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFimTouch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnFimTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFimTouch.Appearance.Options.UseBackColor = True
        Me.btnFimTouch.Appearance.Options.UseBorderColor = True
        Me.btnFimTouch.Appearance.Options.UseFont = True
        Me.btnFimTouch.Appearance.Options.UseForeColor = True
        Me.btnFimTouch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFimTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFimTouch.Location = New System.Drawing.Point(601, 110)
        Me.btnFimTouch.Name = "btnFimTouch"
        Me.btnFimTouch.Size = New System.Drawing.Size(66, 56)
        Me.btnFimTouch.TabIndex = 479
        Me.btnFimTouch.Text = "Fim"
        '
        'btnOkTouch
        '
        Me.btnOkTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnOkTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnOkTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnOkTouch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnOkTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnOkTouch.Appearance.Options.UseBackColor = True
        Me.btnOkTouch.Appearance.Options.UseBorderColor = True
        Me.btnOkTouch.Appearance.Options.UseFont = True
        Me.btnOkTouch.Appearance.Options.UseForeColor = True
        Me.btnOkTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnOkTouch.Location = New System.Drawing.Point(521, 110)
        Me.btnOkTouch.Name = "btnOkTouch"
        Me.btnOkTouch.Size = New System.Drawing.Size(66, 56)
        Me.btnOkTouch.TabIndex = 478
        Me.btnOkTouch.Text = "Ok"
        '
        'btnTecladoTouch
        '
        Me.btnTecladoTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnTecladoTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnTecladoTouch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnTecladoTouch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnTecladoTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnTecladoTouch.Appearance.Options.UseBackColor = True
        Me.btnTecladoTouch.Appearance.Options.UseBorderColor = True
        Me.btnTecladoTouch.Appearance.Options.UseFont = True
        Me.btnTecladoTouch.Appearance.Options.UseForeColor = True
        Me.btnTecladoTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnTecladoTouch.Location = New System.Drawing.Point(385, 110)
        Me.btnTecladoTouch.Name = "btnTecladoTouch"
        Me.btnTecladoTouch.Size = New System.Drawing.Size(120, 56)
        Me.btnTecladoTouch.TabIndex = 477
        Me.btnTecladoTouch.Text = "Teclado"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtNumeroFim)
        Me.GroupBox1.Controls.Add(Me.lblNomeCliente)
        Me.GroupBox1.Controls.Add(Me.txtSubserie)
        Me.GroupBox1.Controls.Add(Me.txtSerie)
        Me.GroupBox1.Controls.Add(Me.lblTelefone)
        Me.GroupBox1.Controls.Add(Me.lblCEP)
        Me.GroupBox1.Controls.Add(Me.txtNumeroInicio)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(656, 88)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(187, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 12)
        Me.Label1.TabIndex = 239
        Me.Label1.Text = "a"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNumeroFim
        '
        Me.txtNumeroFim.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroFim.BackColor = System.Drawing.Color.White
        Me.txtNumeroFim.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Azul
        Me.txtNumeroFim.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroFim.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNumeroFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroFim.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroFim.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumeroFim.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNumeroFim.Location = New System.Drawing.Point(216, 34)
        Me.txtNumeroFim.MaxLength = 10
        Me.txtNumeroFim.Name = "txtNumeroFim"
        Me.txtNumeroFim.Size = New System.Drawing.Size(152, 32)
        Me.txtNumeroFim.TabIndex = 1
        Me.txtNumeroFim.Text = "1234567890"
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeCliente.Location = New System.Drawing.Point(24, 18)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.Size = New System.Drawing.Size(120, 12)
        Me.lblNomeCliente.TabIndex = 220
        Me.lblNomeCliente.Text = "nº de Ordem"
        Me.lblNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSubserie
        '
        Me.txtSubserie.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubserie.BackColor = System.Drawing.Color.White
        Me.txtSubserie.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Azul
        Me.txtSubserie.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtSubserie.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSubserie.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubserie.ForeColor = System.Drawing.Color.Navy
        Me.txtSubserie.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSubserie.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtSubserie.Location = New System.Drawing.Point(528, 34)
        Me.txtSubserie.MaxLength = 10
        Me.txtSubserie.Name = "txtSubserie"
        Me.txtSubserie.Size = New System.Drawing.Size(104, 32)
        Me.txtSubserie.TabIndex = 3
        Me.txtSubserie.Tag = "OBRIGATORIO"
        Me.txtSubserie.Text = "1"
        '
        'txtSerie
        '
        Me.txtSerie.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerie.BackColor = System.Drawing.Color.White
        Me.txtSerie.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Azul
        Me.txtSerie.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerie.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerie.ForeColor = System.Drawing.Color.Navy
        Me.txtSerie.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSerie.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtSerie.Location = New System.Drawing.Point(400, 34)
        Me.txtSerie.MaxLength = 10
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(104, 32)
        Me.txtSerie.TabIndex = 2
        Me.txtSerie.Text = "D"
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(400, 18)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelefone.Size = New System.Drawing.Size(64, 12)
        Me.lblTelefone.TabIndex = 237
        Me.lblTelefone.Text = "Serie"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCEP
        '
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(528, 16)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(72, 12)
        Me.lblCEP.TabIndex = 231
        Me.lblCEP.Text = "Subserie"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroInicio
        '
        Me.txtNumeroInicio.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroInicio.BackColor = System.Drawing.Color.White
        Me.txtNumeroInicio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Azul
        Me.txtNumeroInicio.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroInicio.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNumeroInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroInicio.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroInicio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumeroInicio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNumeroInicio.Location = New System.Drawing.Point(24, 34)
        Me.txtNumeroInicio.MaxLength = 10
        Me.txtNumeroInicio.Name = "txtNumeroInicio"
        Me.txtNumeroInicio.Size = New System.Drawing.Size(152, 32)
        Me.txtNumeroInicio.TabIndex = 0
        Me.txtNumeroInicio.Text = "1234567890"
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "1247.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "btn7.BackgroundImage.jpg")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnOk})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 25
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit1})
        Me.bmrMenu.ShowCloseButton = True
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cboMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboMenuOperacoes
        '
        Me.cboMenuOperacoes.Caption = "&Operações"
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 2
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnOk)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnOk
        '
        Me.btnOk.Caption = "Ok"
        Me.btnOk.Id = 24
        Me.btnOk.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.ShortcutKeyDisplayString = "F2"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(698, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 248)
        Me.BarDockControl2.Size = New System.Drawing.Size(698, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 211)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(698, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 211)
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 231)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(698, 17)
        Me.lblRodape.TabIndex = 17
        '
        'FRM_Ajusta_Numeracao_BNF
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(698, 248)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Ajusta_Numeracao_BNF"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Numeração do Bloco de Nota Fiscal ::"
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnTecladoTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFimTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOkTouch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
End Class
