Partial Class FRM_Abertura_Caixa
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

    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents lblDataAbertura As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cbPeriodoAbertura As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtOperador As Controles.TextoNumerico
    Public WithEvents txtTroco As Controles.TextoNumerico
    Friend WithEvents txtSaldoAtual As Controles.TextoNumerico
    Friend WithEvents txtDataHoraAbertura As Controles.TextoNumerico
    Friend WithEvents GroupBoxTeclado_Touch As System.Windows.Forms.GroupBox
    Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuGrava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuZerarCupom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnAbreCaixa_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnZeraCupom_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuFinaliza As DevExpress.XtraBars.BarButtonItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Abertura_Caixa))
        Me.lblDataAbertura = New System.Windows.Forms.Label
        Me.lblOperador = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbPeriodoAbertura = New Stimulsoft.Controls.StiComboBox
        Me.txtOperador = New Controles.TextoNumerico
        Me.txtTroco = New Controles.TextoNumerico
        Me.txtSaldoAtual = New Controles.TextoNumerico
        Me.txtDataHoraAbertura = New Controles.TextoNumerico
        Me.Label17 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.btnFim = New DevExpress.XtraEditors.SimpleButton
        Me.btnZeraCupom_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.btnAbreCaixa_Touch = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBoxTeclado_Touch = New System.Windows.Forms.GroupBox
        Me.ControleTeclado1 = New TecladoTouch.ControleTeclado
        Me.Timer2 = New System.Windows.Forms.Timer
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel
        Me.bmrMenu = New DevExpress.XtraBars.BarManager
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuGrava = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuZerarCupom = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFinaliza = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl
        Me.GroupBox1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GroupBoxTeclado_Touch.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDataAbertura
        '
        Me.lblDataAbertura.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAbertura.ForeColor = System.Drawing.Color.Navy
        Me.lblDataAbertura.Location = New System.Drawing.Point(8, 68)
        Me.lblDataAbertura.Name = "lblDataAbertura"
        Me.lblDataAbertura.Size = New System.Drawing.Size(152, 32)
        Me.lblDataAbertura.TabIndex = 1
        Me.lblDataAbertura.Text = "Saldo Atual :"
        Me.lblDataAbertura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.Color.Navy
        Me.lblOperador.Location = New System.Drawing.Point(8, 20)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(160, 32)
        Me.lblOperador.TabIndex = 0
        Me.lblOperador.Text = "Data/Hora:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(8, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 32)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Troco :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(8, 164)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 32)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Operador:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbPeriodoAbertura)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.txtTroco)
        Me.GroupBox1.Controls.Add(Me.txtSaldoAtual)
        Me.GroupBox1.Controls.Add(Me.txtDataHoraAbertura)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.lblDataAbertura)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 277)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'cbPeriodoAbertura
        '
        Me.cbPeriodoAbertura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPeriodoAbertura.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPeriodoAbertura.ForeColor = System.Drawing.Color.Navy
        Me.cbPeriodoAbertura.Items.AddRange(New Object() {"1 - MANHÃ", "2 - TARDE", "3 - NOITE"})
        Me.cbPeriodoAbertura.Location = New System.Drawing.Point(152, 216)
        Me.cbPeriodoAbertura.Name = "cbPeriodoAbertura"
        Me.cbPeriodoAbertura.Size = New System.Drawing.Size(240, 45)
        Me.cbPeriodoAbertura.TabIndex = 4
        '
        'txtOperador
        '
        Me.txtOperador.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtOperador.BackColor = System.Drawing.Color.White
        Me.txtOperador.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Um
        Me.txtOperador.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtOperador.Foco = Controles.TextoNumerico.TipoGotFocus.Todo
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtOperador.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtOperador.Location = New System.Drawing.Point(152, 164)
        Me.txtOperador.MaxLength = 50
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.ReadOnly = True
        Me.txtOperador.Size = New System.Drawing.Size(240, 32)
        Me.txtOperador.TabIndex = 3
        Me.txtOperador.TabStop = False
        Me.txtOperador.Tag = "OBRIGATORIO"
        Me.txtOperador.Text = "MARIA SILVA"
        '
        'txtTroco
        '
        Me.txtTroco.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtTroco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Um
        Me.txtTroco.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtTroco.Foco = Controles.TextoNumerico.TipoGotFocus.Todo
        Me.txtTroco.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTroco.ForeColor = System.Drawing.Color.Navy
        Me.txtTroco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTroco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtTroco.Location = New System.Drawing.Point(152, 116)
        Me.txtTroco.MaxLength = 8
        Me.txtTroco.Name = "txtTroco"
        Me.txtTroco.Size = New System.Drawing.Size(240, 32)
        Me.txtTroco.TabIndex = 2
        Me.txtTroco.Tag = "OBRIGATORIO"
        Me.txtTroco.Text = "110,55"
        '
        'txtSaldoAtual
        '
        Me.txtSaldoAtual.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtSaldoAtual.BackColor = System.Drawing.Color.White
        Me.txtSaldoAtual.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Um
        Me.txtSaldoAtual.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtSaldoAtual.Foco = Controles.TextoNumerico.TipoGotFocus.Todo
        Me.txtSaldoAtual.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoAtual.ForeColor = System.Drawing.Color.Navy
        Me.txtSaldoAtual.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtSaldoAtual.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtSaldoAtual.Location = New System.Drawing.Point(152, 68)
        Me.txtSaldoAtual.MaxLength = 8
        Me.txtSaldoAtual.Name = "txtSaldoAtual"
        Me.txtSaldoAtual.ReadOnly = True
        Me.txtSaldoAtual.Size = New System.Drawing.Size(240, 32)
        Me.txtSaldoAtual.TabIndex = 1
        Me.txtSaldoAtual.TabStop = False
        Me.txtSaldoAtual.Tag = "OBRIGATORIO"
        Me.txtSaldoAtual.Text = "0,00"
        '
        'txtDataHoraAbertura
        '
        Me.txtDataHoraAbertura.AutoCompletar = Controles.TextoNumerico.SimNao.Não
        Me.txtDataHoraAbertura.BackColor = System.Drawing.Color.White
        Me.txtDataHoraAbertura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Um
        Me.txtDataHoraAbertura.EnterTab = Controles.TextoNumerico.SimNao.Não
        Me.txtDataHoraAbertura.Foco = Controles.TextoNumerico.TipoGotFocus.Todo
        Me.txtDataHoraAbertura.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataHoraAbertura.ForeColor = System.Drawing.Color.Navy
        Me.txtDataHoraAbertura.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtDataHoraAbertura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Arial
        Me.txtDataHoraAbertura.Location = New System.Drawing.Point(152, 20)
        Me.txtDataHoraAbertura.MaxLength = 20
        Me.txtDataHoraAbertura.Name = "txtDataHoraAbertura"
        Me.txtDataHoraAbertura.ReadOnly = True
        Me.txtDataHoraAbertura.Size = New System.Drawing.Size(240, 32)
        Me.txtDataHoraAbertura.TabIndex = 0
        Me.txtDataHoraAbertura.TabStop = False
        Me.txtDataHoraAbertura.Tag = "OBRIGATORIO"
        Me.txtDataHoraAbertura.Text = "10/10/2005 17:56:28"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Location = New System.Drawing.Point(8, 216)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(152, 45)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "Período:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.btnFim)
        Me.PanelControl1.Controls.Add(Me.btnZeraCupom_Touch)
        Me.PanelControl1.Controls.Add(Me.btnAbreCaixa_Touch)
        Me.PanelControl1.Controls.Add(Me.GroupBoxTeclado_Touch)
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 39)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(752, 360)
        Me.PanelControl1.TabIndex = 0
        '
        'btnFim
        '
        Me.btnFim.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.btnFim.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.btnFim.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnFim.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.btnFim.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnFim.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnFim.Appearance.Options.UseBackColor = True
        Me.btnFim.Appearance.Options.UseBorderColor = True
        Me.btnFim.Appearance.Options.UseFont = True
        Me.btnFim.Appearance.Options.UseForeColor = True
        Me.btnFim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnFim.Location = New System.Drawing.Point(352, 296)
        Me.btnFim.Name = "btnFim"
        Me.btnFim.Size = New System.Drawing.Size(64, 56)
        Me.btnFim.TabIndex = 473
        Me.btnFim.Text = "Fim"
        '
        'btnZeraCupom_Touch
        '
        Me.btnZeraCupom_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnZeraCupom_Touch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnZeraCupom_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnZeraCupom_Touch.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.btnZeraCupom_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnZeraCupom_Touch.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnZeraCupom_Touch.Appearance.Options.UseBackColor = True
        Me.btnZeraCupom_Touch.Appearance.Options.UseBorderColor = True
        Me.btnZeraCupom_Touch.Appearance.Options.UseFont = True
        Me.btnZeraCupom_Touch.Appearance.Options.UseForeColor = True
        Me.btnZeraCupom_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnZeraCupom_Touch.Location = New System.Drawing.Point(8, 296)
        Me.btnZeraCupom_Touch.Name = "btnZeraCupom_Touch"
        Me.btnZeraCupom_Touch.Size = New System.Drawing.Size(144, 56)
        Me.btnZeraCupom_Touch.TabIndex = 472
        Me.btnZeraCupom_Touch.Text = "Zerar Cupom"
        '
        'btnAbreCaixa_Touch
        '
        Me.btnAbreCaixa_Touch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnAbreCaixa_Touch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue
        Me.btnAbreCaixa_Touch.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnAbreCaixa_Touch.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnAbreCaixa_Touch.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.btnAbreCaixa_Touch.Appearance.Options.UseBackColor = True
        Me.btnAbreCaixa_Touch.Appearance.Options.UseBorderColor = True
        Me.btnAbreCaixa_Touch.Appearance.Options.UseFont = True
        Me.btnAbreCaixa_Touch.Appearance.Options.UseForeColor = True
        Me.btnAbreCaixa_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnAbreCaixa_Touch.Location = New System.Drawing.Point(187, 296)
        Me.btnAbreCaixa_Touch.LookAndFeel.UseWindowsXPTheme = True
        Me.btnAbreCaixa_Touch.Name = "btnAbreCaixa_Touch"
        Me.btnAbreCaixa_Touch.Size = New System.Drawing.Size(128, 56)
        Me.btnAbreCaixa_Touch.TabIndex = 471
        Me.btnAbreCaixa_Touch.Text = "Abrir Caixa"
        '
        'GroupBoxTeclado_Touch
        '
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.ControleTeclado1)
        Me.GroupBoxTeclado_Touch.Location = New System.Drawing.Point(432, 3)
        Me.GroupBoxTeclado_Touch.Name = "GroupBoxTeclado_Touch"
        Me.GroupBoxTeclado_Touch.Size = New System.Drawing.Size(312, 349)
        Me.GroupBoxTeclado_Touch.TabIndex = 11
        Me.GroupBoxTeclado_Touch.TabStop = False
        '
        'ControleTeclado1
        '
        Me.ControleTeclado1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ControleTeclado1.EnterAtivado = CType(Nothing, System.String)
        Me.ControleTeclado1.ExibeLeitorDigitais = ""
        Me.ControleTeclado1.ExibeValor = ""
        Me.ControleTeclado1.ExibeValor2 = ""
        Me.ControleTeclado1.ExibeValor3 = ""
        Me.ControleTeclado1.Location = New System.Drawing.Point(8, 11)
        Me.ControleTeclado1.Name = "ControleTeclado1"
        Me.ControleTeclado1.Size = New System.Drawing.Size(296, 336)
        Me.ControleTeclado1.TabIndex = 0
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnMenuFim, Me.btnMenuGrava, Me.btnMenuZerarCupom, Me.btnMenuFinaliza})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 22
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.cboMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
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
        Me.cboMenuOperacoes.ImageIndex = 1
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGrava), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuZerarCupom), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFinaliza)})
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
        'btnMenuGrava
        '
        Me.btnMenuGrava.Caption = "&Abrir Caixa"
        Me.btnMenuGrava.Id = 19
        Me.btnMenuGrava.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuGrava.Name = "btnMenuGrava"
        '
        'btnMenuZerarCupom
        '
        Me.btnMenuZerarCupom.Caption = "&Zerar Cupom Interno"
        Me.btnMenuZerarCupom.Id = 20
        Me.btnMenuZerarCupom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuZerarCupom.Name = "btnMenuZerarCupom"
        '
        'btnMenuFinaliza
        '
        Me.btnMenuFinaliza.Caption = "F&im"
        Me.btnMenuFinaliza.Id = 21
        Me.btnMenuFinaliza.Name = "btnMenuFinaliza"
        '
        'btnMenuFim
        '
        Me.btnMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnMenuFim.Caption = "&Fim"
        Me.btnMenuFim.Id = 18
        Me.btnMenuFim.ImageIndex = 0
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.btnMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 424)
        Me.BarDockControl2.Size = New System.Drawing.Size(770, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 387)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(770, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 387)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuImpressos.Image.gif")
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
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 405)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(770, 19)
        Me.lblBarraRodape.TabIndex = 474
        '
        'FRM_Abertura_Caixa
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(770, 424)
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
        Me.Name = "FRM_Abertura_Caixa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Abertura de Caixa ::"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GroupBoxTeclado_Touch.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
