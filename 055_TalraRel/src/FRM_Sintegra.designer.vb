Partial Class FRM_Sintegra
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbTexto As System.Windows.Forms.GroupBox
    Friend WithEvents pbControle As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents rTxtSintegra As System.Windows.Forms.RichTextBox
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuGeraTxtSintegra As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents pbMenuMarcarLojas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuDesmarcarLoja As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OtkPanelLoja As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents gdControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColMarcar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEstado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCNPJ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCEP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColRazaoSocial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OtkPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtContato As Controles.TextoNumerico
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtConvenio As Controles.TextoNumerico
    Friend WithEvents txtFinalidade As Controles.TextoNumerico
    Friend WithEvents lblNoLoja As System.Windows.Forms.Label
    Friend WithEvents txtNaturezaOP As Controles.TextoNumerico
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents txtMes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAno As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkReg54S As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg61 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg61R As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg88 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg75 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg74 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg70 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg55 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg51 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg53 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg54 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg50 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg50S As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg60I As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg60D As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg60R As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg60A As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg60M As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColEndereco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNumero As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColComplemento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBairro As DevExpress.XtraGrid.Columns.GridColumn

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Sintegra))
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.gbTexto = New System.Windows.Forms.GroupBox
        Me.pbControle = New DevExpress.XtraEditors.ProgressBarControl
        Me.PbAguarde = New Pelvatra.PowerTouch.PowerButton
        Me.rTxtSintegra = New System.Windows.Forms.RichTextBox
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuGeraTxtSintegra = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.pbMenuMarcarLojas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuDesmarcarLoja = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OtkPanelLoja = New Stimulsoft.Controls.StiOutlookPanel
        Me.gdControl = New DevExpress.XtraGrid.GridControl
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColMarcar = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColLoja = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEstado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCNPJ = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColIE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColFax = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTelefone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCEP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColRazaoSocial = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.OtkPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtContato = New Controles.TextoNumerico
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtConvenio = New Controles.TextoNumerico
        Me.txtFinalidade = New Controles.TextoNumerico
        Me.lblNoLoja = New System.Windows.Forms.Label
        Me.txtNaturezaOP = New Controles.TextoNumerico
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.txtMes = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAno = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkReg54S = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg61 = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg61R = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg88 = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg75 = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg74 = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg70 = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg55 = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg51 = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg53 = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg54 = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg50 = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg50S = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg60I = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg60D = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg60R = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg60A = New DevExpress.XtraEditors.CheckEdit
        Me.chkReg60M = New DevExpress.XtraEditors.CheckEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.ColEndereco = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNumero = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColComplemento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColBairro = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.gbTexto.SuspendLayout()
        CType(Me.pbControle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OtkPanelLoja.SuspendLayout()
        CType(Me.gdControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OtkPanelPeriodo.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txtMes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkReg54S.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg61.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg61R.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg88.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg75.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg74.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg70.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg55.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg51.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg53.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg54.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg50.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg50S.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg60I.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg60D.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg60R.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg60A.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg60M.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Custom
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Solid
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Sunken
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Raised
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 708)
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
        Me.PbBarraRodape.Size = New System.Drawing.Size(1024, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Custom
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Solid
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Sunken
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Raised
        Me.PowerButton1.ImageMargins = "3;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PowerButton1.Location = New System.Drawing.Point(0, -24)
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(1024, 24)
        Me.PowerButton1.TabIndex = 0
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "2;0;0;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.gbTexto)
        Me.PanelControl1.Controls.Add(Me.PbAguarde)
        Me.PanelControl1.Controls.Add(Me.rTxtSintegra)
        Me.PanelControl1.Location = New System.Drawing.Point(7, 39)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(721, 636)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.TabStop = True
        '
        'gbTexto
        '
        Me.gbTexto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbTexto.Controls.Add(Me.pbControle)
        Me.gbTexto.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gbTexto.Location = New System.Drawing.Point(9, 572)
        Me.gbTexto.Name = "gbTexto"
        Me.gbTexto.Size = New System.Drawing.Size(704, 56)
        Me.gbTexto.TabIndex = 453
        Me.gbTexto.TabStop = False
        Me.gbTexto.Text = " Texto"
        '
        'pbControle
        '
        Me.pbControle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbControle.Location = New System.Drawing.Point(8, 16)
        Me.pbControle.Name = "pbControle"
        Me.pbControle.Properties.AccessibleName = "custom"
        Me.pbControle.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(172, Byte), CType(204, Byte), CType(247, Byte))
        Me.pbControle.Properties.Appearance.Options.UseBackColor = True
        Me.pbControle.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pbControle.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.pbControle.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pbControle.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.pbControle.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.pbControle.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.pbControle.Size = New System.Drawing.Size(688, 32)
        Me.pbControle.TabIndex = 452
        Me.pbControle.TabStop = False
        '
        'PbAguarde
        '
        Me.PbAguarde.Active = False
        Me.PbAguarde.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PbAguarde.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Custom
        Me.PbAguarde.BackColor = System.Drawing.SystemColors.Control
        Me.PbAguarde.Bevel = 0
        Me.PbAguarde.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbAguarde.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Solid
        Me.PbAguarde.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbAguarde.CornerStyle = "10;10;10;10"
        Me.PbAguarde.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbAguarde.DisabledFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.DisabledForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(255, Byte))
        Me.PbAguarde.DisabledGradient = True
        Me.PbAguarde.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbAguarde.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PbAguarde.DownGradient = True
        Me.PbAguarde.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbAguarde.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbAguarde.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbAguarde.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PbAguarde.Gradient = True
        Me.PbAguarde.GradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.GradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbAguarde.Location = New System.Drawing.Point(172, 282)
        Me.PbAguarde.Menu = True
        Me.PbAguarde.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Full
        Me.PbAguarde.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PbAguarde.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbAguarde.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Solid
        Me.PbAguarde.MouseInFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PbAguarde.MouseInGradient = True
        Me.PbAguarde.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(50, Byte), CType(205, Byte), CType(50, Byte))
        Me.PbAguarde.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(0, Byte), CType(128, Byte), CType(0, Byte))
        Me.PbAguarde.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbAguarde.Name = "PbAguarde"
        Me.PbAguarde.ShowDefaultBorder = False
        Me.PbAguarde.ShowMenuButtonTriangle = False
        Me.PbAguarde.Size = New System.Drawing.Size(384, 51)
        Me.PbAguarde.TabIndex = 451
        Me.PbAguarde.TabStop = False
        Me.PbAguarde.Text = "Aguarde, gerando dados..."
        Me.PbAguarde.TextMargins = "0;0;0;0"
        Me.PbAguarde.TextWrap = True
        Me.PbAguarde.Visible = False
        Me.PbAguarde.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'rTxtSintegra
        '
        Me.rTxtSintegra.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rTxtSintegra.BackColor = System.Drawing.Color.White
        Me.rTxtSintegra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rTxtSintegra.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rTxtSintegra.Location = New System.Drawing.Point(9, 8)
        Me.rTxtSintegra.Name = "rTxtSintegra"
        Me.rTxtSintegra.ReadOnly = True
        Me.rTxtSintegra.Size = New System.Drawing.Size(703, 556)
        Me.rTxtSintegra.TabIndex = 1
        Me.rTxtSintegra.Text = "[Texto Sintegra]"
        '
        'PowerButton6
        '
        Me.PowerButton6.Active = False
        Me.PowerButton6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton6.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Custom
        Me.PowerButton6.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton6.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PowerButton6.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Solid
        Me.PowerButton6.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton6.DisabledGradient = True
        Me.PowerButton6.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton6.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton6.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton6.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.DownGradient = True
        Me.PowerButton6.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PowerButton6.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PowerButton6.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PowerButton6.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton6.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.Gradient = True
        Me.PowerButton6.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton6.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Sunken
        Me.PowerButton6.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Raised
        Me.PowerButton6.ImageMargins = "3;0;0;0"
        Me.PowerButton6.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PowerButton6.Location = New System.Drawing.Point(0, 683)
        Me.PowerButton6.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton6.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton6.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton6.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton6.MouseInGradient = True
        Me.PowerButton6.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PowerButton6.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PowerButton6.Name = "PowerButton6"
        Me.PowerButton6.ShowDefaultBorder = False
        Me.PowerButton6.ShowMenuButtonTriangle = False
        Me.PowerButton6.Size = New System.Drawing.Size(1024, 19)
        Me.PowerButton6.TabIndex = 436
        Me.PowerButton6.TabStop = False
        Me.PowerButton6.Text = "F2 - Gerar Sintegra  "
        Me.PowerButton6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton6.TextMargins = "2;-2;0;0"
        Me.PowerButton6.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Custom
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Solid
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton7.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Sunken
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Raised
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle.Stretch
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PowerButton7.Location = New System.Drawing.Point(178, 0)
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(846, 30)
        Me.PowerButton7.TabIndex = 437
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton7.TextMargins = "0;0;10;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Custom
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Solid
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
        Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Sunken
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Raised
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuFim.Location = New System.Drawing.Point(112, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
        Me.PbMenuFim.TabIndex = 438
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Custom
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Solid
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant2
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Sunken
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Raised
        Me.PbMenuOperacoes.ImageMargins = "5;2;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Full
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuGeraTxtSintegra, Me.pbMenuMarcarLojas, Me.PbMenuDesmarcarLoja})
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
        Me.PbMenuOperacoes.TabIndex = 440
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuGeraTxtSintegra
        '
        Me.PbMenuGeraTxtSintegra.Index = 0
        Me.PbMenuGeraTxtSintegra.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuGeraTxtSintegra.Text = "Gerar Sintegra"
        '
        'pbMenuMarcarLojas
        '
        Me.pbMenuMarcarLojas.Index = 1
        Me.pbMenuMarcarLojas.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.pbMenuMarcarLojas.Text = "Marcar Lojas"
        '
        'PbMenuDesmarcarLoja
        '
        Me.PbMenuDesmarcarLoja.Index = 2
        Me.PbMenuDesmarcarLoja.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbMenuDesmarcarLoja.Text = "Desmarcar Lojas"
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OtkPanelLoja)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OtkPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(737, 39)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 636)
        Me.StiOutlookBarInfosProdutos.TabIndex = 0
        '
        'OtkPanelLoja
        '
        Me.OtkPanelLoja.Collapsed = True
        Me.OtkPanelLoja.Controls.Add(Me.gdControl)
        Me.OtkPanelLoja.Dock = System.Windows.Forms.DockStyle.Top
        Me.OtkPanelLoja.Location = New System.Drawing.Point(0, 22)
        Me.OtkPanelLoja.Name = "OtkPanelLoja"
        Me.OtkPanelLoja.Size = New System.Drawing.Size(270, 338)
        Me.OtkPanelLoja.TabIndex = 1
        Me.OtkPanelLoja.Text = "Lojas"
        Me.OtkPanelLoja.Visible = False
        '
        'gdControl
        '
        Me.gdControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'gdControl.EmbeddedNavigator
        '
        Me.gdControl.EmbeddedNavigator.Name = ""
        Me.gdControl.Location = New System.Drawing.Point(9, 29)
        Me.gdControl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gdControl.MainView = Me.GridView5
        Me.gdControl.Name = "gdControl"
        Me.gdControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.gdControl.Size = New System.Drawing.Size(247, 299)
        Me.gdControl.TabIndex = 454
        Me.gdControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5, Me.GridView6})
        '
        'GridView5
        '
        Me.GridView5.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView5.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(132, Byte), CType(171, Byte), CType(228, Byte))
        Me.GridView5.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView5.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(247, Byte), CType(251, Byte), CType(255, Byte))
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(154, Byte), CType(190, Byte), CType(243, Byte))
        Me.GridView5.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(247, Byte), CType(251, Byte), CType(255, Byte))
        Me.GridView5.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView5.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Empty.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(231, Byte), CType(242, Byte), CType(254, Byte))
        Me.GridView5.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.Options.UseFont = True
        Me.GridView5.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView5.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(132, Byte), CType(171, Byte), CType(228, Byte))
        Me.GridView5.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView5.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(62, Byte), CType(109, Byte), CType(185, Byte))
        Me.GridView5.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(59, Byte), CType(97, Byte), CType(156, Byte))
        Me.GridView5.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView5.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(49, Byte), CType(106, Byte), CType(197, Byte))
        Me.GridView5.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView5.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(132, Byte), CType(171, Byte), CType(228, Byte))
        Me.GridView5.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView5.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView5.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView5.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView5.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView5.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(62, Byte), CType(109, Byte), CType(185, Byte))
        Me.GridView5.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView5.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView5.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(193, Byte), CType(216, Byte), CType(247, Byte))
        Me.GridView5.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseFont = True
        Me.GridView5.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView5.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(132, Byte), CType(171, Byte), CType(228, Byte))
        Me.GridView5.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GridView5.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(153, Byte), CType(228, Byte))
        Me.GridView5.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(208, Byte), CType(224, Byte), CType(251, Byte))
        Me.GridView5.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView5.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(99, Byte), CType(127, Byte), CType(196, Byte))
        Me.GridView5.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.Options.UseFont = True
        Me.GridView5.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView5.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(249, Byte), CType(252, Byte), CType(255, Byte))
        Me.GridView5.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(88, Byte), CType(129, Byte), CType(185, Byte))
        Me.GridView5.Appearance.Preview.Options.UseBackColor = True
        Me.GridView5.Appearance.Preview.Options.UseForeColor = True
        Me.GridView5.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.Row.Options.UseBackColor = True
        Me.GridView5.Appearance.Row.Options.UseFont = True
        Me.GridView5.Appearance.Row.Options.UseForeColor = True
        Me.GridView5.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(69, Byte), CType(126, Byte), CType(217, Byte))
        Me.GridView5.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(99, Byte), CType(127, Byte), CType(196, Byte))
        Me.GridView5.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColMarcar, Me.ColCodigo, Me.ColLoja, Me.ColCidade, Me.ColEstado, Me.ColCNPJ, Me.ColIE, Me.ColFax, Me.ColTelefone, Me.ColCEP, Me.ColRazaoSocial, Me.ColEndereco, Me.ColNumero, Me.ColComplemento, Me.ColBairro})
        Me.GridView5.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView5.GridControl = Me.gdControl
        Me.GridView5.GroupCount = 2
        Me.GridView5.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView5.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridView5.GroupRowHeight = 0
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView5.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView5.OptionsNavigation.UseTabKey = False
        Me.GridView5.OptionsPrint.PrintDetails = True
        Me.GridView5.OptionsPrint.PrintFilterInfo = True
        Me.GridView5.OptionsPrint.PrintPreview = True
        Me.GridView5.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView5.OptionsView.EnableAppearanceOddRow = True
        Me.GridView5.OptionsView.ShowHorzLines = False
        Me.GridView5.OptionsView.ShowIndicator = False
        Me.GridView5.PaintStyleName = "Style3D"
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColEstado, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColCidade, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColMarcar
        '
        Me.ColMarcar.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColMarcar.AppearanceCell.Options.UseForeColor = True
        Me.ColMarcar.AppearanceCell.Options.UseTextOptions = True
        Me.ColMarcar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMarcar.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColMarcar.AppearanceHeader.Options.UseForeColor = True
        Me.ColMarcar.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMarcar.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMarcar.Caption = "[x]"
        Me.ColMarcar.FieldName = "Marcar"
        Me.ColMarcar.Name = "ColMarcar"
        Me.ColMarcar.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMarcar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMarcar.Visible = True
        Me.ColMarcar.VisibleIndex = 0
        Me.ColMarcar.Width = 105
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigo.AppearanceCell.Options.UseForeColor = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigo.AppearanceHeader.Options.UseForeColor = True
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Loja"
        Me.ColCodigo.FieldName = "Código Loja"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 1
        Me.ColCodigo.Width = 225
        '
        'ColLoja
        '
        Me.ColLoja.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColLoja.AppearanceCell.Options.UseForeColor = True
        Me.ColLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLoja.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColLoja.AppearanceHeader.Options.UseForeColor = True
        Me.ColLoja.AppearanceHeader.Options.UseTextOptions = True
        Me.ColLoja.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLoja.Caption = "Nome"
        Me.ColLoja.FieldName = "Nome Loja"
        Me.ColLoja.Name = "ColLoja"
        Me.ColLoja.OptionsColumn.AllowEdit = False
        Me.ColLoja.OptionsColumn.AllowFocus = False
        Me.ColLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColLoja.OptionsColumn.ReadOnly = True
        Me.ColLoja.Visible = True
        Me.ColLoja.VisibleIndex = 2
        Me.ColLoja.Width = 513
        '
        'ColCidade
        '
        Me.ColCidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCidade.AppearanceCell.Options.UseForeColor = True
        Me.ColCidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColCidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCidade.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCidade.AppearanceHeader.Options.UseForeColor = True
        Me.ColCidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCidade.Caption = "Cidade"
        Me.ColCidade.FieldName = "Cidade"
        Me.ColCidade.Name = "ColCidade"
        Me.ColCidade.OptionsColumn.AllowEdit = False
        Me.ColCidade.OptionsColumn.AllowFocus = False
        Me.ColCidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCidade.OptionsColumn.ReadOnly = True
        Me.ColCidade.Width = 55
        '
        'ColEstado
        '
        Me.ColEstado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEstado.AppearanceCell.Options.UseForeColor = True
        Me.ColEstado.AppearanceCell.Options.UseTextOptions = True
        Me.ColEstado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstado.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColEstado.AppearanceHeader.Options.UseForeColor = True
        Me.ColEstado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEstado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstado.Caption = "UF"
        Me.ColEstado.FieldName = "Estado"
        Me.ColEstado.Name = "ColEstado"
        Me.ColEstado.OptionsColumn.AllowEdit = False
        Me.ColEstado.OptionsColumn.AllowFocus = False
        Me.ColEstado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEstado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEstado.OptionsColumn.ReadOnly = True
        Me.ColEstado.Width = 24
        '
        'ColCNPJ
        '
        Me.ColCNPJ.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCNPJ.AppearanceCell.Options.UseForeColor = True
        Me.ColCNPJ.AppearanceCell.Options.UseTextOptions = True
        Me.ColCNPJ.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCNPJ.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCNPJ.AppearanceHeader.Options.UseForeColor = True
        Me.ColCNPJ.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCNPJ.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCNPJ.Caption = "CNPJ"
        Me.ColCNPJ.FieldName = "CNPJ"
        Me.ColCNPJ.Name = "ColCNPJ"
        Me.ColCNPJ.OptionsColumn.AllowEdit = False
        Me.ColCNPJ.OptionsColumn.AllowFocus = False
        Me.ColCNPJ.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCNPJ.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCNPJ.OptionsColumn.ReadOnly = True
        '
        'ColIE
        '
        Me.ColIE.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIE.AppearanceCell.Options.UseForeColor = True
        Me.ColIE.AppearanceCell.Options.UseTextOptions = True
        Me.ColIE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIE.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIE.AppearanceHeader.Options.UseForeColor = True
        Me.ColIE.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIE.Caption = "IE"
        Me.ColIE.FieldName = "Inscrição Estadual"
        Me.ColIE.Name = "ColIE"
        Me.ColIE.OptionsColumn.AllowEdit = False
        Me.ColIE.OptionsColumn.AllowFocus = False
        Me.ColIE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColIE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColIE.OptionsColumn.ReadOnly = True
        '
        'ColFax
        '
        Me.ColFax.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColFax.AppearanceCell.Options.UseForeColor = True
        Me.ColFax.AppearanceCell.Options.UseTextOptions = True
        Me.ColFax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFax.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColFax.AppearanceHeader.Options.UseForeColor = True
        Me.ColFax.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFax.Caption = "Fax"
        Me.ColFax.FieldName = "Fax"
        Me.ColFax.Name = "ColFax"
        Me.ColFax.OptionsColumn.AllowEdit = False
        Me.ColFax.OptionsColumn.AllowFocus = False
        Me.ColFax.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColFax.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFax.OptionsColumn.ReadOnly = True
        '
        'ColTelefone
        '
        Me.ColTelefone.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTelefone.AppearanceCell.Options.UseForeColor = True
        Me.ColTelefone.AppearanceCell.Options.UseTextOptions = True
        Me.ColTelefone.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTelefone.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTelefone.AppearanceHeader.Options.UseForeColor = True
        Me.ColTelefone.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTelefone.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTelefone.Caption = "Telefone"
        Me.ColTelefone.FieldName = "Telefone"
        Me.ColTelefone.Name = "ColTelefone"
        Me.ColTelefone.OptionsColumn.AllowEdit = False
        Me.ColTelefone.OptionsColumn.AllowFocus = False
        Me.ColTelefone.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColTelefone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTelefone.OptionsColumn.ReadOnly = True
        '
        'ColCEP
        '
        Me.ColCEP.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCEP.AppearanceCell.Options.UseForeColor = True
        Me.ColCEP.AppearanceCell.Options.UseTextOptions = True
        Me.ColCEP.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCEP.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCEP.AppearanceHeader.Options.UseForeColor = True
        Me.ColCEP.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCEP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCEP.Caption = "CEP"
        Me.ColCEP.FieldName = "CEP"
        Me.ColCEP.Name = "ColCEP"
        Me.ColCEP.OptionsColumn.AllowEdit = False
        Me.ColCEP.OptionsColumn.AllowFocus = False
        Me.ColCEP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCEP.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCEP.OptionsColumn.ReadOnly = True
        '
        'ColRazaoSocial
        '
        Me.ColRazaoSocial.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColRazaoSocial.AppearanceCell.Options.UseForeColor = True
        Me.ColRazaoSocial.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColRazaoSocial.AppearanceHeader.Options.UseForeColor = True
        Me.ColRazaoSocial.AppearanceHeader.Options.UseTextOptions = True
        Me.ColRazaoSocial.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColRazaoSocial.Caption = "Razão Social"
        Me.ColRazaoSocial.FieldName = "Razão Social"
        Me.ColRazaoSocial.Name = "ColRazaoSocial"
        Me.ColRazaoSocial.OptionsColumn.AllowEdit = False
        Me.ColRazaoSocial.OptionsColumn.AllowFocus = False
        Me.ColRazaoSocial.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColRazaoSocial.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColRazaoSocial.OptionsColumn.ReadOnly = True
        '
        'RepositoryItemImageComboBox3
        '
        Me.RepositoryItemImageComboBox3.AutoHeight = False
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.gdControl
        Me.GridView6.Name = "GridView6"
        '
        'OtkPanelPeriodo
        '
        Me.OtkPanelPeriodo.Collapsed = False
        Me.OtkPanelPeriodo.Controls.Add(Me.GroupBox2)
        Me.OtkPanelPeriodo.Controls.Add(Me.btFiltrar)
        Me.OtkPanelPeriodo.Controls.Add(Me.txtMes)
        Me.OtkPanelPeriodo.Controls.Add(Me.Label2)
        Me.OtkPanelPeriodo.Controls.Add(Me.txtAno)
        Me.OtkPanelPeriodo.Controls.Add(Me.GroupBox1)
        Me.OtkPanelPeriodo.Controls.Add(Me.Label1)
        Me.OtkPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OtkPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OtkPanelPeriodo.Name = "OtkPanelPeriodo"
        Me.OtkPanelPeriodo.Size = New System.Drawing.Size(270, 22)
        Me.OtkPanelPeriodo.TabIndex = 0
        Me.OtkPanelPeriodo.Text = "Período"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtContato)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtConvenio)
        Me.GroupBox2.Controls.Add(Me.txtFinalidade)
        Me.GroupBox2.Controls.Add(Me.lblNoLoja)
        Me.GroupBox2.Controls.Add(Me.txtNaturezaOP)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(11, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(229, 152)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Outros"
        '
        'txtContato
        '
        Me.txtContato.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtContato.BackColor = System.Drawing.Color.White
        Me.txtContato.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtContato.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtContato.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtContato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContato.ForeColor = System.Drawing.Color.Navy
        Me.txtContato.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtContato.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtContato.Location = New System.Drawing.Point(64, 23)
        Me.txtContato.MaxLength = 28
        Me.txtContato.Name = "txtContato"
        Me.txtContato.Size = New System.Drawing.Size(144, 20)
        Me.txtContato.TabIndex = 0
        Me.txtContato.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 20)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "Contato:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConvenio
        '
        Me.txtConvenio.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtConvenio.BackColor = System.Drawing.Color.White
        Me.txtConvenio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtConvenio.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtConvenio.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtConvenio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConvenio.ForeColor = System.Drawing.Color.Navy
        Me.txtConvenio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtConvenio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtConvenio.Location = New System.Drawing.Point(136, 55)
        Me.txtConvenio.MaxLength = 1
        Me.txtConvenio.Name = "txtConvenio"
        Me.txtConvenio.Size = New System.Drawing.Size(72, 20)
        Me.txtConvenio.TabIndex = 1
        Me.txtConvenio.Text = "3"
        '
        'txtFinalidade
        '
        Me.txtFinalidade.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtFinalidade.BackColor = System.Drawing.Color.White
        Me.txtFinalidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtFinalidade.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtFinalidade.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtFinalidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFinalidade.ForeColor = System.Drawing.Color.Navy
        Me.txtFinalidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtFinalidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtFinalidade.Location = New System.Drawing.Point(136, 119)
        Me.txtFinalidade.MaxLength = 1
        Me.txtFinalidade.Name = "txtFinalidade"
        Me.txtFinalidade.Size = New System.Drawing.Size(72, 20)
        Me.txtFinalidade.TabIndex = 3
        Me.txtFinalidade.Text = "1"
        '
        'lblNoLoja
        '
        Me.lblNoLoja.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNoLoja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoLoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNoLoja.Location = New System.Drawing.Point(8, 55)
        Me.lblNoLoja.Name = "lblNoLoja"
        Me.lblNoLoja.Size = New System.Drawing.Size(120, 20)
        Me.lblNoLoja.TabIndex = 97
        Me.lblNoLoja.Text = "Código do Convênio:"
        Me.lblNoLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNaturezaOP
        '
        Me.txtNaturezaOP.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNaturezaOP.BackColor = System.Drawing.Color.White
        Me.txtNaturezaOP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNaturezaOP.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNaturezaOP.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTexto
        Me.txtNaturezaOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNaturezaOP.ForeColor = System.Drawing.Color.Navy
        Me.txtNaturezaOP.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNaturezaOP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtNaturezaOP.Location = New System.Drawing.Point(136, 87)
        Me.txtNaturezaOP.MaxLength = 1
        Me.txtNaturezaOP.Name = "txtNaturezaOP"
        Me.txtNaturezaOP.Size = New System.Drawing.Size(72, 20)
        Me.txtNaturezaOP.TabIndex = 2
        Me.txtNaturezaOP.Text = "3"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "Código da Finalidade:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 20)
        Me.Label3.TabIndex = 99
        Me.Label3.Text = "Natureza da Operação:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(186, 43)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 4
        Me.btFiltrar.Text = "Gerar"
        '
        'txtMes
        '
        Me.txtMes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMes.ForeColor = System.Drawing.Color.Navy
        Me.txtMes.Location = New System.Drawing.Point(11, 45)
        Me.txtMes.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtMes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtMes.Name = "txtMes"
        Me.txtMes.Size = New System.Drawing.Size(64, 20)
        Me.txtMes.TabIndex = 0
        Me.txtMes.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(11, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Mês"
        '
        'txtAno
        '
        Me.txtAno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAno.ForeColor = System.Drawing.Color.Navy
        Me.txtAno.Location = New System.Drawing.Point(97, 45)
        Me.txtAno.Maximum = New Decimal(New Integer() {2030, 0, 0, 0})
        Me.txtAno.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.txtAno.Name = "txtAno"
        Me.txtAno.Size = New System.Drawing.Size(64, 20)
        Me.txtAno.TabIndex = 1
        Me.txtAno.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.chkReg54S)
        Me.GroupBox1.Controls.Add(Me.chkReg61)
        Me.GroupBox1.Controls.Add(Me.chkReg61R)
        Me.GroupBox1.Controls.Add(Me.chkReg88)
        Me.GroupBox1.Controls.Add(Me.chkReg75)
        Me.GroupBox1.Controls.Add(Me.chkReg74)
        Me.GroupBox1.Controls.Add(Me.chkReg70)
        Me.GroupBox1.Controls.Add(Me.chkReg55)
        Me.GroupBox1.Controls.Add(Me.chkReg51)
        Me.GroupBox1.Controls.Add(Me.chkReg53)
        Me.GroupBox1.Controls.Add(Me.chkReg54)
        Me.GroupBox1.Controls.Add(Me.chkReg50)
        Me.GroupBox1.Controls.Add(Me.chkReg50S)
        Me.GroupBox1.Controls.Add(Me.chkReg60I)
        Me.GroupBox1.Controls.Add(Me.chkReg60D)
        Me.GroupBox1.Controls.Add(Me.chkReg60R)
        Me.GroupBox1.Controls.Add(Me.chkReg60A)
        Me.GroupBox1.Controls.Add(Me.chkReg60M)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(11, 248)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(229, 152)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Registros"
        '
        'chkReg54S
        '
        Me.chkReg54S.Location = New System.Drawing.Point(128, 50)
        Me.chkReg54S.Name = "chkReg54S"
        '
        'chkReg54S.Properties
        '
        Me.chkReg54S.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg54S.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg54S.Properties.Appearance.Options.UseFont = True
        Me.chkReg54S.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg54S.Properties.Caption = "54 (S)"
        Me.chkReg54S.Size = New System.Drawing.Size(56, 19)
        Me.chkReg54S.TabIndex = 11
        Me.chkReg54S.ToolTip = "Registro 54 de saída."
        '
        'chkReg61
        '
        Me.chkReg61.Location = New System.Drawing.Point(128, 74)
        Me.chkReg61.Name = "chkReg61"
        '
        'chkReg61.Properties
        '
        Me.chkReg61.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg61.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg61.Properties.Appearance.Options.UseFont = True
        Me.chkReg61.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg61.Properties.Caption = "61"
        Me.chkReg61.Size = New System.Drawing.Size(40, 19)
        Me.chkReg61.TabIndex = 12
        '
        'chkReg61R
        '
        Me.chkReg61R.Location = New System.Drawing.Point(128, 98)
        Me.chkReg61R.Name = "chkReg61R"
        '
        'chkReg61R.Properties
        '
        Me.chkReg61R.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg61R.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg61R.Properties.Appearance.Options.UseFont = True
        Me.chkReg61R.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg61R.Properties.Caption = "61 R"
        Me.chkReg61R.Size = New System.Drawing.Size(48, 19)
        Me.chkReg61R.TabIndex = 13
        '
        'chkReg88
        '
        Me.chkReg88.Location = New System.Drawing.Point(184, 74)
        Me.chkReg88.Name = "chkReg88"
        '
        'chkReg88.Properties
        '
        Me.chkReg88.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg88.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg88.Properties.Appearance.Options.UseFont = True
        Me.chkReg88.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg88.Properties.Caption = "88"
        Me.chkReg88.Size = New System.Drawing.Size(40, 19)
        Me.chkReg88.TabIndex = 17
        Me.chkReg88.Visible = False
        '
        'chkReg75
        '
        Me.chkReg75.Location = New System.Drawing.Point(184, 50)
        Me.chkReg75.Name = "chkReg75"
        '
        'chkReg75.Properties
        '
        Me.chkReg75.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg75.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg75.Properties.Appearance.Options.UseFont = True
        Me.chkReg75.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg75.Properties.Caption = "75"
        Me.chkReg75.Size = New System.Drawing.Size(40, 19)
        Me.chkReg75.TabIndex = 16
        '
        'chkReg74
        '
        Me.chkReg74.Location = New System.Drawing.Point(184, 26)
        Me.chkReg74.Name = "chkReg74"
        '
        'chkReg74.Properties
        '
        Me.chkReg74.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg74.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg74.Properties.Appearance.Options.UseFont = True
        Me.chkReg74.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg74.Properties.Caption = "74"
        Me.chkReg74.Size = New System.Drawing.Size(40, 19)
        Me.chkReg74.TabIndex = 15
        '
        'chkReg70
        '
        Me.chkReg70.Location = New System.Drawing.Point(128, 122)
        Me.chkReg70.Name = "chkReg70"
        '
        'chkReg70.Properties
        '
        Me.chkReg70.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg70.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg70.Properties.Appearance.Options.UseFont = True
        Me.chkReg70.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg70.Properties.Caption = "70"
        Me.chkReg70.Size = New System.Drawing.Size(40, 19)
        Me.chkReg70.TabIndex = 14
        Me.chkReg70.ToolTip = "Conhecimento de Frete"
        '
        'chkReg55
        '
        Me.chkReg55.Location = New System.Drawing.Point(72, 122)
        Me.chkReg55.Name = "chkReg55"
        '
        'chkReg55.Properties
        '
        Me.chkReg55.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg55.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg55.Properties.Appearance.Options.UseFont = True
        Me.chkReg55.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg55.Properties.Caption = "55"
        Me.chkReg55.Size = New System.Drawing.Size(40, 19)
        Me.chkReg55.TabIndex = 9
        Me.chkReg55.Visible = False
        '
        'chkReg51
        '
        Me.chkReg51.Location = New System.Drawing.Point(72, 74)
        Me.chkReg51.Name = "chkReg51"
        '
        'chkReg51.Properties
        '
        Me.chkReg51.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg51.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg51.Properties.Appearance.Options.UseFont = True
        Me.chkReg51.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg51.Properties.Caption = "51"
        Me.chkReg51.Size = New System.Drawing.Size(40, 19)
        Me.chkReg51.TabIndex = 7
        '
        'chkReg53
        '
        Me.chkReg53.Location = New System.Drawing.Point(72, 98)
        Me.chkReg53.Name = "chkReg53"
        '
        'chkReg53.Properties
        '
        Me.chkReg53.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg53.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg53.Properties.Appearance.Options.UseFont = True
        Me.chkReg53.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg53.Properties.Caption = "53"
        Me.chkReg53.Size = New System.Drawing.Size(40, 19)
        Me.chkReg53.TabIndex = 8
        '
        'chkReg54
        '
        Me.chkReg54.Location = New System.Drawing.Point(72, 50)
        Me.chkReg54.Name = "chkReg54"
        '
        'chkReg54.Properties
        '
        Me.chkReg54.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg54.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg54.Properties.Appearance.Options.UseFont = True
        Me.chkReg54.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg54.Properties.Caption = "54 (E)"
        Me.chkReg54.Size = New System.Drawing.Size(48, 19)
        Me.chkReg54.TabIndex = 6
        Me.chkReg54.ToolTip = "Registro 54 de entrada."
        '
        'chkReg50
        '
        Me.chkReg50.Location = New System.Drawing.Point(72, 26)
        Me.chkReg50.Name = "chkReg50"
        '
        'chkReg50.Properties
        '
        Me.chkReg50.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg50.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg50.Properties.Appearance.Options.UseFont = True
        Me.chkReg50.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg50.Properties.Caption = "50 (E)"
        Me.chkReg50.Size = New System.Drawing.Size(48, 19)
        Me.chkReg50.TabIndex = 5
        Me.chkReg50.ToolTip = "Registro 50 de entrada."
        '
        'chkReg50S
        '
        Me.chkReg50S.Location = New System.Drawing.Point(128, 26)
        Me.chkReg50S.Name = "chkReg50S"
        '
        'chkReg50S.Properties
        '
        Me.chkReg50S.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg50S.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg50S.Properties.Appearance.Options.UseFont = True
        Me.chkReg50S.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg50S.Properties.Caption = "50 (S)"
        Me.chkReg50S.Size = New System.Drawing.Size(56, 19)
        Me.chkReg50S.TabIndex = 10
        Me.chkReg50S.ToolTip = "Registro 50 de saída."
        '
        'chkReg60I
        '
        Me.chkReg60I.Location = New System.Drawing.Point(16, 98)
        Me.chkReg60I.Name = "chkReg60I"
        '
        'chkReg60I.Properties
        '
        Me.chkReg60I.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg60I.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg60I.Properties.Appearance.Options.UseFont = True
        Me.chkReg60I.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg60I.Properties.Caption = "60 I"
        Me.chkReg60I.Size = New System.Drawing.Size(56, 19)
        Me.chkReg60I.TabIndex = 3
        '
        'chkReg60D
        '
        Me.chkReg60D.Location = New System.Drawing.Point(16, 74)
        Me.chkReg60D.Name = "chkReg60D"
        '
        'chkReg60D.Properties
        '
        Me.chkReg60D.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg60D.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg60D.Properties.Appearance.Options.UseFont = True
        Me.chkReg60D.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg60D.Properties.Caption = "60 D"
        Me.chkReg60D.Size = New System.Drawing.Size(56, 19)
        Me.chkReg60D.TabIndex = 2
        '
        'chkReg60R
        '
        Me.chkReg60R.Location = New System.Drawing.Point(16, 122)
        Me.chkReg60R.Name = "chkReg60R"
        '
        'chkReg60R.Properties
        '
        Me.chkReg60R.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg60R.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg60R.Properties.Appearance.Options.UseFont = True
        Me.chkReg60R.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg60R.Properties.Caption = "60 R"
        Me.chkReg60R.Size = New System.Drawing.Size(56, 19)
        Me.chkReg60R.TabIndex = 4
        '
        'chkReg60A
        '
        Me.chkReg60A.Location = New System.Drawing.Point(16, 50)
        Me.chkReg60A.Name = "chkReg60A"
        '
        'chkReg60A.Properties
        '
        Me.chkReg60A.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg60A.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg60A.Properties.Appearance.Options.UseFont = True
        Me.chkReg60A.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg60A.Properties.Caption = "60 A"
        Me.chkReg60A.Size = New System.Drawing.Size(56, 19)
        Me.chkReg60A.TabIndex = 1
        '
        'chkReg60M
        '
        Me.chkReg60M.Location = New System.Drawing.Point(16, 26)
        Me.chkReg60M.Name = "chkReg60M"
        '
        'chkReg60M.Properties
        '
        Me.chkReg60M.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg60M.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg60M.Properties.Appearance.Options.UseFont = True
        Me.chkReg60M.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg60M.Properties.Caption = "60 M"
        Me.chkReg60M.Size = New System.Drawing.Size(56, 19)
        Me.chkReg60M.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(97, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Ano"
        '
        'ColEndereco
        '
        Me.ColEndereco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEndereco.AppearanceCell.Options.UseForeColor = True
        Me.ColEndereco.AppearanceCell.Options.UseTextOptions = True
        Me.ColEndereco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColEndereco.Caption = "Endereço"
        Me.ColEndereco.FieldName = "Endereço"
        Me.ColEndereco.Name = "ColEndereco"
        Me.ColEndereco.OptionsColumn.AllowEdit = False
        Me.ColEndereco.OptionsColumn.AllowFocus = False
        Me.ColEndereco.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEndereco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEndereco.OptionsColumn.ReadOnly = True
        '
        'ColNumero
        '
        Me.ColNumero.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColNumero.AppearanceCell.Options.UseForeColor = True
        Me.ColNumero.AppearanceCell.Options.UseTextOptions = True
        Me.ColNumero.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNumero.Caption = "Número"
        Me.ColNumero.FieldName = "Número"
        Me.ColNumero.Name = "ColNumero"
        Me.ColNumero.OptionsColumn.AllowEdit = False
        Me.ColNumero.OptionsColumn.AllowFocus = False
        Me.ColNumero.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNumero.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNumero.OptionsColumn.ReadOnly = True
        '
        'ColComplemento
        '
        Me.ColComplemento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColComplemento.AppearanceCell.Options.UseForeColor = True
        Me.ColComplemento.AppearanceCell.Options.UseTextOptions = True
        Me.ColComplemento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColComplemento.Caption = "Complemento"
        Me.ColComplemento.FieldName = "Complemento"
        Me.ColComplemento.Name = "ColComplemento"
        Me.ColComplemento.OptionsColumn.AllowEdit = False
        Me.ColComplemento.OptionsColumn.AllowFocus = False
        Me.ColComplemento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColComplemento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColComplemento.OptionsColumn.ReadOnly = True
        '
        'ColBairro
        '
        Me.ColBairro.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColBairro.AppearanceCell.Options.UseForeColor = True
        Me.ColBairro.AppearanceCell.Options.UseTextOptions = True
        Me.ColBairro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColBairro.Caption = "Bairro"
        Me.ColBairro.FieldName = "Bairro"
        Me.ColBairro.Name = "ColBairro"
        Me.ColBairro.OptionsColumn.AllowEdit = False
        Me.ColBairro.OptionsColumn.AllowFocus = False
        Me.ColBairro.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColBairro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColBairro.OptionsColumn.ReadOnly = True
        '
        'FRM_Sintegra
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(166, Byte), CType(198, Byte), CType(239, Byte))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PowerButton6)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FRM_Sintegra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Gerador de Sintegra ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.gbTexto.ResumeLayout(False)
        CType(Me.pbControle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OtkPanelLoja.ResumeLayout(False)
        CType(Me.gdControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OtkPanelPeriodo.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.txtMes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.chkReg54S.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg61.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg61R.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg88.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg75.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg74.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg70.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg55.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg51.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg53.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg54.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg50.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg50S.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg60I.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg60D.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg60R.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg60A.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg60M.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
