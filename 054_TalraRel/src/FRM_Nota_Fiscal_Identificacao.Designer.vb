<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Nota_Fiscal_Identificacao
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents lblCEP As System.Windows.Forms.Label
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents lblNomeCliente As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSubserie As Controles.TextoNumerico
    Friend WithEvents txtSerie As Controles.TextoNumerico
    Friend WithEvents txtNumeroBNF As Controles.TextoNumerico

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Nota_Fiscal_Identificacao))
        Me.panelDadosProduto = New System.Windows.Forms.Panel
        Me.btnOk_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnTeclado_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnFim_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnCancelaAtual_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblNomeCliente = New System.Windows.Forms.Label
        Me.txtSubserie = New Controles.TextoNumerico
        Me.txtSerie = New Controles.TextoNumerico
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.lblCEP = New System.Windows.Forms.Label
        Me.txtNumeroBNF = New Controles.TextoNumerico
        Me.lblBarraOperador = New DevExpress.XtraEditors.LabelControl
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuOk = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuPulaNota = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.panelDadosProduto.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelDadosProduto
        '
        Me.panelDadosProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.panelDadosProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDadosProduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDadosProduto.Controls.Add(Me.btnOk_Touch)
        Me.panelDadosProduto.Controls.Add(Me.btnTeclado_Touch)
        Me.panelDadosProduto.Controls.Add(Me.btnFim_Touch)
        Me.panelDadosProduto.Controls.Add(Me.btnCancelaAtual_Touch)
        Me.panelDadosProduto.Controls.Add(Me.GroupBox1)
        Me.panelDadosProduto.Location = New System.Drawing.Point(10, 41)
        Me.panelDadosProduto.Name = "panelDadosProduto"
        Me.panelDadosProduto.Size = New System.Drawing.Size(678, 182)
        Me.panelDadosProduto.TabIndex = 0
        '
        'btnOk_Touch
        '
        Me.btnOk_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnOk_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnOk_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnOk_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnOk_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnOk_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnOk_Touch.Appearance.Options.UseBackColor = True
        Me.btnOk_Touch.Appearance.Options.UseBorderColor = True
        Me.btnOk_Touch.Appearance.Options.UseFont = True
        Me.btnOk_Touch.Appearance.Options.UseForeColor = True
        Me.btnOk_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnOk_Touch.Location = New System.Drawing.Point(521, 110)
        Me.btnOk_Touch.Name = "btnOk_Touch"
        Me.btnOk_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btnOk_Touch.TabIndex = 481
        Me.btnOk_Touch.Text = "Ok"
        '
        'btnTeclado_Touch
        '
        Me.btnTeclado_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnTeclado_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnTeclado_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnTeclado_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnTeclado_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnTeclado_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnTeclado_Touch.Appearance.Options.UseBackColor = True
        Me.btnTeclado_Touch.Appearance.Options.UseBorderColor = True
        Me.btnTeclado_Touch.Appearance.Options.UseFont = True
        Me.btnTeclado_Touch.Appearance.Options.UseForeColor = True
        Me.btnTeclado_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnTeclado_Touch.Location = New System.Drawing.Point(392, 110)
        Me.btnTeclado_Touch.Name = "btnTeclado_Touch"
        Me.btnTeclado_Touch.Size = New System.Drawing.Size(112, 56)
        Me.btnTeclado_Touch.TabIndex = 480
        Me.btnTeclado_Touch.Text = "Teclado"
        '
        'btnFim_Touch
        '
        Me.btnFim_Touch.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnFim_Touch.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnFim_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFim_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnFim_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFim_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnFim_Touch.Appearance.Options.UseBackColor = True
        Me.btnFim_Touch.Appearance.Options.UseBorderColor = True
        Me.btnFim_Touch.Appearance.Options.UseFont = True
        Me.btnFim_Touch.Appearance.Options.UseForeColor = True
        Me.btnFim_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFim_Touch.Location = New System.Drawing.Point(601, 110)
        Me.btnFim_Touch.Name = "btnFim_Touch"
        Me.btnFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.btnFim_Touch.TabIndex = 479
        Me.btnFim_Touch.Text = "Fim"
        '
        'btnCancelaAtual_Touch
        '
        Me.btnCancelaAtual_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnCancelaAtual_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnCancelaAtual_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnCancelaAtual_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnCancelaAtual_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnCancelaAtual_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnCancelaAtual_Touch.Appearance.Options.UseBackColor = True
        Me.btnCancelaAtual_Touch.Appearance.Options.UseBorderColor = True
        Me.btnCancelaAtual_Touch.Appearance.Options.UseFont = True
        Me.btnCancelaAtual_Touch.Appearance.Options.UseForeColor = True
        Me.btnCancelaAtual_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnCancelaAtual_Touch.Location = New System.Drawing.Point(10, 110)
        Me.btnCancelaAtual_Touch.Name = "btnCancelaAtual_Touch"
        Me.btnCancelaAtual_Touch.Size = New System.Drawing.Size(142, 56)
        Me.btnCancelaAtual_Touch.TabIndex = 478
        Me.btnCancelaAtual_Touch.Text = "Cancela Atual"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblNomeCliente)
        Me.GroupBox1.Controls.Add(Me.txtSubserie)
        Me.GroupBox1.Controls.Add(Me.txtSerie)
        Me.GroupBox1.Controls.Add(Me.lblTelefone)
        Me.GroupBox1.Controls.Add(Me.lblCEP)
        Me.GroupBox1.Controls.Add(Me.txtNumeroBNF)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(656, 88)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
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
        Me.txtSubserie.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtSubserie.BackColor = System.Drawing.Color.White
        Me.txtSubserie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSubserie.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSubserie.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubserie.Foco = Controles.TextoNumerico.TipoGotFocus.FundoLaranja
        Me.txtSubserie.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubserie.ForeColor = System.Drawing.Color.Navy
        Me.txtSubserie.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSubserie.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSubserie.Location = New System.Drawing.Point(472, 34)
        Me.txtSubserie.MaxLength = 50
        Me.txtSubserie.MostrarMensagem = True
        Me.txtSubserie.Name = "txtSubserie"
        Me.txtSubserie.ReadOnly = True
        Me.txtSubserie.Size = New System.Drawing.Size(160, 32)
        Me.txtSubserie.TabIndex = 2
        Me.txtSubserie.Tag = "OBRIGATORIO"
        Me.txtSubserie.Text = "A"
        '
        'txtSerie
        '
        Me.txtSerie.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtSerie.BackColor = System.Drawing.Color.White
        Me.txtSerie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSerie.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSerie.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerie.Foco = Controles.TextoNumerico.TipoGotFocus.CorFont
        Me.txtSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerie.ForeColor = System.Drawing.Color.Navy
        Me.txtSerie.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSerie.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtSerie.Location = New System.Drawing.Point(280, 34)
        Me.txtSerie.MaxLength = 50
        Me.txtSerie.MostrarMensagem = True
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.ReadOnly = True
        Me.txtSerie.Size = New System.Drawing.Size(160, 32)
        Me.txtSerie.TabIndex = 1
        Me.txtSerie.TabStop = False
        Me.txtSerie.Text = "D1"
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(280, 18)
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
        Me.lblCEP.Location = New System.Drawing.Point(472, 16)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(72, 12)
        Me.lblCEP.TabIndex = 231
        Me.lblCEP.Text = "Subserie"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumeroBNF
        '
        Me.txtNumeroBNF.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroBNF.BackColor = System.Drawing.Color.White
        Me.txtNumeroBNF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtNumeroBNF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumeroBNF.Foco = Controles.TextoNumerico.TipoGotFocus.CorFont
        Me.txtNumeroBNF.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroBNF.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroBNF.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroInteiro
        Me.txtNumeroBNF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtNumeroBNF.Location = New System.Drawing.Point(24, 34)
        Me.txtNumeroBNF.MaxLength = 50
        Me.txtNumeroBNF.MostrarMensagem = True
        Me.txtNumeroBNF.Name = "txtNumeroBNF"
        Me.txtNumeroBNF.ReadOnly = True
        Me.txtNumeroBNF.Size = New System.Drawing.Size(224, 32)
        Me.txtNumeroBNF.TabIndex = 0
        Me.txtNumeroBNF.TabStop = False
        Me.txtNumeroBNF.Text = "1234567890"
        '
        'lblBarraOperador
        '
        Me.lblBarraOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraOperador.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblBarraOperador.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraOperador.Location = New System.Drawing.Point(0, 228)
        Me.lblBarraOperador.Name = "lblBarraOperador"
        Me.lblBarraOperador.Size = New System.Drawing.Size(698, 19)
        Me.lblBarraOperador.TabIndex = 481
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuOk, Me.btnMenuPulaNota})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 21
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOk), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuPulaNota)})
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
        'btnMenuOk
        '
        Me.btnMenuOk.Caption = "Ok"
        Me.btnMenuOk.Id = 19
        Me.btnMenuOk.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuOk.Name = "btnMenuOk"
        Me.btnMenuOk.ShortcutKeyDisplayString = "F2"
        '
        'btnMenuPulaNota
        '
        Me.btnMenuPulaNota.Caption = "Cancela Nota Atual"
        Me.btnMenuPulaNota.Id = 20
        Me.btnMenuPulaNota.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuPulaNota.Name = "btnMenuPulaNota"
        Me.btnMenuPulaNota.ShortcutKeyDisplayString = "F3"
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
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 247)
        Me.BarDockControl2.Size = New System.Drawing.Size(698, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 210)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(698, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 210)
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
        'FRM_Nota_Fiscal_Identificacao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(698, 247)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraOperador)
        Me.Controls.Add(Me.panelDadosProduto)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Nota_Fiscal_Identificacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Documento de Substituição ao Cupom Fiscal ::"
        Me.panelDadosProduto.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBarraOperador As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuPulaNota As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnFim_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelaAtual_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTeclado_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOk_Touch As DevExpress.XtraEditors.SimpleButton
End Class
