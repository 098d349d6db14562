<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Calculadora
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Coluna1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Coluna2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtInputDado As Controles.TextoNumerico
    Friend WithEvents ListaCalculadora As System.Windows.Forms.ListView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Calculadora))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnEnter_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDivide_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMultiplica_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSubtrai_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSoma_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImprimir_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnContinua_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFim_Touch = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtInputDado = New Controles.TextoNumerico()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblHeaderItens = New DevExpress.XtraEditors.LabelControl()
        Me.lblHeaderValor = New DevExpress.XtraEditors.LabelControl()
        Me.ListaCalculadora = New System.Windows.Forms.ListView()
        Me.Coluna1 = New System.Windows.Forms.ColumnHeader()
        Me.Coluna2 = New System.Windows.Forms.ColumnHeader()
        Me.ControleTeclado1 = New TecladoTouch.ControleTeclado()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuContinua = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprime = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCancela = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnEnter_Touch)
        Me.Panel1.Controls.Add(Me.btnDivide_Touch)
        Me.Panel1.Controls.Add(Me.btnMultiplica_Touch)
        Me.Panel1.Controls.Add(Me.btnSubtrai_Touch)
        Me.Panel1.Controls.Add(Me.btnSoma_Touch)
        Me.Panel1.Controls.Add(Me.btnImprimir_Touch)
        Me.Panel1.Controls.Add(Me.btnContinua_Touch)
        Me.Panel1.Controls.Add(Me.btnFim_Touch)
        Me.Panel1.Controls.Add(Me.txtTotal)
        Me.Panel1.Controls.Add(Me.lblTotal)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtInputDado)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.ControleTeclado1)
        Me.Panel1.Name = "Panel1"
        '
        'btnEnter_Touch
        '
        Me.btnEnter_Touch.Appearance.BackColor = CType(resources.GetObject("btnEnter_Touch.Appearance.BackColor"), System.Drawing.Color)
        Me.btnEnter_Touch.Appearance.BackColor2 = CType(resources.GetObject("btnEnter_Touch.Appearance.BackColor2"), System.Drawing.Color)
        Me.btnEnter_Touch.Appearance.BorderColor = CType(resources.GetObject("btnEnter_Touch.Appearance.BorderColor"), System.Drawing.Color)
        Me.btnEnter_Touch.Appearance.Font = CType(resources.GetObject("btnEnter_Touch.Appearance.Font"), System.Drawing.Font)
        Me.btnEnter_Touch.Appearance.ForeColor = CType(resources.GetObject("btnEnter_Touch.Appearance.ForeColor"), System.Drawing.Color)
        Me.btnEnter_Touch.Appearance.Options.UseBackColor = True
        Me.btnEnter_Touch.Appearance.Options.UseBorderColor = True
        Me.btnEnter_Touch.Appearance.Options.UseFont = True
        Me.btnEnter_Touch.Appearance.Options.UseForeColor = True
        Me.btnEnter_Touch.Appearance.Options.UseTextOptions = True
        Me.btnEnter_Touch.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.btnEnter_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        resources.ApplyResources(Me.btnEnter_Touch, "btnEnter_Touch")
        Me.btnEnter_Touch.Name = "btnEnter_Touch"
        '
        'btnDivide_Touch
        '
        Me.btnDivide_Touch.Appearance.BackColor = CType(resources.GetObject("btnDivide_Touch.Appearance.BackColor"), System.Drawing.Color)
        Me.btnDivide_Touch.Appearance.BackColor2 = CType(resources.GetObject("btnDivide_Touch.Appearance.BackColor2"), System.Drawing.Color)
        Me.btnDivide_Touch.Appearance.BorderColor = CType(resources.GetObject("btnDivide_Touch.Appearance.BorderColor"), System.Drawing.Color)
        Me.btnDivide_Touch.Appearance.Font = CType(resources.GetObject("btnDivide_Touch.Appearance.Font"), System.Drawing.Font)
        Me.btnDivide_Touch.Appearance.ForeColor = CType(resources.GetObject("btnDivide_Touch.Appearance.ForeColor"), System.Drawing.Color)
        Me.btnDivide_Touch.Appearance.Options.UseBackColor = True
        Me.btnDivide_Touch.Appearance.Options.UseBorderColor = True
        Me.btnDivide_Touch.Appearance.Options.UseFont = True
        Me.btnDivide_Touch.Appearance.Options.UseForeColor = True
        Me.btnDivide_Touch.Appearance.Options.UseTextOptions = True
        Me.btnDivide_Touch.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnDivide_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        resources.ApplyResources(Me.btnDivide_Touch, "btnDivide_Touch")
        Me.btnDivide_Touch.Name = "btnDivide_Touch"
        '
        'btnMultiplica_Touch
        '
        Me.btnMultiplica_Touch.Appearance.BackColor = CType(resources.GetObject("btnMultiplica_Touch.Appearance.BackColor"), System.Drawing.Color)
        Me.btnMultiplica_Touch.Appearance.BackColor2 = CType(resources.GetObject("btnMultiplica_Touch.Appearance.BackColor2"), System.Drawing.Color)
        Me.btnMultiplica_Touch.Appearance.BorderColor = CType(resources.GetObject("btnMultiplica_Touch.Appearance.BorderColor"), System.Drawing.Color)
        Me.btnMultiplica_Touch.Appearance.Font = CType(resources.GetObject("btnMultiplica_Touch.Appearance.Font"), System.Drawing.Font)
        Me.btnMultiplica_Touch.Appearance.ForeColor = CType(resources.GetObject("btnMultiplica_Touch.Appearance.ForeColor"), System.Drawing.Color)
        Me.btnMultiplica_Touch.Appearance.Options.UseBackColor = True
        Me.btnMultiplica_Touch.Appearance.Options.UseBorderColor = True
        Me.btnMultiplica_Touch.Appearance.Options.UseFont = True
        Me.btnMultiplica_Touch.Appearance.Options.UseForeColor = True
        Me.btnMultiplica_Touch.Appearance.Options.UseTextOptions = True
        Me.btnMultiplica_Touch.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnMultiplica_Touch.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.btnMultiplica_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        resources.ApplyResources(Me.btnMultiplica_Touch, "btnMultiplica_Touch")
        Me.btnMultiplica_Touch.Name = "btnMultiplica_Touch"
        '
        'btnSubtrai_Touch
        '
        Me.btnSubtrai_Touch.Appearance.BackColor = CType(resources.GetObject("btnSubtrai_Touch.Appearance.BackColor"), System.Drawing.Color)
        Me.btnSubtrai_Touch.Appearance.BackColor2 = CType(resources.GetObject("btnSubtrai_Touch.Appearance.BackColor2"), System.Drawing.Color)
        Me.btnSubtrai_Touch.Appearance.BorderColor = CType(resources.GetObject("btnSubtrai_Touch.Appearance.BorderColor"), System.Drawing.Color)
        Me.btnSubtrai_Touch.Appearance.Font = CType(resources.GetObject("btnSubtrai_Touch.Appearance.Font"), System.Drawing.Font)
        Me.btnSubtrai_Touch.Appearance.ForeColor = CType(resources.GetObject("btnSubtrai_Touch.Appearance.ForeColor"), System.Drawing.Color)
        Me.btnSubtrai_Touch.Appearance.Options.UseBackColor = True
        Me.btnSubtrai_Touch.Appearance.Options.UseBorderColor = True
        Me.btnSubtrai_Touch.Appearance.Options.UseFont = True
        Me.btnSubtrai_Touch.Appearance.Options.UseForeColor = True
        Me.btnSubtrai_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        resources.ApplyResources(Me.btnSubtrai_Touch, "btnSubtrai_Touch")
        Me.btnSubtrai_Touch.Name = "btnSubtrai_Touch"
        '
        'btnSoma_Touch
        '
        Me.btnSoma_Touch.Appearance.BackColor = CType(resources.GetObject("btnSoma_Touch.Appearance.BackColor"), System.Drawing.Color)
        Me.btnSoma_Touch.Appearance.BackColor2 = CType(resources.GetObject("btnSoma_Touch.Appearance.BackColor2"), System.Drawing.Color)
        Me.btnSoma_Touch.Appearance.BorderColor = CType(resources.GetObject("btnSoma_Touch.Appearance.BorderColor"), System.Drawing.Color)
        Me.btnSoma_Touch.Appearance.Font = CType(resources.GetObject("btnSoma_Touch.Appearance.Font"), System.Drawing.Font)
        Me.btnSoma_Touch.Appearance.ForeColor = CType(resources.GetObject("btnSoma_Touch.Appearance.ForeColor"), System.Drawing.Color)
        Me.btnSoma_Touch.Appearance.Options.UseBackColor = True
        Me.btnSoma_Touch.Appearance.Options.UseBorderColor = True
        Me.btnSoma_Touch.Appearance.Options.UseFont = True
        Me.btnSoma_Touch.Appearance.Options.UseForeColor = True
        Me.btnSoma_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        resources.ApplyResources(Me.btnSoma_Touch, "btnSoma_Touch")
        Me.btnSoma_Touch.Name = "btnSoma_Touch"
        '
        'btnImprimir_Touch
        '
        Me.btnImprimir_Touch.Appearance.BackColor = CType(resources.GetObject("btnImprimir_Touch.Appearance.BackColor"), System.Drawing.Color)
        Me.btnImprimir_Touch.Appearance.BackColor2 = CType(resources.GetObject("btnImprimir_Touch.Appearance.BackColor2"), System.Drawing.Color)
        Me.btnImprimir_Touch.Appearance.BorderColor = CType(resources.GetObject("btnImprimir_Touch.Appearance.BorderColor"), System.Drawing.Color)
        Me.btnImprimir_Touch.Appearance.Font = CType(resources.GetObject("btnImprimir_Touch.Appearance.Font"), System.Drawing.Font)
        Me.btnImprimir_Touch.Appearance.ForeColor = CType(resources.GetObject("btnImprimir_Touch.Appearance.ForeColor"), System.Drawing.Color)
        Me.btnImprimir_Touch.Appearance.Options.UseBackColor = True
        Me.btnImprimir_Touch.Appearance.Options.UseBorderColor = True
        Me.btnImprimir_Touch.Appearance.Options.UseFont = True
        Me.btnImprimir_Touch.Appearance.Options.UseForeColor = True
        Me.btnImprimir_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        resources.ApplyResources(Me.btnImprimir_Touch, "btnImprimir_Touch")
        Me.btnImprimir_Touch.Name = "btnImprimir_Touch"
        '
        'btnContinua_Touch
        '
        Me.btnContinua_Touch.Appearance.BackColor = CType(resources.GetObject("btnContinua_Touch.Appearance.BackColor"), System.Drawing.Color)
        Me.btnContinua_Touch.Appearance.BackColor2 = CType(resources.GetObject("btnContinua_Touch.Appearance.BackColor2"), System.Drawing.Color)
        Me.btnContinua_Touch.Appearance.BorderColor = CType(resources.GetObject("btnContinua_Touch.Appearance.BorderColor"), System.Drawing.Color)
        Me.btnContinua_Touch.Appearance.Font = CType(resources.GetObject("btnContinua_Touch.Appearance.Font"), System.Drawing.Font)
        Me.btnContinua_Touch.Appearance.ForeColor = CType(resources.GetObject("btnContinua_Touch.Appearance.ForeColor"), System.Drawing.Color)
        Me.btnContinua_Touch.Appearance.Options.UseBackColor = True
        Me.btnContinua_Touch.Appearance.Options.UseBorderColor = True
        Me.btnContinua_Touch.Appearance.Options.UseFont = True
        Me.btnContinua_Touch.Appearance.Options.UseForeColor = True
        Me.btnContinua_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        resources.ApplyResources(Me.btnContinua_Touch, "btnContinua_Touch")
        Me.btnContinua_Touch.Name = "btnContinua_Touch"
        '
        'btnFim_Touch
        '
        Me.btnFim_Touch.Appearance.BackColor = CType(resources.GetObject("btnFim_Touch.Appearance.BackColor"), System.Drawing.Color)
        Me.btnFim_Touch.Appearance.BackColor2 = CType(resources.GetObject("btnFim_Touch.Appearance.BackColor2"), System.Drawing.Color)
        Me.btnFim_Touch.Appearance.BorderColor = CType(resources.GetObject("btnFim_Touch.Appearance.BorderColor"), System.Drawing.Color)
        Me.btnFim_Touch.Appearance.Font = CType(resources.GetObject("btnFim_Touch.Appearance.Font"), System.Drawing.Font)
        Me.btnFim_Touch.Appearance.ForeColor = CType(resources.GetObject("btnFim_Touch.Appearance.ForeColor"), System.Drawing.Color)
        Me.btnFim_Touch.Appearance.Options.UseBackColor = True
        Me.btnFim_Touch.Appearance.Options.UseBorderColor = True
        Me.btnFim_Touch.Appearance.Options.UseFont = True
        Me.btnFim_Touch.Appearance.Options.UseForeColor = True
        Me.btnFim_Touch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        resources.ApplyResources(Me.btnFim_Touch, "btnFim_Touch")
        Me.btnFim_Touch.Name = "btnFim_Touch"
        '
        'txtTotal
        '
        resources.ApplyResources(Me.txtTotal, "txtTotal")
        Me.txtTotal.Appearance.BackColor = CType(resources.GetObject("txtTotal.Appearance.BackColor"), System.Drawing.Color)
        Me.txtTotal.Appearance.BackColor2 = CType(resources.GetObject("txtTotal.Appearance.BackColor2"), System.Drawing.Color)
        Me.txtTotal.Appearance.Font = CType(resources.GetObject("txtTotal.Appearance.Font"), System.Drawing.Font)
        Me.txtTotal.Appearance.ForeColor = CType(resources.GetObject("txtTotal.Appearance.ForeColor"), System.Drawing.Color)
        Me.txtTotal.Appearance.GradientMode = CType(resources.GetObject("txtTotal.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.txtTotal.Name = "txtTotal"
        '
        'lblTotal
        '
        resources.ApplyResources(Me.lblTotal, "lblTotal")
        Me.lblTotal.Appearance.BackColor = CType(resources.GetObject("lblTotal.Appearance.BackColor"), System.Drawing.Color)
        Me.lblTotal.Appearance.BackColor2 = CType(resources.GetObject("lblTotal.Appearance.BackColor2"), System.Drawing.Color)
        Me.lblTotal.Appearance.Font = CType(resources.GetObject("lblTotal.Appearance.Font"), System.Drawing.Font)
        Me.lblTotal.Appearance.ForeColor = CType(resources.GetObject("lblTotal.Appearance.ForeColor"), System.Drawing.Color)
        Me.lblTotal.Appearance.GradientMode = CType(resources.GetObject("lblTotal.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.lblTotal.Name = "lblTotal"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'txtInputDado
        '
        resources.ApplyResources(Me.txtInputDado, "txtInputDado")
        Me.txtInputDado.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtInputDado.BackColor = System.Drawing.Color.White
        Me.txtInputDado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtInputDado.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtInputDado.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtInputDado.ForeColor = System.Drawing.Color.Navy
        Me.txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Dois_Decimais
        Me.txtInputDado.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtInputDado.MostrarMensagem = True
        Me.txtInputDado.Name = "txtInputDado"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.lblHeaderItens)
        Me.GroupBox1.Controls.Add(Me.lblHeaderValor)
        Me.GroupBox1.Controls.Add(Me.ListaCalculadora)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'lblHeaderItens
        '
        Me.lblHeaderItens.Appearance.BackColor = CType(resources.GetObject("lblHeaderItens.Appearance.BackColor"), System.Drawing.Color)
        Me.lblHeaderItens.Appearance.BackColor2 = CType(resources.GetObject("lblHeaderItens.Appearance.BackColor2"), System.Drawing.Color)
        Me.lblHeaderItens.Appearance.Font = CType(resources.GetObject("lblHeaderItens.Appearance.Font"), System.Drawing.Font)
        Me.lblHeaderItens.Appearance.ForeColor = CType(resources.GetObject("lblHeaderItens.Appearance.ForeColor"), System.Drawing.Color)
        Me.lblHeaderItens.Appearance.GradientMode = CType(resources.GetObject("lblHeaderItens.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        resources.ApplyResources(Me.lblHeaderItens, "lblHeaderItens")
        Me.lblHeaderItens.Name = "lblHeaderItens"
        '
        'lblHeaderValor
        '
        Me.lblHeaderValor.Appearance.BackColor = CType(resources.GetObject("lblHeaderValor.Appearance.BackColor"), System.Drawing.Color)
        Me.lblHeaderValor.Appearance.BackColor2 = CType(resources.GetObject("lblHeaderValor.Appearance.BackColor2"), System.Drawing.Color)
        Me.lblHeaderValor.Appearance.Font = CType(resources.GetObject("lblHeaderValor.Appearance.Font"), System.Drawing.Font)
        Me.lblHeaderValor.Appearance.ForeColor = CType(resources.GetObject("lblHeaderValor.Appearance.ForeColor"), System.Drawing.Color)
        Me.lblHeaderValor.Appearance.GradientMode = CType(resources.GetObject("lblHeaderValor.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        resources.ApplyResources(Me.lblHeaderValor, "lblHeaderValor")
        Me.lblHeaderValor.Name = "lblHeaderValor"
        '
        'ListaCalculadora
        '
        resources.ApplyResources(Me.ListaCalculadora, "ListaCalculadora")
        Me.ListaCalculadora.BackColor = System.Drawing.Color.LightCyan
        Me.ListaCalculadora.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaCalculadora.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Coluna1, Me.Coluna2})
        Me.ListaCalculadora.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListaCalculadora.FullRowSelect = True
        Me.ListaCalculadora.GridLines = True
        Me.ListaCalculadora.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListaCalculadora.HideSelection = False
        Me.ListaCalculadora.LabelEdit = True
        Me.ListaCalculadora.MultiSelect = False
        Me.ListaCalculadora.Name = "ListaCalculadora"
        Me.ListaCalculadora.UseCompatibleStateImageBehavior = False
        Me.ListaCalculadora.View = System.Windows.Forms.View.Details
        '
        'Coluna1
        '
        resources.ApplyResources(Me.Coluna1, "Coluna1")
        '
        'Coluna2
        '
        resources.ApplyResources(Me.Coluna2, "Coluna2")
        '
        'ControleTeclado1
        '
        Me.ControleTeclado1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ControleTeclado1.EnterAtivado = Nothing
        Me.ControleTeclado1.ExibeLeitorDigitais = ""
        Me.ControleTeclado1.ExibeValor = ""
        Me.ControleTeclado1.ExibeValor2 = ""
        Me.ControleTeclado1.ExibeValor3 = ""
        resources.ApplyResources(Me.ControleTeclado1, "ControleTeclado1")
        Me.ControleTeclado1.Name = "ControleTeclado1"
        '
        'Timer2
        '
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuContinua, Me.btnMenuImprime, Me.btnMenuCancela})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 22
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit1})
        Me.bmrMenu.ShowCloseButton = True
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.ForeColor = CType(resources.GetObject("barMenu.BarAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.barMenu.BarAppearance.Normal.GradientMode = CType(resources.GetObject("barMenu.BarAppearance.Normal.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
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
        resources.ApplyResources(Me.barMenu, "barMenu")
        '
        'cboMenuOperacoes
        '
        resources.ApplyResources(Me.cboMenuOperacoes, "cboMenuOperacoes")
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 2
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuContinua), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprime), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancela)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = CType(resources.GetObject("cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor"), System.Drawing.Color)
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = CType(resources.GetObject("cboMenuOperacoes.MenuAppearance.SideStrip.BackColor"), System.Drawing.Color)
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = CType(resources.GetObject("cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor"), System.Drawing.Color)
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = CType(resources.GetObject("cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuContinua
        '
        resources.ApplyResources(Me.btnMenuContinua, "btnMenuContinua")
        Me.btnMenuContinua.Id = 19
        Me.btnMenuContinua.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuContinua.Name = "btnMenuContinua"
        '
        'btnMenuImprime
        '
        resources.ApplyResources(Me.btnMenuImprime, "btnMenuImprime")
        Me.btnMenuImprime.Id = 20
        Me.btnMenuImprime.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuImprime.Name = "btnMenuImprime"
        '
        'btnMenuCancela
        '
        resources.ApplyResources(Me.btnMenuCancela, "btnMenuCancela")
        Me.btnMenuCancela.Id = 21
        Me.btnMenuCancela.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuCancela.Name = "btnMenuCancela"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.btnFim, "btnFim")
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        resources.ApplyResources(Me.BarDockControl1, "BarDockControl1")
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        resources.ApplyResources(Me.BarDockControl2, "BarDockControl2")
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        resources.ApplyResources(Me.BarDockControl3, "BarDockControl3")
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        resources.ApplyResources(Me.BarDockControl4, "BarDockControl4")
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
        resources.ApplyResources(Me.RepositoryItemImageEdit1, "RepositoryItemImageEdit1")
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemImageEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit1
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit1, "RepositoryItemTextEdit1")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = CType(resources.GetObject("lblRodape.Appearance.BackColor"), System.Drawing.Color)
        Me.lblRodape.Appearance.BackColor2 = CType(resources.GetObject("lblRodape.Appearance.BackColor2"), System.Drawing.Color)
        Me.lblRodape.Appearance.Font = CType(resources.GetObject("lblRodape.Appearance.Font"), System.Drawing.Font)
        Me.lblRodape.Appearance.ForeColor = CType(resources.GetObject("lblRodape.Appearance.ForeColor"), System.Drawing.Color)
        Me.lblRodape.Appearance.GradientMode = CType(resources.GetObject("lblRodape.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        resources.ApplyResources(Me.lblRodape, "lblRodape")
        Me.lblRodape.Name = "lblRodape"
        '
        'Frm_Calculadora
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.KeyPreview = True
        Me.Name = "Frm_Calculadora"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuContinua As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuCancela As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblHeaderValor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHeaderItens As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnFim_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnContinua_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImprimir_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSoma_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSubtrai_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMultiplica_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDivide_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnter_Touch As DevExpress.XtraEditors.SimpleButton
End Class
