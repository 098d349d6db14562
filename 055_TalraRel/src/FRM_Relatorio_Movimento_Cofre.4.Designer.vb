Partial Class FRM_Relatorio_Movimento_Cofre
    Inherits DevExpress.XtraEditors.XtraForm

    'ATENÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Relatorio_Movimento_Cofre))
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.gboxDois = New System.Windows.Forms.GroupBox
        Me.lblCampo2_1 = New System.Windows.Forms.Label
        Me.txtCampo2_6 = New Controles.TextoNumerico
        Me.lblCampo2_6 = New System.Windows.Forms.Label
        Me.PictureBox20 = New System.Windows.Forms.PictureBox
        Me.txtCampo2_5 = New Controles.TextoNumerico
        Me.lblCampo2_5 = New System.Windows.Forms.Label
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.txtCampo2_4 = New Controles.TextoNumerico
        Me.lblCampo2_4 = New System.Windows.Forms.Label
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.txtCampo2_3 = New Controles.TextoNumerico
        Me.lblCampo2_3 = New System.Windows.Forms.Label
        Me.PictureBox23 = New System.Windows.Forms.PictureBox
        Me.txtCampo2_2 = New Controles.TextoNumerico
        Me.lblCampo2_2 = New System.Windows.Forms.Label
        Me.PictureBox24 = New System.Windows.Forms.PictureBox
        Me.txtCampo2_1 = New Controles.TextoNumerico
        Me.gboxUm = New System.Windows.Forms.GroupBox
        Me.txtCampo1_19 = New Controles.TextoNumerico
        Me.lblCampo1_19 = New System.Windows.Forms.Label
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_18 = New Controles.TextoNumerico
        Me.lblCampo1_18 = New System.Windows.Forms.Label
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_17 = New Controles.TextoNumerico
        Me.lblCampo1_17 = New System.Windows.Forms.Label
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_16 = New Controles.TextoNumerico
        Me.lblCampo1_16 = New System.Windows.Forms.Label
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_15 = New Controles.TextoNumerico
        Me.lblCampo1_15 = New System.Windows.Forms.Label
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_14 = New Controles.TextoNumerico
        Me.lblCampo1_14 = New System.Windows.Forms.Label
        Me.lblCampo1_1 = New System.Windows.Forms.Label
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_13 = New Controles.TextoNumerico
        Me.lblCampo1_13 = New System.Windows.Forms.Label
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_12 = New Controles.TextoNumerico
        Me.lblCampo1_12 = New System.Windows.Forms.Label
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_11 = New Controles.TextoNumerico
        Me.lblCampo1_11 = New System.Windows.Forms.Label
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_10 = New Controles.TextoNumerico
        Me.lblCampo1_10 = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_9 = New Controles.TextoNumerico
        Me.lblCampo1_9 = New System.Windows.Forms.Label
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_8 = New Controles.TextoNumerico
        Me.lblCampo1_8 = New System.Windows.Forms.Label
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_7 = New Controles.TextoNumerico
        Me.lblCampo1_7 = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_6 = New Controles.TextoNumerico
        Me.lblCampo1_6 = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_5 = New Controles.TextoNumerico
        Me.lblCampo1_5 = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_4 = New Controles.TextoNumerico
        Me.lblCampo1_4 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_3 = New Controles.TextoNumerico
        Me.lblCampo1_3 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_2 = New Controles.TextoNumerico
        Me.lblCampo1_2 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.txtCampo1_1 = New Controles.TextoNumerico
        Me.gboxTres = New System.Windows.Forms.GroupBox
        Me.txtCampo3_11 = New Controles.TextoNumerico
        Me.lblCampo3_11 = New System.Windows.Forms.Label
        Me.PictureBox30 = New System.Windows.Forms.PictureBox
        Me.txtCampo3_10 = New Controles.TextoNumerico
        Me.lblCampo3_10 = New System.Windows.Forms.Label
        Me.PictureBox31 = New System.Windows.Forms.PictureBox
        Me.txtCampo3_9 = New Controles.TextoNumerico
        Me.lblCampo3_9 = New System.Windows.Forms.Label
        Me.PictureBox32 = New System.Windows.Forms.PictureBox
        Me.txtCampo3_8 = New Controles.TextoNumerico
        Me.lblCampo3_8 = New System.Windows.Forms.Label
        Me.PictureBox33 = New System.Windows.Forms.PictureBox
        Me.txtCampo3_7 = New Controles.TextoNumerico
        Me.lblCampo3_7 = New System.Windows.Forms.Label
        Me.PictureBox34 = New System.Windows.Forms.PictureBox
        Me.lblCampo3_1 = New System.Windows.Forms.Label
        Me.txtCampo3_6 = New Controles.TextoNumerico
        Me.lblCampo3_6 = New System.Windows.Forms.Label
        Me.PictureBox25 = New System.Windows.Forms.PictureBox
        Me.txtCampo3_5 = New Controles.TextoNumerico
        Me.lblCampo3_5 = New System.Windows.Forms.Label
        Me.PictureBox26 = New System.Windows.Forms.PictureBox
        Me.txtCampo3_4 = New Controles.TextoNumerico
        Me.lblCampo3_4 = New System.Windows.Forms.Label
        Me.PictureBox27 = New System.Windows.Forms.PictureBox
        Me.txtCampo3_3 = New Controles.TextoNumerico
        Me.lblCampo3_3 = New System.Windows.Forms.Label
        Me.PictureBox28 = New System.Windows.Forms.PictureBox
        Me.txtCampo3_2 = New Controles.TextoNumerico
        Me.lblCampo3_2 = New System.Windows.Forms.Label
        Me.PictureBox29 = New System.Windows.Forms.PictureBox
        Me.txtCampo3_1 = New Controles.TextoNumerico
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PowerButton6 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar
        Me.OutlookPanelLojas = New Stimulsoft.Controls.StiOutlookPanel()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit
        Me.gcLoja = New DevExpress.XtraGrid.GridControl
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.outlookHistorico = New Stimulsoft.Controls.StiOutlookPanel()
        Me.gboxHistorico = New System.Windows.Forms.GroupBox
        Me.txtHistorico = New System.Windows.Forms.RichTextBox
        Me.outlookVendas = New Stimulsoft.Controls.StiOutlookPanel()
        Me.gboxVendas = New System.Windows.Forms.GroupBox
        Me.txtCampo5_2 = New Controles.TextoNumerico
        Me.lblCampo5_2 = New System.Windows.Forms.Label
        Me.PictureBox40 = New System.Windows.Forms.PictureBox
        Me.txtCampo5_1 = New Controles.TextoNumerico
        Me.lblCampo5_1 = New System.Windows.Forms.Label
        Me.outlookOutro = New Stimulsoft.Controls.StiOutlookPanel()
        Me.gboxOutro = New System.Windows.Forms.GroupBox
        Me.PictureBox39 = New System.Windows.Forms.PictureBox
        Me.txtCampo4_6 = New Controles.TextoNumerico
        Me.lblCampo4_6 = New System.Windows.Forms.Label
        Me.PictureBox38 = New System.Windows.Forms.PictureBox
        Me.txtCampo4_5 = New Controles.TextoNumerico
        Me.lblCampo4_5 = New System.Windows.Forms.Label
        Me.PictureBox37 = New System.Windows.Forms.PictureBox
        Me.txtCampo4_4 = New Controles.TextoNumerico
        Me.lblCampo4_4 = New System.Windows.Forms.Label
        Me.PictureBox36 = New System.Windows.Forms.PictureBox
        Me.txtCampo4_2 = New Controles.TextoNumerico
        Me.lblCampo4_2 = New System.Windows.Forms.Label
        Me.PictureBox35 = New System.Windows.Forms.PictureBox
        Me.txtCampo4_1 = New Controles.TextoNumerico
        Me.lblCampo4_1 = New System.Windows.Forms.Label
        Me.txtCampo4_3 = New Controles.TextoNumerico
        Me.lblCampo4_3 = New System.Windows.Forms.Label
        Me.OutlookPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtData = New DevExpress.XtraEditors.DateEdit
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.PbAguarde = New Pelvatra.PowerTouch.PowerButton
        Me.PwbOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuImprime = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExporta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaHTML = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportaTXT = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFinalizar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuGravar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExcluir = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuCancelar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.gcCampo = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaNumeroUm = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCampoUm = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.ColunaValorUm = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaSpace = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNumeroDois = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCampoDois = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaValorDois = New DevExpress.XtraGrid.Columns.GridColumn

        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.gboxDois.SuspendLayout()
        Me.gboxUm.SuspendLayout()
        Me.gboxTres.SuspendLayout()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OutlookPanelLojas.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLoja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.outlookHistorico.SuspendLayout()
        Me.gboxHistorico.SuspendLayout()
        Me.outlookVendas.SuspendLayout()
        Me.gboxVendas.SuspendLayout()
        Me.outlookOutro.SuspendLayout()
        Me.gboxOutro.SuspendLayout()
        Me.OutlookPanelPeriodo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCampo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdRaised
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdStandard
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdDoped
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdMoveDown
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdZoom
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 715)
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
        Me.PbBarraRodape.Size = New System.Drawing.Size(1024, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.XPDefault
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdRaised
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdStandard
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdDoped
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdStandard
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdMoveDown
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdZoom
        Me.PowerButton1.ImageMargins = "3;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(0, -24)
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(1024, 24)
        Me.PowerButton1.TabIndex = 0
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "2;0;0;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.XPDefault
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.gboxDois)
        Me.PanelControl1.Controls.Add(Me.gboxUm)
        Me.PanelControl1.Controls.Add(Me.gboxTres)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 38)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(720, 643)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.TabStop = True
        Me.PanelControl1.Text = "PanelControl1"
        '
        'gboxDois
        '
        Me.gboxDois.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gboxDois.Controls.Add(Me.lblCampo2_1)
        Me.gboxDois.Controls.Add(Me.txtCampo2_6)
        Me.gboxDois.Controls.Add(Me.lblCampo2_6)
        Me.gboxDois.Controls.Add(Me.PictureBox20)
        Me.gboxDois.Controls.Add(Me.txtCampo2_5)
        Me.gboxDois.Controls.Add(Me.lblCampo2_5)
        Me.gboxDois.Controls.Add(Me.PictureBox21)
        Me.gboxDois.Controls.Add(Me.txtCampo2_4)
        Me.gboxDois.Controls.Add(Me.lblCampo2_4)
        Me.gboxDois.Controls.Add(Me.PictureBox22)
        Me.gboxDois.Controls.Add(Me.txtCampo2_3)
        Me.gboxDois.Controls.Add(Me.lblCampo2_3)
        Me.gboxDois.Controls.Add(Me.PictureBox23)
        Me.gboxDois.Controls.Add(Me.txtCampo2_2)
        Me.gboxDois.Controls.Add(Me.lblCampo2_2)
        Me.gboxDois.Controls.Add(Me.PictureBox24)
        Me.gboxDois.Controls.Add(Me.txtCampo2_1)
        Me.gboxDois.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxDois.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gboxDois.Location = New System.Drawing.Point(360, 8)
        Me.gboxDois.Name = "gboxDois"
        Me.gboxDois.Size = New System.Drawing.Size(352, 212)
        Me.gboxDois.TabIndex = 1
        Me.gboxDois.TabStop = False
        Me.gboxDois.Text = " 2. Movimento Diário de Cofre (Boca de Lobo)"
        '
        'lblCampo2_1
        '
        Me.lblCampo2_1.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo2_1.Location = New System.Drawing.Point(8, 24)
        Me.lblCampo2_1.Name = "lblCampo2_1"
        Me.lblCampo2_1.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo2_1.TabIndex = 213
        Me.lblCampo2_1.Text = "2.1 Saldo do Dia Anterior"
        Me.lblCampo2_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCampo2_6
        '
        Me.txtCampo2_6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo2_6.BackColor = System.Drawing.Color.White
        Me.txtCampo2_6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloNaoEditavel
        Me.txtCampo2_6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo2_6.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtCampo2_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo2_6.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo2_6.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasasDecimais
        Me.txtCampo2_6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCampo2_6.Location = New System.Drawing.Point(264, 184)
        Me.txtCampo2_6.MaxLength = 10
        Me.txtCampo2_6.Name = "txtCampo2_6"
        Me.txtCampo2_6.ReadOnly = True
        Me.txtCampo2_6.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo2_6.TabIndex = 5
        Me.txtCampo2_6.TabStop = False
        Me.txtCampo2_6.Tag = ""
        Me.txtCampo2_6.Text = "9516,70"
        Me.txtCampo2_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo2_6
        '
        Me.lblCampo2_6.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo2_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo2_6.Location = New System.Drawing.Point(8, 184)
        Me.lblCampo2_6.Name = "lblCampo2_6"
        Me.lblCampo2_6.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo2_6.TabIndex = 212
        Me.lblCampo2_6.Text = "2.6 Saldo a Depositar"
        Me.lblCampo2_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox20
        '
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(8, 176)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 210
        Me.PictureBox20.TabStop = False
        '
        'txtCampo2_5
        '
        Me.txtCampo2_5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo2_5.BackColor = System.Drawing.Color.White
        Me.txtCampo2_5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloNaoEditavel
        Me.txtCampo2_5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo2_5.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtCampo2_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo2_5.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo2_5.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasasDecimais
        Me.txtCampo2_5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCampo2_5.Location = New System.Drawing.Point(264, 152)
        Me.txtCampo2_5.MaxLength = 10
        Me.txtCampo2_5.Name = "txtCampo2_5"
        Me.txtCampo2_5.ReadOnly = True
        Me.txtCampo2_5.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo2_5.TabIndex = 4
        Me.txtCampo2_5.TabStop = False
        Me.txtCampo2_5.Tag = ""
        Me.txtCampo2_5.Text = "0,00"
        Me.txtCampo2_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo2_5
        '
        Me.lblCampo2_5.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo2_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo2_5.Location = New System.Drawing.Point(8, 152)
        Me.lblCampo2_5.Name = "lblCampo2_5"
        Me.lblCampo2_5.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo2_5.TabIndex = 209
        Me.lblCampo2_5.Text = "2.5 Depósito Troco após Transportadora"
        Me.lblCampo2_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox21
        '
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(8, 144)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox21.TabIndex = 207
        Me.PictureBox21.TabStop = False
        '
        'txtCampo2_4
        '
        Me.txtCampo2_4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo2_4.BackColor = System.Drawing.Color.White
        Me.txtCampo2_4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloNaoEditavel
        Me.txtCampo2_4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo2_4.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtCampo2_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo2_4.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo2_4.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasasDecimais
        Me.txtCampo2_4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCampo2_4.Location = New System.Drawing.Point(264, 120)
        Me.txtCampo2_4.MaxLength = 10
        Me.txtCampo2_4.Name = "txtCampo2_4"
        Me.txtCampo2_4.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo2_4.TabIndex = 3
        Me.txtCampo2_4.Tag = ""
        Me.txtCampo2_4.Text = "0,00"
        Me.txtCampo2_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo2_4
        '
        Me.lblCampo2_4.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo2_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo2_4.Location = New System.Drawing.Point(8, 120)
        Me.lblCampo2_4.Name = "lblCampo2_4"
        Me.lblCampo2_4.Size = New System.Drawing.Size(264, 20)
        Me.lblCampo2_4.TabIndex = 206
        Me.lblCampo2_4.Text = "2.4 Recolhimento Efetuado junto à Transportadora"
        Me.lblCampo2_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(8, 112)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 204
        Me.PictureBox22.TabStop = False
        '
        'txtCampo2_3
        '
        Me.txtCampo2_3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo2_3.BackColor = System.Drawing.Color.White
        Me.txtCampo2_3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloNaoEditavel
        Me.txtCampo2_3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo2_3.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtCampo2_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo2_3.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo2_3.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasasDecimais
        Me.txtCampo2_3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCampo2_3.Location = New System.Drawing.Point(264, 88)
        Me.txtCampo2_3.MaxLength = 10
        Me.txtCampo2_3.Name = "txtCampo2_3"
        Me.txtCampo2_3.ReadOnly = True
        Me.txtCampo2_3.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo2_3.TabIndex = 2
        Me.txtCampo2_3.TabStop = False
        Me.txtCampo2_3.Tag = ""
        Me.txtCampo2_3.Text = "0,00"
        Me.txtCampo2_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo2_3
        '
        Me.lblCampo2_3.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo2_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo2_3.Location = New System.Drawing.Point(8, 88)
        Me.lblCampo2_3.Name = "lblCampo2_3"
        Me.lblCampo2_3.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo2_3.TabIndex = 203
        Me.lblCampo2_3.Text = "2.3 Depósito Troco antes Transportadora"
        Me.lblCampo2_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox23
        '
        Me.PictureBox23.Image = CType(resources.GetObject("PictureBox23.Image"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(8, 80)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox23.TabIndex = 201
        Me.PictureBox23.TabStop = False
        '
        'txtCampo2_2
        '
        Me.txtCampo2_2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo2_2.BackColor = System.Drawing.Color.White
        Me.txtCampo2_2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloNaoEditavel
        Me.txtCampo2_2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo2_2.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtCampo2_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo2_2.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo2_2.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasasDecimais
        Me.txtCampo2_2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCampo2_2.Location = New System.Drawing.Point(264, 56)
        Me.txtCampo2_2.MaxLength = 10
        Me.txtCampo2_2.Name = "txtCampo2_2"
        Me.txtCampo2_2.ReadOnly = True
        Me.txtCampo2_2.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo2_2.TabIndex = 1
        Me.txtCampo2_2.TabStop = False
        Me.txtCampo2_2.Tag = ""
        Me.txtCampo2_2.Text = "2111,00"
        Me.txtCampo2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo2_2
        '
        Me.lblCampo2_2.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo2_2.Location = New System.Drawing.Point(8, 56)
        Me.lblCampo2_2.Name = "lblCampo2_2"
        Me.lblCampo2_2.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo2_2.TabIndex = 200
        Me.lblCampo2_2.Text = "2.2 Saldo a Depositar do Dia"
        Me.lblCampo2_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox24
        '
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(8, 48)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(334, 2)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 198
        Me.PictureBox24.TabStop = False
        '
        'txtCampo2_1
        '
        Me.txtCampo2_1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo2_1.BackColor = System.Drawing.Color.White
        Me.txtCampo2_1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloNaoEditavel
        Me.txtCampo2_1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo2_1.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtCampo2_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo2_1.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo2_1.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasasDecimais
        Me.txtCampo2_1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCampo2_1.Location = New System.Drawing.Point(264, 24)
        Me.txtCampo2_1.MaxLength = 10
        Me.txtCampo2_1.Name = "txtCampo2_1"
        Me.txtCampo2_1.ReadOnly = True
        Me.txtCampo2_1.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo2_1.TabIndex = 0
        Me.txtCampo2_1.TabStop = False
        Me.txtCampo2_1.Tag = ""
        Me.txtCampo2_1.Text = "7405,70"
        Me.txtCampo2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gboxUm
        '
        Me.gboxUm.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gboxUm.Controls.Add(Me.txtCampo1_19)
        Me.gboxUm.Controls.Add(Me.lblCampo1_19)
        Me.gboxUm.Controls.Add(Me.PictureBox19)
        Me.gboxUm.Controls.Add(Me.txtCampo1_18)
        Me.gboxUm.Controls.Add(Me.lblCampo1_18)
        Me.gboxUm.Controls.Add(Me.PictureBox18)
        Me.gboxUm.Controls.Add(Me.txtCampo1_17)
        Me.gboxUm.Controls.Add(Me.lblCampo1_17)
        Me.gboxUm.Controls.Add(Me.PictureBox17)
        Me.gboxUm.Controls.Add(Me.txtCampo1_16)
        Me.gboxUm.Controls.Add(Me.lblCampo1_16)
        Me.gboxUm.Controls.Add(Me.PictureBox16)
        Me.gboxUm.Controls.Add(Me.txtCampo1_15)
        Me.gboxUm.Controls.Add(Me.lblCampo1_15)
        Me.gboxUm.Controls.Add(Me.PictureBox15)
        Me.gboxUm.Controls.Add(Me.txtCampo1_14)
        Me.gboxUm.Controls.Add(Me.lblCampo1_14)
        Me.gboxUm.Controls.Add(Me.lblCampo1_1)
        Me.gboxUm.Controls.Add(Me.PictureBox14)
        Me.gboxUm.Controls.Add(Me.txtCampo1_13)
        Me.gboxUm.Controls.Add(Me.lblCampo1_13)
        Me.gboxUm.Controls.Add(Me.PictureBox13)
        Me.gboxUm.Controls.Add(Me.txtCampo1_12)
        Me.gboxUm.Controls.Add(Me.lblCampo1_12)
        Me.gboxUm.Controls.Add(Me.PictureBox12)
        Me.gboxUm.Controls.Add(Me.txtCampo1_11)
        Me.gboxUm.Controls.Add(Me.lblCampo1_11)
        Me.gboxUm.Controls.Add(Me.PictureBox11)
        Me.gboxUm.Controls.Add(Me.txtCampo1_10)
        Me.gboxUm.Controls.Add(Me.lblCampo1_10)
        Me.gboxUm.Controls.Add(Me.PictureBox10)
        Me.gboxUm.Controls.Add(Me.txtCampo1_9)
        Me.gboxUm.Controls.Add(Me.lblCampo1_9)
        Me.gboxUm.Controls.Add(Me.PictureBox9)
        Me.gboxUm.Controls.Add(Me.txtCampo1_8)
        Me.gboxUm.Controls.Add(Me.lblCampo1_8)
        Me.gboxUm.Controls.Add(Me.PictureBox8)
        Me.gboxUm.Controls.Add(Me.txtCampo1_7)
        Me.gboxUm.Controls.Add(Me.lblCampo1_7)
        Me.gboxUm.Controls.Add(Me.PictureBox7)
        Me.gboxUm.Controls.Add(Me.txtCampo1_6)
        Me.gboxUm.Controls.Add(Me.lblCampo1_6)
        Me.gboxUm.Controls.Add(Me.PictureBox6)
        Me.gboxUm.Controls.Add(Me.txtCampo1_5)
        Me.gboxUm.Controls.Add(Me.lblCampo1_5)
        Me.gboxUm.Controls.Add(Me.PictureBox5)
        Me.gboxUm.Controls.Add(Me.txtCampo1_4)
        Me.gboxUm.Controls.Add(Me.lblCampo1_4)
        Me.gboxUm.Controls.Add(Me.PictureBox4)
        Me.gboxUm.Controls.Add(Me.txtCampo1_3)
        Me.gboxUm.Controls.Add(Me.lblCampo1_3)
        Me.gboxUm.Controls.Add(Me.PictureBox3)
        Me.gboxUm.Controls.Add(Me.txtCampo1_2)
        Me.gboxUm.Controls.Add(Me.lblCampo1_2)
        Me.gboxUm.Controls.Add(Me.PictureBox2)
        Me.gboxUm.Controls.Add(Me.txtCampo1_1)
        Me.gboxUm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxUm.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gboxUm.Location = New System.Drawing.Point(8, 8)
        Me.gboxUm.Name = "gboxUm"
        Me.gboxUm.Size = New System.Drawing.Size(344, 628)
        Me.gboxUm.TabIndex = 0
        Me.gboxUm.TabStop = False
        Me.gboxUm.Text = " 1. Movimento Diário de Vendas"
        '
        'txtCampo1_19
        '
        Me.txtCampo1_19.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_19.BackColor = System.Drawing.Color.White
        Me.txtCampo1_19.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloNaoEditavel
        Me.txtCampo1_19.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_19.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtCampo1_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_19.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_19.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasasDecimais
        Me.txtCampo1_19.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCampo1_19.Location = New System.Drawing.Point(257, 600)
        Me.txtCampo1_19.MaxLength = 10
        Me.txtCampo1_19.Name = "txtCampo1_19"
        Me.txtCampo1_19.ReadOnly = True
        Me.txtCampo1_19.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_19.TabIndex = 18
        Me.txtCampo1_19.TabStop = False
        Me.txtCampo1_19.Tag = ""
        Me.txtCampo1_19.Text = "2111,00"
        Me.txtCampo1_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_19
        '
        Me.lblCampo1_19.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_19.Location = New System.Drawing.Point(9, 600)
        Me.lblCampo1_19.Name = "lblCampo1_19"
        Me.lblCampo1_19.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_19.TabIndex = 213
        Me.lblCampo1_19.Text = "1.19 = Saldo a depositar do dia"
        Me.lblCampo1_19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(9, 592)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox19.TabIndex = 211
        Me.PictureBox19.TabStop = False
        '
        'txtCampo1_18
        '
        Me.txtCampo1_18.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_18.BackColor = System.Drawing.Color.White
        Me.txtCampo1_18.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AmareloNaoEditavel
        Me.txtCampo1_18.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_18.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTudo
        Me.txtCampo1_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_18.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_18.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasasDecimais
        Me.txtCampo1_18.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhum
        Me.txtCampo1_18.Location = New System.Drawing.Point(257, 568)
        Me.txtCampo1_18.MaxLength = 10
        Me.txtCampo1_18.Name = "txtCampo1_18"
        Me.txtCampo1_18.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_18.TabIndex = 17
        Me.txtCampo1_18.Tag = ""
        Me.txtCampo1_18.Text = "0,00"
        Me.txtCampo1_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_18
        '
        Me.lblCampo1_18.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_18.Location = New System.Drawing.Point(9, 568)
        Me.lblCampo1_18.Name = "lblCampo1_18"
        Me.lblCampo1_18.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_18.TabIndex = 210
        Me.lblCampo1_18.Text = "1.18 (-) Falta de Caixa"
        Me.lblCampo1_18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(9, 560)
        Me.PictureBox18.Name = "PictureBox18"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub
End Class
