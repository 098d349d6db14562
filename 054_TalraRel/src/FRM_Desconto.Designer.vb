<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Desconto
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Desconto))
        Me.lblPorcentagem = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtMotivo = New Controles.TextoNumerico()
        Me.txtPorcentagem = New Controles.TextoNumerico()
        Me.lblMotivo = New System.Windows.Forms.Label()
        Me.txtReais = New Controles.TextoNumerico()
        Me.lblReais = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.sbtFim = New DevExpress.XtraEditors.SimpleButton()
        Me.sbtOk = New DevExpress.XtraEditors.SimpleButton()
        Me.sbtTeclado = New DevExpress.XtraEditors.SimpleButton()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.txtValorConta = New DevExpress.XtraBars.BarStaticItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPorcentagem
        '
        Me.lblPorcentagem.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblPorcentagem.ForeColor = System.Drawing.Color.Navy
        Me.lblPorcentagem.Location = New System.Drawing.Point(104, 24)
        Me.lblPorcentagem.Name = "lblPorcentagem"
        Me.lblPorcentagem.Size = New System.Drawing.Size(48, 32)
        Me.lblPorcentagem.TabIndex = 8
        Me.lblPorcentagem.Text = "(%)"
        Me.lblPorcentagem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtMotivo)
        Me.GroupBox1.Controls.Add(Me.txtPorcentagem)
        Me.GroupBox1.Controls.Add(Me.lblPorcentagem)
        Me.GroupBox1.Controls.Add(Me.lblMotivo)
        Me.GroupBox1.Controls.Add(Me.txtReais)
        Me.GroupBox1.Controls.Add(Me.lblReais)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(736, 76)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtMotivo
        '
        Me.txtMotivo.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtMotivo.BackColor = System.Drawing.Color.White
        Me.txtMotivo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtMotivo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMotivo.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtMotivo.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotivo.ForeColor = System.Drawing.Color.Navy
        Me.txtMotivo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtMotivo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtMotivo.Location = New System.Drawing.Point(416, 24)
        Me.txtMotivo.MaxLength = 50
        Me.txtMotivo.MostrarMensagem = True
        Me.txtMotivo.Name = "txtMotivo"
        Me.txtMotivo.Size = New System.Drawing.Size(304, 32)
        Me.txtMotivo.TabIndex = 2
        Me.txtMotivo.Tag = "OBRIGATORIO"
        '
        'txtPorcentagem
        '
        Me.txtPorcentagem.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPorcentagem.BackColor = System.Drawing.Color.White
        Me.txtPorcentagem.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPorcentagem.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPorcentagem.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtPorcentagem.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorcentagem.ForeColor = System.Drawing.Color.Navy
        Me.txtPorcentagem.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtPorcentagem.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPorcentagem.Location = New System.Drawing.Point(16, 24)
        Me.txtPorcentagem.MaxLength = 5
        Me.txtPorcentagem.MostrarMensagem = True
        Me.txtPorcentagem.Name = "txtPorcentagem"
        Me.txtPorcentagem.Size = New System.Drawing.Size(80, 32)
        Me.txtPorcentagem.TabIndex = 0
        Me.txtPorcentagem.Tag = "OBRIGATORIO"
        Me.txtPorcentagem.Text = "2,30"
        Me.txtPorcentagem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMotivo
        '
        Me.lblMotivo.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblMotivo.ForeColor = System.Drawing.Color.Navy
        Me.lblMotivo.Location = New System.Drawing.Point(336, 24)
        Me.lblMotivo.Name = "lblMotivo"
        Me.lblMotivo.Size = New System.Drawing.Size(88, 32)
        Me.lblMotivo.TabIndex = 100
        Me.lblMotivo.Text = "Motivo:"
        Me.lblMotivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReais
        '
        Me.txtReais.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtReais.BackColor = System.Drawing.Color.White
        Me.txtReais.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtReais.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtReais.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtReais.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReais.ForeColor = System.Drawing.Color.Navy
        Me.txtReais.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
        Me.txtReais.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtReais.Location = New System.Drawing.Point(176, 24)
        Me.txtReais.MaxLength = 8
        Me.txtReais.MostrarMensagem = True
        Me.txtReais.Name = "txtReais"
        Me.txtReais.Size = New System.Drawing.Size(80, 32)
        Me.txtReais.TabIndex = 1
        Me.txtReais.Tag = "OBRIGATORIO"
        Me.txtReais.Text = "2,30"
        Me.txtReais.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblReais
        '
        Me.lblReais.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblReais.ForeColor = System.Drawing.Color.Navy
        Me.lblReais.Location = New System.Drawing.Point(264, 24)
        Me.lblReais.Name = "lblReais"
        Me.lblReais.Size = New System.Drawing.Size(48, 32)
        Me.lblReais.TabIndex = 18
        Me.lblReais.Text = "(R$)"
        Me.lblReais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.sbtFim)
        Me.PanelControl1.Controls.Add(Me.sbtOk)
        Me.PanelControl1.Controls.Add(Me.sbtTeclado)
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Location = New System.Drawing.Point(9, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(752, 168)
        Me.PanelControl1.TabIndex = 0
        '
        'sbtFim
        '
        Me.sbtFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbtFim.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.sbtFim.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.sbtFim.Appearance.Options.UseFont = True
        Me.sbtFim.Appearance.Options.UseForeColor = True
        Me.sbtFim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.sbtFim.Location = New System.Drawing.Point(664, 96)
        Me.sbtFim.Name = "sbtFim"
        Me.sbtFim.Size = New System.Drawing.Size(64, 56)
        Me.sbtFim.TabIndex = 479
        Me.sbtFim.Text = "Fim"
        '
        'sbtOk
        '
        Me.sbtOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbtOk.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.sbtOk.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.sbtOk.Appearance.Options.UseFont = True
        Me.sbtOk.Appearance.Options.UseForeColor = True
        Me.sbtOk.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.sbtOk.Location = New System.Drawing.Point(580, 96)
        Me.sbtOk.Name = "sbtOk"
        Me.sbtOk.Size = New System.Drawing.Size(64, 56)
        Me.sbtOk.TabIndex = 478
        Me.sbtOk.Text = "OK"
        '
        'sbtTeclado
        '
        Me.sbtTeclado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbtTeclado.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.sbtTeclado.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.sbtTeclado.Appearance.Options.UseFont = True
        Me.sbtTeclado.Appearance.Options.UseForeColor = True
        Me.sbtTeclado.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.sbtTeclado.Location = New System.Drawing.Point(448, 96)
        Me.sbtTeclado.Name = "sbtTeclado"
        Me.sbtTeclado.Size = New System.Drawing.Size(112, 56)
        Me.sbtTeclado.TabIndex = 477
        Me.sbtTeclado.Text = "Teclado"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.BarStaticItem1, Me.txtValorConta})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 23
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.txtValorConta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItem1.Caption = "                                                                                                                           "
        Me.BarStaticItem1.Id = 22
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'txtValorConta
        '
        Me.txtValorConta.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.txtValorConta.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtValorConta.Caption = "Valor Conta"
        Me.txtValorConta.Id = 21
        Me.txtValorConta.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtValorConta.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.txtValorConta.ItemAppearance.Normal.Options.UseFont = True
        Me.txtValorConta.ItemAppearance.Normal.Options.UseForeColor = True
        Me.txtValorConta.Name = "txtValorConta"
        Me.txtValorConta.TextAlignment = System.Drawing.StringAlignment.Near
        Me.txtValorConta.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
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
        Me.BarDockControl1.Size = New System.Drawing.Size(770, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 232)
        Me.BarDockControl2.Size = New System.Drawing.Size(770, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 195)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(770, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 195)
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
        'lblBarraRodape
        '
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 213)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(770, 19)
        Me.lblBarraRodape.TabIndex = 479
        '
        'FRM_Desconto
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(770, 232)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Desconto"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Desconto ::"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPorcentagem As System.Windows.Forms.Label
    Friend WithEvents lblMotivo As System.Windows.Forms.Label
    Friend WithEvents txtReais As Controles.TextoNumerico
    Friend WithEvents lblReais As System.Windows.Forms.Label
    Friend WithEvents txtPorcentagem As Controles.TextoNumerico
    Friend WithEvents txtMotivo As Controles.TextoNumerico
    Friend WithEvents sbtFim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbtOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents txtValorConta As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbtTeclado As DevExpress.XtraEditors.SimpleButton
End Class
