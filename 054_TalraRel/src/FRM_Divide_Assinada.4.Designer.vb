Partial Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Divide_Assinada))
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtTotalDigitado)
        Me.Panel1.Controls.Add(Me.txtValorAssinada)
        Me.Panel1.Controls.Add(Me.lblLoja)
        Me.Panel1.Controls.Add(Me.txtLimite6)
        Me.Panel1.Controls.Add(Me.lblTotalDigitado)
        Me.Panel1.Controls.Add(Me.lblValorAssinada)
        Me.Panel1.Controls.Add(Me.txtBusca12)
        Me.Panel1.Controls.Add(Me.txtBusca11)
        Me.Panel1.Controls.Add(Me.txtBusca10)
        Me.Panel1.Controls.Add(Me.txtBusca9)
        Me.Panel1.Controls.Add(Me.txtBusca8)
        Me.Panel1.Controls.Add(Me.txtBusca7)
        Me.Panel1.Controls.Add(Me.txtBusca6)
        Me.Panel1.Controls.Add(Me.txtBusca5)
        Me.Panel1.Controls.Add(Me.txtBusca4)
        Me.Panel1.Controls.Add(Me.txtBusca3)
        Me.Panel1.Controls.Add(Me.txtBusca2)
        Me.Panel1.Controls.Add(Me.txtBusca1)
        Me.Panel1.Controls.Add(Me.lblValor)
        Me.Panel1.Controls.Add(Me.lblPermitido)
        Me.Panel1.Controls.Add(Me.lblLimite)
        Me.Panel1.Controls.Add(Me.lblSaldo)
        Me.Panel1.Controls.Add(Me.lblCliente)
        Me.Panel1.Controls.Add(Me.lblBusca)
        Me.Panel1.Controls.Add(Me.txtLimite5)
        Me.Panel1.Controls.Add(Me.txtLimite4)
        Me.Panel1.Controls.Add(Me.txtLimite3)
        Me.Panel1.Controls.Add(Me.txtLimite2)
        Me.Panel1.Controls.Add(Me.txtNome12)
        Me.Panel1.Controls.Add(Me.txtNome11)
        Me.Panel1.Controls.Add(Me.txtNome10)
        Me.Panel1.Controls.Add(Me.txtValor1)
        Me.Panel1.Controls.Add(Me.txtValor9)
        Me.Panel1.Controls.Add(Me.txtLimite1)
        Me.Panel1.Controls.Add(Me.txtNome9)
        Me.Panel1.Controls.Add(Me.txtValor12)
        Me.Panel1.Controls.Add(Me.txtValor11)
        Me.Panel1.Controls.Add(Me.txtNome8)
        Me.Panel1.Controls.Add(Me.txtNome7)
        Me.Panel1.Controls.Add(Me.txtValor10)
        Me.Panel1.Controls.Add(Me.txtValor5)
        Me.Panel1.Controls.Add(Me.txtNome6)
        Me.Panel1.Controls.Add(Me.txtValor4)
        Me.Panel1.Controls.Add(Me.txtNome5)
        Me.Panel1.Controls.Add(Me.txtNome4)
        Me.Panel1.Controls.Add(Me.txtValor8)
        Me.Panel1.Controls.Add(Me.txtValor7)
        Me.Panel1.Controls.Add(Me.txtNome3)
        Me.Panel1.Controls.Add(Me.txtValor6)
        Me.Panel1.Controls.Add(Me.txtNome2)
        Me.Panel1.Controls.Add(Me.txtNome1)
        Me.Panel1.Controls.Add(Me.txtPermitido12)
        Me.Panel1.Controls.Add(Me.txtPermitido11)
        Me.Panel1.Controls.Add(Me.txtLimite7)
        Me.Panel1.Controls.Add(Me.txtPermitido10)
        Me.Panel1.Controls.Add(Me.txtPermitido9)
        Me.Panel1.Controls.Add(Me.txtPermitido8)
        Me.Panel1.Controls.Add(Me.txtPermitido7)
        Me.Panel1.Controls.Add(Me.txtPermitido6)
        Me.Panel1.Controls.Add(Me.txtPermitido5)
        Me.Panel1.Controls.Add(Me.txtPermitido4)
        Me.Panel1.Controls.Add(Me.txtPermitido3)
        Me.Panel1.Controls.Add(Me.txtPermitido2)
        Me.Panel1.Controls.Add(Me.txtPermitido1)
        Me.Panel1.Controls.Add(Me.txtLimite12)
        Me.Panel1.Controls.Add(Me.txtLimite11)
        Me.Panel1.Controls.Add(Me.txtLimite8)
        Me.Panel1.Controls.Add(Me.txtLimite10)
        Me.Panel1.Controls.Add(Me.txtValor3)
        Me.Panel1.Controls.Add(Me.txtValor2)
        Me.Panel1.Controls.Add(Me.txtLimite9)
        Me.Panel1.Controls.Add(Me.txtSaldo12)
        Me.Panel1.Controls.Add(Me.txtSaldo11)
        Me.Panel1.Controls.Add(Me.txtSaldo10)
        Me.Panel1.Controls.Add(Me.txtSaldo9)
        Me.Panel1.Controls.Add(Me.txtSaldo8)
        Me.Panel1.Controls.Add(Me.txtSaldo7)
        Me.Panel1.Controls.Add(Me.txtSaldo6)
        Me.Panel1.Controls.Add(Me.txtSaldo5)
        Me.Panel1.Controls.Add(Me.txtSaldo4)
        Me.Panel1.Controls.Add(Me.txtSaldo3)
        Me.Panel1.Controls.Add(Me.txtSaldo2)
        Me.Panel1.Controls.Add(Me.txtSaldo1)
        Me.Panel1.Controls.Add(Me.lblBuscarPor)
        Me.Panel1.Controls.Add(Me.lblParcela1)
        Me.Panel1.Controls.Add(Me.lblParcela2)
        Me.Panel1.Controls.Add(Me.lblParcela3)
        Me.Panel1.Controls.Add(Me.lblParcela4)
        Me.Panel1.Controls.Add(Me.lblParcela5)
        Me.Panel1.Controls.Add(Me.lblParcela6)
        Me.Panel1.Controls.Add(Me.lblParcela7)
        Me.Panel1.Controls.Add(Me.lblParcela8)
        Me.Panel1.Controls.Add(Me.lblParcela9)
        Me.Panel1.Controls.Add(Me.lblParcela10)
        Me.Panel1.Controls.Add(Me.lblParcela11)
        Me.Panel1.Controls.Add(Me.lblParcela12)
        Me.Panel1.Location = New System.Drawing.Point(8, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(746, 464)
        Me.Panel1.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Location = New System.Drawing.Point(19, 47)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(717, 3)
        Me.PanelControl1.TabIndex = 383
        '
        'cboLoja
        '
        Me.cboLoja.Location = New System.Drawing.Point(272, 12)
        Me.cboLoja.MenuManager = Me.bmrMenu
        Me.cboLoja.Name = "cboLoja"
        Me.cboLoja.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboLoja.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.cboLoja.Properties.Appearance.Options.UseFont = True
        Me.cboLoja.Properties.Appearance.Options.UseForeColor = True
        Me.cboLoja.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 11, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.cboLoja.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cboLoja.Properties.NullText = ""
        Me.cboLoja.Size = New System.Drawing.Size(64, 20)
        Me.cboLoja.TabIndex = 1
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuContinuar})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 24
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit2})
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuContinuar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuContinuar
        '
        Me.btnMenuContinuar.Caption = "&Continuar"
        Me.btnMenuContinuar.Id = 23
        Me.btnMenuContinuar.ImageIndex = 1
        Me.btnMenuContinuar.Name = "btnMenuContinuar"
        Me.btnMenuContinuar.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(762, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 512)
        Me.BarDockControl2.Size = New System.Drawing.Size(762, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 475)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(762, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 475)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'cboPesquisa
        '
        Me.cboPesquisa.Location = New System.Drawing.Point(88, 12)
        Me.cboPesquisa.MenuManager = Me.bmrMenu
        Me.cboPesquisa.Name = "cboPesquisa"
        Me.cboPesquisa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboPesquisa.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.cboPesquisa.Properties.Appearance.Options.UseFont = True
        Me.cboPesquisa.Properties.Appearance.Options.UseForeColor = True
        Me.cboPesquisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 11, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.cboPesquisa.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cboPesquisa.Properties.Items.AddRange(New Object() {"Código", "Código Externo", "Telefone"})
        Me.cboPesquisa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPesquisa.Size = New System.Drawing.Size(120, 20)
        Me.cboPesquisa.TabIndex = 0
        '
        'txtTotalDigitado
        '
        Me.txtTotalDigitado.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalDigitado.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        Me.txtTotalDigitado.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtTotalDigitado.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotalDigitado.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtTotalDigitado.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTotalDigitado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTotalDigitado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtTotalDigitado.Location = New System.Drawing.Point(648, 12)
        Me.txtTotalDigitado.Name = "txtTotalDigitado"
        Me.txtTotalDigitado.Size = New System.Drawing.Size(80, 22)
        Me.txtTotalDigitado.TabIndex = 382
        Me.txtTotalDigitado.Text = "55,30"
        '
        'txtValorAssinada
        '
        Me.txtValorAssinada.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.txtValorAssinada.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.txtValorAssinada.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtValorAssinada.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtValorAssinada.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtValorAssinada.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtValorAssinada.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtValorAssinada.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtValorAssinada.Location = New System.Drawing.Point(464, 12)
        Me.txtValorAssinada.Name = "txtValorAssinada"
        Me.txtValorAssinada.Size = New System.Drawing.Size(80, 22)
        Me.txtValorAssinada.TabIndex = 381
        Me.txtValorAssinada.Text = "55,30"
        '
        'lblLoja
        '
        Me.lblLoja.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblLoja.ForeColor = System.Drawing.Color.Navy
        Me.lblLoja.Location = New System.Drawing.Point(232, 12)
        Me.lblLoja.Name = "lblLoja"
        Me.lblLoja.Size = New System.Drawing.Size(48, 22)
        Me.lblLoja.TabIndex = 367
        Me.lblLoja.Text = "Loja :"
        Me.lblLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalDigitado
        '
        Me.lblTotalDigitado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTotalDigitado.ForeColor = System.Drawing.Color.Navy
        Me.lblTotalDigitado.Location = New System.Drawing.Point(560, 12)
        Me.lblTotalDigitado.Name = "lblTotalDigitado"
        Me.lblTotalDigitado.Size = New System.Drawing.Size(112, 22)
        Me.lblTotalDigitado.TabIndex = 365
        Me.lblTotalDigitado.Text = "Total Digitado"
        Me.lblTotalDigitado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValorAssinada
        '
        Me.lblValorAssinada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValorAssinada.ForeColor = System.Drawing.Color.Navy
        Me.lblValorAssinada.Location = New System.Drawing.Point(368, 12)
        Me.lblValorAssinada.Name = "lblValorAssinada"
        Me.lblValorAssinada.Size = New System.Drawing.Size(88, 22)
        Me.lblValorAssinada.TabIndex = 364
        Me.lblValorAssinada.Text = "Valor Assinada"
        Me.lblValorAssinada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBusca12
        '
        Me.txtBusca12.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_FonteAzul
        Me.txtBusca12.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca12.Foco = Controles.TextoNumerico.TipoGotFocus.AreaDados
        Me.txtBusca12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca12.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca12.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiuscula
        Me.txtBusca12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MS_Sans_Serif
        Me.txtBusca12.Location = New System.Drawing.Point(40, 434)
        Me.txtBusca12.MaxLength = 50
        Me.txtBusca12.Name = "txtBusca12"
        Me.txtBusca12.Size = New System.Drawing.Size(80, 20)
        Me.txtBusca12.TabIndex = 67
        Me.txtBusca12.Text = "55550000"
        Me.txtBusca12.Visible = False
        '
        'txtBusca11
        '
        Me.txtBusca11.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_FonteAzul
        Me.txtBusca11.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca11.Foco = Controles.TextoNumerico.TipoGotFocus.AreaDados
        Me.txtBusca11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca11.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca11.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiuscula
        Me.txtBusca11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MS_Sans_Serif
        Me.txtBusca11.Location = New System.Drawing.Point(40, 402)
        Me.txtBusca11.MaxLength = 50
        Me.txtBusca11.Name = "txtBusca11"
        Me.txtBusca11.Size = New System.Drawing.Size(80, 20)
        Me.txtBusca11.TabIndex = 61
        Me.txtBusca11.Text = "55550000"
        Me.txtBusca11.Visible = False
        '
        'txtBusca10
        '
        Me.txtBusca10.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_FonteAzul
        Me.txtBusca10.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca10.Foco = Controles.TextoNumerico.TipoGotFocus.AreaDados
        Me.txtBusca10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca10.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca10.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiuscula
        Me.txtBusca10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MS_Sans_Serif
        Me.txtBusca10.Location = New System.Drawing.Point(40, 370)
        Me.txtBusca10.MaxLength = 50
        Me.txtBusca10.Name = "txtBusca10"
        Me.txtBusca10.Size = New System.Drawing.Size(80, 20)
        Me.txtBusca10.TabIndex = 55
        Me.txtBusca10.Text = "55550000"
        Me.txtBusca10.Visible = False
        '
        'txtBusca9
        '
        Me.txtBusca9.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_FonteAzul
        Me.txtBusca9.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca9.Foco = Controles.TextoNumerico.TipoGotFocus.AreaDados
        Me.txtBusca9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca9.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca9.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiuscula
        Me.txtBusca9.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MS_Sans_Serif
        Me.txtBusca9.Location = New System.Drawing.Point(40, 338)
        Me.txtBusca9.MaxLength = 50
        Me.txtBusca9.Name = "txtBusca9"
        Me.txtBusca9.Size = New System.Drawing.Size(80, 20)
        Me.txtBusca9.TabIndex = 49
        Me.txtBusca9.Text = "55550000"
        Me.txtBusca9.Visible = False
        '
        'txtBusca8
        '
        Me.txtBusca8.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_FonteAzul
        Me.txtBusca8.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca8.Foco = Controles.TextoNumerico.TipoGotFocus.AreaDados
        Me.txtBusca8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca8.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca8.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiuscula
        Me.txtBusca8.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MS_Sans_Serif
        Me.txtBusca8.Location = New System.Drawing.Point(40, 306)
        Me.txtBusca8.MaxLength = 50
        Me.txtBusca8.Name = "txtBusca8"
        Me.txtBusca8.Size = New System.Drawing.Size(80, 20)
        Me.txtBusca8.TabIndex = 43
        Me.txtBusca8.Text = "55550000"
        Me.txtBusca8.Visible = False
        '
        'txtBusca7
        '
        Me.txtBusca7.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_FonteAzul
        Me.txtBusca7.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca7.Foco = Controles.TextoNumerico.TipoGotFocus.AreaDados
        Me.txtBusca7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca7.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca7.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiuscula
        Me.txtBusca7.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MS_Sans_Serif
        Me.txtBusca7.Location = New System.Drawing.Point(40, 274)
        Me.txtBusca7.MaxLength = 50
        Me.txtBusca7.Name = "txtBusca7"
        Me.txtBusca7.Size = New System.Drawing.Size(80, 20)
        Me.txtBusca7.TabIndex = 37
        Me.txtBusca7.Text = "55550000"
        Me.txtBusca7.Visible = False
        '
        'txtBusca6
        '
        Me.txtBusca6.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_FonteAzul
        Me.txtBusca6.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca6.Foco = Controles.TextoNumerico.TipoGotFocus.AreaDados
        Me.txtBusca6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca6.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca6.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiuscula
        Me.txtBusca6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MS_Sans_Serif
        Me.txtBusca6.Location = New System.Drawing.Point(40, 242)
        Me.txtBusca6.MaxLength = 50
        Me.txtBusca6.Name = "txtBusca6"
        Me.txtBusca6.Size = New System.Drawing.Size(80, 20)
        Me.txtBusca6.TabIndex = 31
        Me.txtBusca6.Text = "55550000"
        Me.txtBusca6.Visible = False
        '
        'txtBusca5
        '
        Me.txtBusca5.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_FonteAzul
        Me.txtBusca5.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca5.Foco = Controles.TextoNumerico.TipoGotFocus.AreaDados
        Me.txtBusca5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca5.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca5.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiuscula
        Me.txtBusca5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MS_Sans_Serif
        Me.txtBusca5.Location = New System.Drawing.Point(40, 210)
        Me.txtBusca5.MaxLength = 50
        Me.txtBusca5.Name = "txtBusca5"
        Me.txtBusca5.Size = New System.Drawing.Size(80, 20)
        Me.txtBusca5.TabIndex = 25
        Me.txtBusca5.Text = "55550000"
        Me.txtBusca5.Visible = False
        '
        'txtBusca4
        '
        Me.txtBusca4.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_FonteAzul
        Me.txtBusca4.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca4.Foco = Controles.TextoNumerico.TipoGotFocus.AreaDados
        Me.txtBusca4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca4.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca4.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiuscula
        Me.txtBusca4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MS_Sans_Serif
        Me.txtBusca4.Location = New System.Drawing.Point(40, 178)
        Me.txtBusca4.MaxLength = 50
        Me.txtBusca4.Name = "txtBusca4"
        Me.txtBusca4.Size = New System.Drawing.Size(80, 20)
        Me.txtBusca4.TabIndex = 19
        Me.txtBusca4.Text = "55550000"
        Me.txtBusca4.Visible = False
        '
        'txtBusca3
        '
        Me.txtBusca3.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_FonteAzul
        Me.txtBusca3.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca3.Foco = Controles.TextoNumerico.TipoGotFocus.AreaDados
        Me.txtBusca3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca3.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca3.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiuscula
        Me.txtBusca3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MS_Sans_Serif
        Me.txtBusca3.Location = New System.Drawing.Point(40, 146)
        Me.txtBusca3.MaxLength = 50
        Me.txtBusca3.Name = "txtBusca3"
        Me.txtBusca3.Size = New System.Drawing.Size(80, 20)
        Me.txtBusca3.TabIndex = 13
        Me.txtBusca3.Text = "55550000"
        Me.txtBusca3.Visible = False
        '
        'txtBusca2
        '
        Me.txtBusca2.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_FonteAzul
        Me.txtBusca2.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca2.Foco = Controles.TextoNumerico.TipoGotFocus.AreaDados
        Me.txtBusca2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca2.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiuscula
        Me.txtBusca2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MS_Sans_Serif
        Me.txtBusca2.Location = New System.Drawing.Point(40, 114)
        Me.txtBusca2.MaxLength = 50
        Me.txtBusca2.Name = "txtBusca2"
        Me.txtBusca2.Size = New System.Drawing.Size(80, 20)
        Me.txtBusca2.TabIndex = 7
        Me.txtBusca2.Text = "55550000"
        Me.txtBusca2.Visible = False
        '
        'txtBusca1
        '
        Me.txtBusca1.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_FonteAzul
        Me.txtBusca1.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca1.Foco = Controles.TextoNumerico.TipoGotFocus.AreaDados
        Me.txtBusca1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca1.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Maiuscula
        Me.txtBusca1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.MS_Sans_Serif
        Me.txtBusca1.Location = New System.Drawing.Point(40, 82)
        Me.txtBusca1.MaxLength = 50
        Me.txtBusca1.Name = "txtBusca1"
        Me.txtBusca1.Size = New System.Drawing.Size(80, 20)
        Me.txtBusca1.TabIndex = 1
        Me.txtBusca1.Text = "55550000"
        '
        'lblParcela1
        '
        Me.lblParcela1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela1.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela1.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela1.Location = New System.Drawing.Point(8, 78)
        Me.lblParcela1.Name = "lblParcela1"
        Me.lblParcela1.Size = New System.Drawing.Size(728, 28)
        Me.lblParcela1.TabIndex = 369
        Me.lblParcela1.Text = " 1º"
        '
        'lblParcela2
        '
        Me.lblParcela2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela2.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela2.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela2.Location = New System.Drawing.Point(8, 110)
        Me.lblParcela2.Name = "lblParcela2"
        Me.lblParcela2.Size = New System.Drawing.Size(728, 28)
        Me.lblParcela2.TabIndex = 370
        Me.lblParcela2.Text = " 2º"
        '
        'lblParcela3
        '
        Me.lblParcela3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela3.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela3.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela3.Location = New System.Drawing.Point(8, 142)
        Me.lblParcela3.Name = "lblParcela3"
        Me.lblParcela3.Size = New System.Drawing.Size(728, 28)
        Me.lblParcela3.TabIndex = 371
        Me.lblParcela3.Text = " 3º"
        '
        'lblParcela4
        '
        Me.lblParcela4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela4.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela4.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela4.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela4.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela4.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela4.Location = New System.Drawing.Point(8, 174)
        Me.lblParcela4.Name = "lblParcela4"
        Me.lblParcela4.Size = New System.Drawing.Size(728, 28)
        Me.lblParcela4.TabIndex = 372
        Me.lblParcela4.Text = " 4º"
        '
        'lblParcela5
        '
        Me.lblParcela5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela5.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela5.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela5.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela5.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela5.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela5.Location = New System.Drawing.Point(8, 206)
        Me.lblParcela5.Name = "lblParcela5"
        Me.lblParcela5.Size = New System.Drawing.Size(728, 28)
        Me.lblParcela5.TabIndex = 373
        Me.lblParcela5.Text = " 5º"
        '
        'lblParcela6
        '
        Me.lblParcela6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela6.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela6.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela6.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela6.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela6.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela6.Location = New System.Drawing.Point(8, 238)
        Me.lblParcela6.Name = "lblParcela6"
        Me.lblParcela6.Size = New System.Drawing.Size(728, 28)
        Me.lblParcela6.TabIndex = 374
        Me.lblParcela6.Text = " 6º"
        '
        'lblParcela7
        '
        Me.lblParcela7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela7.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela7.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela7.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela7.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela7.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela7.Location = New System.Drawing.Point(8, 270)
        Me.lblParcela7.Name = "lblParcela7"
        Me.lblParcela7.Size = New System.Drawing.Size(728, 28)
        Me.lblParcela7.TabIndex = 375
        Me.lblParcela7.Text = " 7º"
        '
        'lblParcela8
        '
        Me.lblParcela8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela8.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela8.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela8.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela8.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela8.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela8.Location = New System.Drawing.Point(8, 302)
        Me.lblParcela8.Name = "lblParcela8"
        Me.lblParcela8.Size = New System.Drawing.Size(728, 28)
        Me.lblParcela8.TabIndex = 376
        Me.lblParcela8.Text = " 8º"
        '
        'lblParcela9
        '
        Me.lblParcela9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela9.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela9.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela9.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela9.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela9.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela9.Location = New System.Drawing.Point(8, 334)
        Me.lblParcela9.Name = "lblParcela9"
        Me.lblParcela9.Size = New System.Drawing.Size(728, 28)
        Me.lblParcela9.TabIndex = 377
        Me.lblParcela9.Text = " 9º"
        '
        'lblParcela10
        '
        Me.lblParcela10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela10.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela10.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela10.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela10.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela10.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela10.Location = New System.Drawing.Point(8, 366)
        Me.lblParcela10.Name = "lblParcela10"
        Me.lblParcela10.Size = New System.Drawing.Size(728, 28)
        Me.lblParcela10.TabIndex = 378
        Me.lblParcela10.Text = " 10º"
        '
        'lblParcela11
        '
        Me.lblParcela11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela11.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela11.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela11.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblParcela11.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblParcela11.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblParcela11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblParcela11.Location = New System.Drawing.Point(8, 398)
        Me.lblParcela11.Name = "lblParcela11"
        Me.lblParcela11.Size = New System.Drawing.Size(728, 28)
        Me.lblParcela11.TabIndex = 379
        Me.lblParcela11.Text = " 11º"
        '
        'lblParcela12
        '
        Me.lblParcela12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela12.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela12.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela12.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
    End Sub

End Class
