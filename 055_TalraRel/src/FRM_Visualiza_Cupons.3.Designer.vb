Partial Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique com o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Visualiza_Cupons))
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.ColCancelado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaMesa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuEliminaCupom = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuRestauraMesa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuLimpaPesquisa = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimir = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarExcel = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarHtml = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuExportarTXT = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFim = New Pelvatra.PowerTouch.PowerButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtRG = New Controles.TextoNumerico
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNome = New Controles.TextoNumerico
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCNPJ = New Controles.TextoNumerico
        Me.lblCNPJ = New System.Windows.Forms.Label
        Me.txtCPF = New Controles.TextoNumerico
        Me.lblCPF = New System.Windows.Forms.Label
        Me.txtCupom = New Controles.TextoNumerico
        Me.lblNCupom = New System.Windows.Forms.Label
        Me.txtCaixa = New Controles.TextoNumerico
        Me.lblNCaixa = New System.Windows.Forms.Label
        Me.txtDataCaixa = New Controles.TextoNumerico
        Me.lblDataCaixa = New System.Windows.Forms.Label
        Me.txtMesaPesquisa = New Controles.TextoNumerico
        Me.lblMesaPesquisa = New System.Windows.Forms.Label
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaQtde = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaValor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaItem = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaObs = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDataHoraVenda = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaAtendente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaTerminal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTributo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColImposto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaCupom = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaTotal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCaixa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaLocal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDataHora = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaOperador = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCOO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaDataCaixa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaCliente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNFechamento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaNome = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaRG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCPFouCNPJ = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaLjCliente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNumeroBNF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColSerieBNF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColSubSerieBNF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PbarraOperador = New Pelvatra.PowerTouch.PowerButton
        Me.StiOutlookBarInfos = New Stimulsoft.Controls.StiOutlookBar
        Me.opnCliente = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtRgCliente = New Controles.TextoNumerico
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblTelefone = New System.Windows.Forms.Label
        Me.txtEndereco = New Controles.TextoNumerico
        Me.lblEndereco = New System.Windows.Forms.Label
        Me.txtCodigoCliente = New Controles.TextoNumerico
        Me.lblCodigoCliente = New System.Windows.Forms.Label
        Me.txtNomeCliente = New Controles.TextoNumerico
        Me.lblNomeCliente = New System.Windows.Forms.Label
        Me.txtTelefone = New Controles.TextoNumerico
        Me.txtDDD = New Controles.TextoNumerico
        Me.opnAgrupamento = New Stimulsoft.Controls.StiOutlookPanel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lstAgrupamento = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.opnComissao = New Stimulsoft.Controls.StiOutlookPanel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lstComissao = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.opnPagamento = New Stimulsoft.Controls.StiOutlookPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lstPagamento = New System.Windows.Forms.ListView
        Me.ColunaForma = New System.Windows.Forms.ColumnHeader
        Me.ColunaIgual = New System.Windows.Forms.ColumnHeader
        Me.ColunaValorForma = New System.Windows.Forms.ColumnHeader
        Me.opnAdicional = New Stimulsoft.Controls.StiOutlookPanel
        Me.txtValidadorDesconto = New Controles.TextoNumerico
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPessoas = New Controles.TextoNumerico
        Me.lblNPessoas = New System.Windows.Forms.Label
        Me.txtMesa = New Controles.TextoNumerico
        Me.lblMesa = New System.Windows.Forms.Label
        Me.txtDesconto = New Controles.TextoNumerico
        Me.lblDesconto = New System.Windows.Forms.Label
        Me.chkSeleciona = New Stimulsoft.Controls.StiCheckBox
        Me.ColNFD = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfos.SuspendLayout()
        Me.opnCliente.SuspendLayout()
        Me.opnAgrupamento.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.opnComissao.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.opnPagamento.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.opnAdicional.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColCancelado
        '
        Me.ColCancelado.Caption = "Cancelado"
        Me.ColCancelado.FieldName = "Cancelado"
        Me.ColCancelado.Name = "ColCancelado"
        Me.ColCancelado.OptionsColumn.AllowEdit = False
        Me.ColCancelado.OptionsColumn.AllowFocus = False
        Me.ColCancelado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCancelado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCancelado.OptionsColumn.ReadOnly = True
        Me.ColCancelado.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColunaMesa
        '
        Me.ColunaMesa.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaMesa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaMesa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaMesa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaMesa.Caption = "Mesa"
        Me.ColunaMesa.FieldName = "Mesa"
        Me.ColunaMesa.Name = "ColunaMesa"
        Me.ColunaMesa.OptionsColumn.AllowEdit = False
        Me.ColunaMesa.OptionsColumn.AllowFocus = False
        Me.ColunaMesa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaMesa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaMesa.OptionsColumn.ReadOnly = True
        Me.ColunaMesa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColunaMesa.Visible = True
        Me.ColunaMesa.VisibleIndex = 1
        Me.ColunaMesa.Width = 79
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Custom
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Lowered
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImage = CType(resources.GetObject("PbMenuOperacoes.DisabledImage"), System.Drawing.Image)
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Reversed
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ShiftRight
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ShiftUp
        Me.PbMenuOperacoes.ImageMargins = "5;1;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Sidebar
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuEliminaCupom, Me.PbMenuRestauraMesa, Me.PbMenuLimpaPesquisa, Me.PbMenuImprimir, Me.PbMenuExportar})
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
        Me.PbMenuOperacoes.TabIndex = 4
        Me.PbMenuOperacoes.TabStop = False
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'PbMenuEliminaCupom
        '
        Me.PbMenuEliminaCupom.Index = 0
        Me.PbMenuEliminaCupom.Text = "Eliminar"
        '
        'PbMenuRestauraMesa
        '
        Me.PbMenuRestauraMesa.Index = 1
        Me.PbMenuRestauraMesa.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuRestauraMesa.Text = "Restaurar Mesa ou Cartão"
        '
        'PbMenuLimpaPesquisa
        '
        Me.PbMenuLimpaPesquisa.Index = 2
        Me.PbMenuLimpaPesquisa.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuLimpaPesquisa.Text = "Limpar"
        '
        'PbMenuImprimir
        '
        Me.PbMenuImprimir.Index = 3
        Me.PbMenuImprimir.Text = "Imprimir"
        '
        'PbMenuExportar
        '
        Me.PbMenuExportar.Index = 4
        Me.PbMenuExportar.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportarExcel, Me.PbMenuExportarHtml, Me.PbMenuExportarTXT})
        Me.PbMenuExportar.Text = "Exportar"
        '
        'PbMenuExportarExcel
        '
        Me.PbMenuExportarExcel.Index = 0
        Me.PbMenuExportarExcel.Text = "Excel"
        '
        'PbMenuExportarHtml
        '
        Me.PbMenuExportarHtml.Index = 1
        Me.PbMenuExportarHtml.Text = "Html"
        '
        'PbMenuExportarTXT
        '
        Me.PbMenuExportarTXT.Index = 2
        Me.PbMenuExportarTXT.Text = "Txt"
        '
        'PbMenuFim
        '
        Me.PbMenuFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Custom
        Me.PbMenuFim.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Lowered
        Me.PbMenuFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PbMenuFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuFim.DisabledGradient = True
        Me.PbMenuFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.DisabledImage = CType(resources.GetObject("PbMenuFim.DisabledImage"), System.Drawing.Image)
        Me.PbMenuFim.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.DownGradient = True
        Me.PbMenuFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Reversed
        Me.PbMenuFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenuFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuFim.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.Gradient = True
        Me.PbMenuFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuFim.Image = CType(resources.GetObject("PbMenuFim.Image"), System.Drawing.Image)
        Me.PbMenuFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ShiftRight
        Me.PbMenuFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ShiftUp
        Me.PbMenuFim.ImageMargins = "3;0;0;0"
        Me.PbMenuFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuFim.Location = New System.Drawing.Point(112, 0)
        Me.PbMenuFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuFim.MouseInGradient = True
        Me.PbMenuFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Standard
        Me.PbMenuFim.Name = "PbMenuFim"
        Me.PbMenuFim.ShowDefaultBorder = False
        Me.PbMenuFim.ShowMenuButtonTriangle = False
        Me.PbMenuFim.Size = New System.Drawing.Size(66, 30)
        Me.PbMenuFim.TabIndex = 5
        Me.PbMenuFim.TabStop = False
        Me.PbMenuFim.Text = "&Fim"
        Me.PbMenuFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuFim.TextMargins = "0;0;10;0"
        Me.PbMenuFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GroupBox2)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Location = New System.Drawing.Point(9, 39)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(640, 588)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtRG)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtNome)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtCNPJ)
        Me.GroupBox2.Controls.Add(Me.lblCNPJ)
        Me.GroupBox2.Controls.Add(Me.txtCPF)
        Me.GroupBox2.Controls.Add(Me.lblCPF)
        Me.GroupBox2.Controls.Add(Me.txtCupom)
        Me.GroupBox2.Controls.Add(Me.lblNCupom)
        Me.GroupBox2.Controls.Add(Me.txtCaixa)
        Me.GroupBox2.Controls.Add(Me.lblNCaixa)
        Me.GroupBox2.Controls.Add(Me.txtDataCaixa)
        Me.GroupBox2.Controls.Add(Me.lblDataCaixa)
        Me.GroupBox2.Controls.Add(Me.txtMesaPesquisa)
        Me.GroupBox2.Controls.Add(Me.lblMesaPesquisa)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(618, 112)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Busca"
        '
        'txtRG
        '
        Me.txtRG.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtRG.BackColor = System.Drawing.Color.White
        Me.txtRG.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtRG.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtRG.Foco = Controles.TextoNumerico.TipoGotFocus.GoToEnd
        Me.txtRG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRG.ForeColor = System.Drawing.Color.Navy
        Me.txtRG.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtRG.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtRG.Location = New System.Drawing.Point(368, 80)
        Me.txtRG.MaxLength = 50
        Me.txtRG.Name = "txtRG"
        Me.txtRG.Size = New System.Drawing.Size(232, 21)
        Me.txtRG.TabIndex = 7
        Me.txtRG.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(336, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.TabIndex = 239
        Me.Label1.Text = "RG"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNome
        '
        Me.txtNome.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.BackColor = System.Drawing.Color.White
        Me.txtNome.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNome.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNome.Foco = Controles.TextoNumerico.TipoGotFocus.GoToEnd
        Me.txtNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.ForeColor = System.Drawing.Color.Navy
        Me.txtNome.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNome.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtNome.Location = New System.Drawing.Point(48, 80)
        Me.txtNome.MaxLength = 50
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(232, 21)
        Me.txtNome.TabIndex = 6
        Me.txtNome.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 20)
        Me.Label2.TabIndex = 238
        Me.Label2.Text = "Nome"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCNPJ
        '
        Me.txtCNPJ.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.BackColor = System.Drawing.Color.White
        Me.txtCNPJ.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCNPJ.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCNPJ.Foco = Controles.TextoNumerico.TipoGotFocus.GoToEnd
        Me.txtCNPJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNPJ.ForeColor = System.Drawing.Color.Navy
        Me.txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
        Me.txtCNPJ.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtCNPJ.Location = New System.Drawing.Point(368, 48)
        Me.txtCNPJ.MaxLength = 18
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Size = New System.Drawing.Size(232, 21)
        Me.txtCNPJ.TabIndex = 5
        Me.txtCNPJ.Text = ""
        '
        'lblCNPJ
        '
        Me.lblCNPJ.BackColor = System.Drawing.Color.Transparent
        Me.lblCNPJ.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNPJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCNPJ.Location = New System.Drawing.Point(328, 48)
        Me.lblCNPJ.Name = "lblCNPJ"
        Me.lblCNPJ.Size = New System.Drawing.Size(72, 20)
        Me.lblCNPJ.TabIndex = 235
        Me.lblCNPJ.Text = "CNPJ"
        Me.lblCNPJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCPF
        '
        Me.txtCPF.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCPF.BackColor = System.Drawing.Color.White
        Me.txtCPF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCPF.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCPF.Foco = Controles.TextoNumerico.TipoGotFocus.GoToEnd
        Me.txtCPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPF.ForeColor = System.Drawing.Color.Navy
        Me.txtCPF.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
        Me.txtCPF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtCPF.Location = New System.Drawing.Point(48, 48)
        Me.txtCPF.MaxLength = 14
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Size = New System.Drawing.Size(232, 21)
        Me.txtCPF.TabIndex = 4
        Me.txtCPF.Text = ""
        '
        'lblCPF
        '
        Me.lblCPF.BackColor = System.Drawing.Color.Transparent
        Me.lblCPF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCPF.Location = New System.Drawing.Point(16, 48)
        Me.lblCPF.Name = "lblCPF"
        Me.lblCPF.Size = New System.Drawing.Size(72, 20)
        Me.lblCPF.TabIndex = 233
        Me.lblCPF.Text = "CPF"
        Me.lblCPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCupom
        '
        Me.txtCupom.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCupom.BackColor = System.Drawing.Color.White
        Me.txtCupom.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCupom.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCupom.Foco = Controles.TextoNumerico.TipoGotFocus.GoToEnd
        Me.txtCupom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCupom.ForeColor = System.Drawing.Color.Navy
        Me.txtCupom.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemParenteses
        Me.txtCupom.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtCupom.Location = New System.Drawing.Point(368, 17)
        Me.txtCupom.MaxLength = 8
        Me.txtCupom.Name = "txtCupom"
        Me.txtCupom.Size = New System.Drawing.Size(88, 21)
        Me.txtCupom.TabIndex = 2
        Me.txtCupom.Text = ""
        '
        'lblNCupom
        '
        Me.lblNCupom.BackColor = System.Drawing.Color.Transparent
        Me.lblNCupom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNCupom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNCupom.Location = New System.Drawing.Point(304, 18)
        Me.lblNCupom.Name = "lblNCupom"
        Me.lblNCupom.Size = New System.Drawing.Size(72, 20)
        Me.lblNCupom.TabIndex = 229
        Me.lblNCupom.Text = "Nº Cupom"
        Me.lblNCupom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCaixa
        '
        Me.txtCaixa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaixa.BackColor = System.Drawing.Color.White
        Me.txtCaixa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCaixa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCaixa.Foco = Controles.TextoNumerico.TipoGotFocus.GoToEnd
        Me.txtCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaixa.ForeColor = System.Drawing.Color.Navy
        Me.txtCaixa.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemParenteses
        Me.txtCaixa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtCaixa.Location = New System.Drawing.Point(208, 17)
        Me.txtCaixa.MaxLength = 2
        Me.txtCaixa.Name = "txtCaixa"
        Me.txtCaixa.Size = New System.Drawing.Size(72, 21)
        Me.txtCaixa.TabIndex = 1
        Me.txtCaixa.Text = ""
        '
        'lblNCaixa
        '
        Me.lblNCaixa.BackColor = System.Drawing.Color.Transparent
        Me.lblNCaixa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNCaixa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNCaixa.Location = New System.Drawing.Point(152, 18)
        Me.lblNCaixa.Name = "lblNCaixa"
        Me.lblNCaixa.Size = New System.Drawing.Size(72, 20)
        Me.lblNCaixa.TabIndex = 227
        Me.lblNCaixa.Text = "Nº Caixa"
        Me.lblNCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataCaixa
        '
        Me.txtDataCaixa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataCaixa.BackColor = System.Drawing.Color.White
        Me.txtDataCaixa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDataCaixa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDataCaixa.Foco = Controles.TextoNumerico.TipoGotFocus.GoToEnd
        Me.txtDataCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataCaixa.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCaixa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtDataCaixa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtDataCaixa.Location = New System.Drawing.Point(48, 17)
        Me.txtDataCaixa.MaxLength = 10
        Me.txtDataCaixa.Name = "txtDataCaixa"
        Me.txtDataCaixa.Size = New System.Drawing.Size(88, 21)
        Me.txtDataCaixa.TabIndex = 0
        Me.txtDataCaixa.Text = "10/10/2008"
        Me.txtDataCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDataCaixa
        '
        Me.lblDataCaixa.BackColor = System.Drawing.Color.Transparent
        Me.lblDataCaixa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataCaixa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataCaixa.Location = New System.Drawing.Point(16, 18)
        Me.lblDataCaixa.Name = "lblDataCaixa"
        Me.lblDataCaixa.Size = New System.Drawing.Size(72, 20)
        Me.lblDataCaixa.TabIndex = 225
        Me.lblDataCaixa.Text = "Dia"
        Me.lblDataCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMesaPesquisa
        '
        Me.txtMesaPesquisa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMesaPesquisa.BackColor = System.Drawing.Color.White
        Me.txtMesaPesquisa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtMesaPesquisa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMesaPesquisa.Foco = Controles.TextoNumerico.TipoGotFocus.GoToEnd
        Me.txtMesaPesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesaPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.txtMesaPesquisa.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemParenteses
        Me.txtMesaPesquisa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtMesaPesquisa.Location = New System.Drawing.Point(528, 17)
        Me.txtMesaPesquisa.MaxLength = 14
        Me.txtMesaPesquisa.Name = "txtMesaPesquisa"
        Me.txtMesaPesquisa.Size = New System.Drawing.Size(72, 21)
        Me.txtMesaPesquisa.TabIndex = 3
        Me.txtMesaPesquisa.Text = ""
        '
        'lblMesaPesquisa
        '
        Me.lblMesaPesquisa.BackColor = System.Drawing.Color.Transparent
        Me.lblMesaPesquisa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesaPesquisa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMesaPesquisa.Location = New System.Drawing.Point(472, 18)
        Me.lblMesaPesquisa.Name = "lblMesaPesquisa"
        Me.lblMesaPesquisa.Size = New System.Drawing.Size(72, 20)
        Me.lblMesaPesquisa.TabIndex = 231
        Me.lblMesaPesquisa.Text = "Nº Mesa"
        Me.lblMesaPesquisa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(11, 392)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(618, 187)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView4})
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigo, Me.ColunaProduto, Me.ColunaQtde, Me.ColunaValor, Me.ColunaItem, Me.ColunaObs, Me.ColunaDataHoraVenda, Me.ColunaAtendente, Me.ColunaTerminal, Me.ColTributo, Me.ColImposto})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorzLines = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaItem, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.Caption = "Codigo"
        Me.ColunaCodigo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCodigo.FieldName = "Código Produto"
        Me.ColunaCodigo.Name = "ColunaCodigo"
        Me.ColunaCodigo.OptionsColumn.AllowEdit = False
        Me.ColunaCodigo.OptionsColumn.AllowFocus = False
        Me.ColunaCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigo.OptionsColumn.ReadOnly = True
        Me.ColunaCodigo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigo.OptionsFilter.AllowFilter = False
        Me.ColunaCodigo.Visible = True
        Me.ColunaCodigo.VisibleIndex = 0
        Me.ColunaCodigo.Width = 86
        '
        'ColunaProduto
        '
        Me.ColunaProduto.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaProduto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaProduto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaProduto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaProduto.Caption = "Produto"
        Me.ColunaProduto.FieldName = "Nome Produto"
        Me.ColunaProduto.Name = "ColunaProduto"
        Me.ColunaProduto.OptionsColumn.AllowEdit = False
        Me.ColunaProduto.OptionsColumn.AllowFocus = False
        Me.ColunaProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaProduto.OptionsColumn.ReadOnly = True
        Me.ColunaProduto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaProduto.OptionsFilter.AllowFilter = False
        Me.ColunaProduto.Visible = True
        Me.ColunaProduto.VisibleIndex = 1
        Me.ColunaProduto.Width = 165
        '
        'ColunaQtde
        '
        Me.ColunaQtde.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQtde.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQtde.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQtde.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaQtde.Caption = "Qtde"
        Me.ColunaQtde.FieldName = "Quantidade"
        Me.ColunaQtde.Name = "ColunaQtde"
        Me.ColunaQtde.OptionsColumn.AllowEdit = False
        Me.ColunaQtde.OptionsColumn.AllowFocus = False
        Me.ColunaQtde.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQtde.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQtde.OptionsColumn.ReadOnly = True
        Me.ColunaQtde.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQtde.OptionsFilter.AllowFilter = False
        Me.ColunaQtde.Visible = True
        Me.ColunaQtde.VisibleIndex = 2
        Me.ColunaQtde.Width = 71
        '
        'ColunaValor
        '
        Me.ColunaValor.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValor.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaValor.Caption = "Valor"
        Me.ColunaValor.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaValor.FieldName = "Valor"
        Me.ColunaValor.Name = "ColunaValor"
        Me.ColunaValor.OptionsColumn.AllowEdit = False
        Me.ColunaValor.OptionsColumn.AllowFocus = False
        Me.ColunaValor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaValor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaValor.OptionsColumn.ReadOnly = True
        Me.ColunaValor.OptionsFilter.AllowAutoFilter = False
        Me.ColunaValor.OptionsFilter.AllowFilter = False
        Me.ColunaValor.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaValor.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaValor.Visible = True
        Me.ColunaValor.VisibleIndex = 3
        Me.ColunaValor.Width = 86
        '
        'ColunaItem
        '
        Me.ColunaItem.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaItem.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaItem.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaItem.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaItem.Caption = "Item"
        Me.ColunaItem.FieldName = "Contador Inteiros"
        Me.ColunaItem.Name = "ColunaItem"
        Me.ColunaItem.OptionsColumn.AllowEdit = False
        Me.ColunaItem.OptionsColumn.AllowFocus = False
        Me.ColunaItem.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaItem.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaItem.OptionsColumn.ReadOnly = True
        Me.ColunaItem.OptionsFilter.AllowAutoFilter = False
        Me.ColunaItem.OptionsFilter.AllowFilter = False
        Me.ColunaItem.Visible = True
        Me.ColunaItem.VisibleIndex = 4
        Me.ColunaItem.Width = 63
        '
        'ColunaObs
        '
        Me.ColunaObs.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaObs.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaObs.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaObs.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaObs.Caption = "Observacao"
        Me.ColunaObs.FieldName = "Observação"
        Me.ColunaObs.Name = "ColunaObs"
        Me.ColunaObs.OptionsColumn.AllowEdit = False
        Me.ColunaObs.OptionsColumn.AllowFocus = False
        Me.ColunaObs.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaObs.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaObs.OptionsColumn.ReadOnly = True
        Me.ColunaObs.OptionsFilter.AllowAutoFilter = False
        Me.ColunaObs.OptionsFilter.AllowFilter = False
        Me.ColunaObs.Visible = True
        Me.ColunaObs.VisibleIndex = 8
        Me.ColunaObs.Width = 113
        '
        'ColunaDataHoraVenda
        '
        Me.ColunaDataHoraVenda.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDataHoraVenda.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataHoraVenda.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDataHoraVenda.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataHoraVenda.Caption = "Dia e Hora"
        Me.ColunaDataHoraVenda.DisplayFormat.FormatString = "G"
        Me.ColunaDataHoraVenda.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaDataHoraVenda.FieldName = "Data/Hora Venda"
        Me.ColunaDataHoraVenda.Name = "ColunaDataHoraVenda"
        Me.ColunaDataHoraVenda.OptionsColumn.AllowEdit = False
        Me.ColunaDataHoraVenda.OptionsColumn.AllowFocus = False
        Me.ColunaDataHoraVenda.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataHoraVenda.OptionsColumn.ReadOnly = True
        Me.ColunaDataHoraVenda.OptionsFilter.AllowAutoFilter = False
        Me.ColunaDataHoraVenda.OptionsFilter.AllowFilter = False
        Me.ColunaDataHoraVenda.Visible = True
        Me.ColunaDataHoraVenda.VisibleIndex = 5
        Me.ColunaDataHoraVenda.Width = 146
        '
        'ColunaAtendente
        '
        Me.ColunaAtendente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.Caption = "Atendente"
        Me.ColunaAtendente.FieldName = "Atendente"
        Me.ColunaAtendente.Name = "ColunaAtendente"
        Me.ColunaAtendente.OptionsColumn.AllowEdit = False
        Me.ColunaAtendente.OptionsColumn.AllowFocus = False
        Me.ColunaAtendente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaAtendente.OptionsColumn.ReadOnly = True
        Me.ColunaAtendente.OptionsFilter.AllowAutoFilter = False
        Me.ColunaAtendente.OptionsFilter.AllowFilter = False
        Me.ColunaAtendente.Visible = True
        Me.ColunaAtendente.VisibleIndex = 6
        Me.ColunaAtendente.Width = 113
        '
        'ColunaTerminal
        '
        Me.ColunaTerminal.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTerminal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTerminal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTerminal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTerminal.Caption = "Terminal"
        Me.ColunaTerminal.FieldName = "Nº Terminal"
        Me.ColunaTerminal.Name = "ColunaTerminal"
        Me.ColunaTerminal.OptionsColumn.AllowEdit = False
        Me.ColunaTerminal.OptionsColumn.AllowFocus = False
        Me.ColunaTerminal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTerminal.OptionsColumn.ReadOnly = True
        Me.ColunaTerminal.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTerminal.OptionsFilter.AllowFilter = False
        Me.ColunaTerminal.Visible = True
        Me.ColunaTerminal.VisibleIndex = 7
        '
        'ColTributo
        '
        Me.ColTributo.AppearanceCell.Options.UseTextOptions = True
        Me.ColTributo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColTributo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTributo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColTributo.Caption = "Tributo"
        Me.ColTributo.FieldName = "Tributo"
        Me.ColTributo.Name = "ColTributo"
        Me.ColTributo.OptionsColumn.AllowEdit = False
        Me.ColTributo.OptionsColumn.AllowFocus = False
        Me.ColTributo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTributo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTributo.OptionsColumn.ReadOnly = True
        Me.ColTributo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColTributo.Visible = True
        Me.ColTributo.VisibleIndex = 9
        '
        'ColImposto
        '
        Me.ColImposto.AppearanceCell.Options.UseTextOptions = True
        Me.ColImposto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColImposto.AppearanceHeader.Options.UseTextOptions = True
        Me.ColImposto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColImposto.Caption = "Aliquota"
        Me.ColImposto.DisplayFormat.FormatString = "{0:n2}"
        Me.ColImposto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColImposto.FieldName = "Imposto"
        Me.ColImposto.Name = "ColImposto"
        Me.ColImposto.OptionsColumn.AllowEdit = False
        Me.ColImposto.OptionsColumn.AllowFocus = False
        Me.ColImposto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColImposto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColImposto.OptionsColumn.ReadOnly = True
        Me.ColImposto.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColImposto.Visible = True
        Me.ColImposto.VisibleIndex = 10
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl1
        Me.GridView4.Name = "GridView4"
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(11, 128)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(618, 256)
        Me.GridControl2.TabIndex = 1
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCupom, Me.ColunaMesa, Me.ColunaTotal, Me.ColunaCaixa, Me.ColunaLocal, Me.ColunaDataHora, Me.ColunaOperador, Me.ColunaCOO, Me.ColunaDataCaixa, Me.ColunaCliente, Me.ColunaNFechamento, Me.ColunaNome, Me.ColunaRG, Me.ColCPFouCNPJ, Me.ColunaLjCliente, Me.ColNumeroBNF, Me.ColSerieBNF, Me.ColSubSerieBNF, Me.ColCancelado, Me.ColNFD})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        StyleFormatCondition3.Appearance.BackColor2 = System.Drawing.Color.Red
        StyleFormatCondition3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.ColCancelado
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Tag = 1
        StyleFormatCondition3.Value1 = 1
        Me.GridView2.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition3})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsPrint.UsePrintStyles = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaCupom, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'ColunaCupom
        '
        Me.ColunaCupom.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCupom.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCupom.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCupom.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCupom.Caption = "Cupom"
        Me.ColunaCupom.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaCupom.FieldName = "Nº Cupom"
        Me.ColunaCupom.Name = "ColunaCupom"
        Me.ColunaCupom.OptionsColumn.AllowEdit = False
        Me.ColunaCupom.OptionsColumn.AllowFocus = False
        Me.ColunaCupom.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCupom.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCupom.OptionsColumn.ReadOnly = True
        Me.ColunaCupom.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColunaCupom.Visible = True
        Me.ColunaCupom.VisibleIndex = 0
        Me.ColunaCupom.Width = 85
        '
        'ColunaTotal
        '
        Me.ColunaTotal.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTotal.Caption = "Valor"
        Me.ColunaTotal.DisplayFormat.FormatString = "{0:n2}"
        Me.ColunaTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTotal.FieldName = "Total"
        Me.ColunaTotal.Name = "ColunaTotal"
        Me.ColunaTotal.OptionsColumn.AllowEdit = False
        Me.ColunaTotal.OptionsColumn.AllowFocus = False
        Me.ColunaTotal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTotal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaTotal.OptionsColumn.ReadOnly = True
        Me.ColunaTotal.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColunaTotal.Visible = True
        Me.ColunaTotal.VisibleIndex = 2
        Me.ColunaTotal.Width = 89
        '
        'ColunaCaixa
        '
        Me.ColunaCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCaixa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCaixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCaixa.Caption = "Caixa"
        Me.ColunaCaixa.FieldName = "Nº Caixa"
        Me.ColunaCaixa.Name = "ColunaCaixa"
        Me.ColunaCaixa.OptionsColumn.AllowEdit = False
        Me.ColunaCaixa.OptionsColumn.AllowFocus = False
        Me.ColunaCaixa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCaixa.OptionsColumn.ReadOnly = True
        Me.ColunaCaixa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColunaCaixa.Visible = True
        Me.ColunaCaixa.VisibleIndex = 3
        Me.ColunaCaixa.Width = 67
        '
        'ColunaLocal
        '
        Me.ColunaLocal.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaLocal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaLocal.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaLocal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaLocal.Caption = "Local"
        Me.ColunaLocal.FieldName = "Setor"
        Me.ColunaLocal.Name = "ColunaLocal"
        Me.ColunaLocal.OptionsColumn.AllowEdit = False
        Me.ColunaLocal.OptionsColumn.AllowFocus = False
        Me.ColunaLocal.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLocal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLocal.OptionsColumn.ReadOnly = True
        Me.ColunaLocal.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColunaLocal.Visible = True
        Me.ColunaLocal.VisibleIndex = 4
        Me.ColunaLocal.Width = 82
        '
        'ColunaDataHora
        '
        Me.ColunaDataHora.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDataHora.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataHora.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDataHora.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColunaDataHora.Caption = "Dia e Hora"
        Me.ColunaDataHora.DisplayFormat.FormatString = "G"
        Me.ColunaDataHora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaDataHora.FieldName = "Data Operação"
        Me.ColunaDataHora.Name = "ColunaDataHora"
        Me.ColunaDataHora.OptionsColumn.AllowEdit = False
        Me.ColunaDataHora.OptionsColumn.AllowFocus = False
        Me.ColunaDataHora.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataHora.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataHora.OptionsColumn.ReadOnly = True
        Me.ColunaDataHora.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColunaDataHora.Visible = True
        Me.ColunaDataHora.VisibleIndex = 5
        Me.ColunaDataHora.Width = 122
        '
        'ColunaOperador
        '
        Me.ColunaOperador.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaOperador.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaOperador.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaOperador.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaOperador.Caption = "Operador"
        Me.ColunaOperador.FieldName = "Operador"
        Me.ColunaOperador.Name = "ColunaOperador"
        Me.ColunaOperador.OptionsColumn.AllowEdit = False
        Me.ColunaOperador.OptionsColumn.AllowFocus = False
        Me.ColunaOperador.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaOperador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaOperador.OptionsColumn.ReadOnly = True
        Me.ColunaOperador.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColunaOperador.Visible = True
        Me.ColunaOperador.VisibleIndex = 6
        Me.ColunaOperador.Width = 112
        '
        'ColunaCOO
        '
        Me.ColunaCOO.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCOO.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCOO.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCOO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCOO.Caption = "COO"
        Me.ColunaCOO.FieldName = "COO"
        Me.ColunaCOO.Name = "ColunaCOO"
        Me.ColunaCOO.OptionsColumn.AllowEdit = False
        Me.ColunaCOO.OptionsColumn.AllowFocus = False
        Me.ColunaCOO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCOO.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCOO.OptionsColumn.ReadOnly = True
        Me.ColunaCOO.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColunaCOO.Visible = True
        Me.ColunaCOO.VisibleIndex = 7
        Me.ColunaCOO.Width = 74
        '
        'ColunaDataCaixa
        '
        Me.ColunaDataCaixa.Caption = "Data Caixa"
        Me.ColunaDataCaixa.DisplayFormat.FormatString = "G"
        Me.ColunaDataCaixa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaDataCaixa.FieldName = "Data Caixa"
        Me.ColunaDataCaixa.Name = "ColunaDataCaixa"
        Me.ColunaDataCaixa.OptionsColumn.AllowEdit = False
        Me.ColunaDataCaixa.OptionsColumn.AllowFocus = False
        Me.ColunaDataCaixa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataCaixa.OptionsColumn.ReadOnly = True
        Me.ColunaDataCaixa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColunaCliente
        '
        Me.ColunaCliente.Caption = "Código Cliente"
        Me.ColunaCliente.FieldName = "Código Cliente"
        Me.ColunaCliente.Name = "ColunaCliente"
        Me.ColunaCliente.OptionsColumn.AllowEdit = False
        Me.ColunaCliente.OptionsColumn.AllowFocus = False
        Me.ColunaCliente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCliente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCliente.OptionsColumn.ReadOnly = True
        Me.ColunaCliente.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColunaNFechamento
        '
        Me.ColunaNFechamento.Caption = "Nº Fechamento"
        Me.ColunaNFechamento.FieldName = "Nº Fechamento"
        Me.ColunaNFechamento.Name = "ColunaNFechamento"
        Me.ColunaNFechamento.OptionsColumn.AllowEdit = False
        Me.ColunaNFechamento.OptionsColumn.AllowFocus = False
        Me.ColunaNFechamento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNFechamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNFechamento.OptionsColumn.ReadOnly = True
        Me.ColunaNFechamento.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColunaNome
        '
        Me.ColunaNome.Caption = "Cliente"
        Me.ColunaNome.FieldName = "Nome Cliente"
        Me.ColunaNome.Name = "ColunaNome"
        Me.ColunaNome.OptionsColumn.AllowEdit = False
        Me.ColunaNome.OptionsColumn.AllowFocus = False
        Me.ColunaNome.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNome.OptionsColumn.ReadOnly = True
        Me.ColunaNome.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColunaNome.Visible = True
        Me.ColunaNome.VisibleIndex = 8
        Me.ColunaNome.Width = 167
        '
        'ColunaRG
        '
        Me.ColunaRG.Caption = "RG"
        Me.ColunaRG.FieldName = "RG"
        Me.ColunaRG.Name = "ColunaRG"
        Me.ColunaRG.OptionsColumn.AllowEdit = False
        Me.ColunaRG.OptionsColumn.AllowFocus = False
        Me.ColunaRG.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaRG.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaRG.OptionsColumn.ReadOnly = True
        Me.ColunaRG.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColunaRG.Visible = True
        Me.ColunaRG.VisibleIndex = 10
        Me.ColunaRG.Width = 94
        '
        'ColCPFouCNPJ
        '
        Me.ColCPFouCNPJ.Caption = "CPF ou CNPJ"
        Me.ColCPFouCNPJ.FieldName = "CPF ou CNPJ Consumidor"
        Me.ColCPFouCNPJ.Name = "ColCPFouCNPJ"
        Me.ColCPFouCNPJ.OptionsColumn.AllowEdit = False
        Me.ColCPFouCNPJ.OptionsColumn.AllowFocus = False
        Me.ColCPFouCNPJ.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCPFouCNPJ.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCPFouCNPJ.OptionsColumn.ReadOnly = True
        Me.ColCPFouCNPJ.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColCPFouCNPJ.Visible = True
        Me.ColCPFouCNPJ.VisibleIndex = 9
        Me.ColCPFouCNPJ.Width = 124
        '
        'ColunaLjCliente
        '
        Me.ColunaLjCliente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaLjCliente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaLjCliente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaLjCliente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaLjCliente.Caption = "Lj Cliente"
        Me.ColunaLjCliente.FieldName = "Loja Cliente"
        Me.ColunaLjCliente.Name = "ColunaLjCliente"
        Me.ColunaLjCliente.OptionsColumn.AllowEdit = False
        Me.ColunaLjCliente.OptionsColumn.AllowFocus = False
        Me.ColunaLjCliente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLjCliente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLjCliente.OptionsColumn.ReadOnly = True
        Me.ColunaLjCliente.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'ColNumeroBNF
        '
        Me.ColNumeroBNF.AppearanceCell.Options.UseTextOptions = True
        Me.ColNumeroBNF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNumeroBNF.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNumeroBNF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNumeroBNF.Caption = "Nº de ordem"
        Me.ColNumeroBNF.FieldName = "Ordem Nota Fiscal"
        Me.ColNumeroBNF.Name = "ColNumeroBNF"
        Me.ColNumeroBNF.OptionsColumn.AllowEdit = False
        Me.ColNumeroBNF.OptionsColumn.AllowFocus = False
        Me.ColNumeroBNF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNumeroBNF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNumeroBNF.OptionsColumn.ReadOnly = True
        Me.ColNumeroBNF.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColNumeroBNF.Visible = True
        Me.ColNumeroBNF.VisibleIndex = 11
        Me.ColNumeroBNF.Width = 90
        '
        'ColSerieBNF
        '
        Me.ColSerieBNF.Caption = "Serie"
        Me.ColSerieBNF.FieldName = "Serie Nota Fiscal"
        Me.ColSerieBNF.Name = "ColSerieBNF"
        Me.ColSerieBNF.OptionsColumn.AllowEdit = False
        Me.ColSerieBNF.OptionsColumn.AllowFocus = False
        Me.ColSerieBNF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSerieBNF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSerieBNF.OptionsColumn.ReadOnly = True
        Me.ColSerieBNF.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColSerieBNF.Visible = True
        Me.ColSerieBNF.VisibleIndex = 12
        Me.ColSerieBNF.Width = 62
        '
        'ColSubSerieBNF
        '
        Me.ColSubSerieBNF.Caption = "Subserie"
        Me.ColSubSerieBNF.FieldName = "Subserie Nota Fiscal"
        Me.ColSubSerieBNF.Name = "ColSubSerieBNF"
        Me.ColSubSerieBNF.OptionsColumn.AllowEdit = False
        Me.ColSubSerieBNF.OptionsColumn.AllowFocus = False
        Me.ColSubSerieBNF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubSerieBNF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColSubSerieBNF.OptionsColumn.ReadOnly = True
        Me.ColSubSerieBNF.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColSubSerieBNF.Visible = True
        Me.ColSubSerieBNF.VisibleIndex = 13
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(424, 424)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 446
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Custom
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Lowered
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Reversed
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ShiftRight
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ShiftUp
        Me.PowerButton1.ImageMargins = "3;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(176, 0)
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
        Me.PowerButton1.Size = New System.Drawing.Size(698, 30)
        Me.PowerButton1.TabIndex = 6
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton1.TextMargins = "0;0;10;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'PowerButton2
        '
        Me.PowerButton2.Active = False
        Me.PowerButton2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Custom
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Lowered
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DownGradient = True
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Reversed
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ShiftRight
        Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ShiftUp
        Me.PowerButton2.ImageMargins = "3;0;0;0"
        Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.Location = New System.Drawing.Point(464, 637)
        Me.PowerButton2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2.MouseInGradient = True
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.ShowMenuButtonTriangle = False
        Me.PowerButton2.Size = New System.Drawing.Size(290, 19)
        Me.PowerButton2.TabIndex = 2
        Me.PowerButton2.TabStop = False
        Me.PowerButton2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton2.TextMargins = "0;0;0;0"
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Custom
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Lowered
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Reversed
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ShiftRight
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ShiftUp
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 637)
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
        Me.PbBarraRodape.Size = New System.Drawing.Size(464, 19)
        Me.PbBarraRodape.TabIndex = 3
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = "  F2 - Iniciar Pesquisa   |   F8 - Limpar Campos Pesquisa"
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'PbarraOperador
        '
        Me.PbarraOperador.Active = False
        Me.PbarraOperador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbarraOperador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Custom
        Me.PbarraOperador.BackColor = System.Drawing.SystemColors.Control
        Me.PbarraOperador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbarraOperador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Lowered
        Me.PbarraOperador.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbarraOperador.DisabledGradient = True
        Me.PbarraOperador.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbarraOperador.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbarraOperador.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbarraOperador.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbarraOperador.DownGradient = True
        Me.PbarraOperador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbarraOperador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbarraOperador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Reversed
        Me.PbarraOperador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbarraOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbarraOperador.ForeColor = System.Drawing.Color.Navy
        Me.PbarraOperador.Gradient = True
        Me.PbarraOperador.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbarraOperador.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbarraOperador.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbarraOperador.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ShiftRight
        Me.PbarraOperador.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.ShiftUp
        Me.PbarraOperador.ImageMargins = "3;0;0;0"
        Me.PbarraOperador.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbarraOperador.Location = New System.Drawing.Point(746, 637)
        Me.PbarraOperador.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbarraOperador.MenuForeColor = System.Drawing.Color.Navy
        Me.PbarraOperador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbarraOperador.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbarraOperador.MouseInGradient = True
        Me.PbarraOperador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbarraOperador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbarraOperador.Name = "PbarraOperador"
        Me.PbarraOperador.ShowDefaultBorder = False
        Me.PbarraOperador.ShowMenuButtonTriangle = False
        Me.PbarraOperador.Size = New System.Drawing.Size(128, 19)
        Me.PbarraOperador.TabIndex = 1
        Me.PbarraOperador.TabStop = False
        Me.PbarraOperador.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbarraOperador.TextMargins = "0;0;8;0"
        Me.PbarraOperador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Normal
        '
        'StiOutlookBarInfos
        '
        Me.StiOutlookBarInfos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfos.AutoScroll = True
        Me.StiOutlookBarInfos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfos.Controls.Add(Me.opnCliente)
        Me.StiOutlookBarInfos.Controls.Add(Me.opnAgrupamento)
        Me.StiOutlookBarInfos.Controls.Add(Me.opnComissao)
        Me.StiOutlookBarInfos.Controls.Add(Me.opnPagamento)
        Me.StiOutlookBarInfos.Controls.Add(Me.opnAdicional)
        Me.StiOutlookBarInfos.Location = New System.Drawing.Point(659, 40)
        Me.StiOutlookBarInfos.Name = "StiOutlookBarInfos"
        Me.StiOutlookBarInfos.Size = New System.Drawing.Size(206, 586)
        Me.StiOutlookBarInfos.TabIndex = 0
        '
        'opnCliente
        '
        Me.opnCliente.Collapsed = False
        Me.opnCliente.Controls.Add(Me.txtRgCliente)
        Me.opnCliente.Controls.Add(Me.Label3)
        Me.opnCliente.Controls.Add(Me.lblTelefone)
        Me.opnCliente.Controls.Add(Me.txtEndereco)
        Me.opnCliente.Controls.Add(Me.lblEndereco)
        Me.opnCliente.Controls.Add(Me.txtCodigoCliente)
        Me.opnCliente.Controls.Add(Me.lblCodigoCliente)
        Me.opnCliente.Controls.Add(Me.txtNomeCliente)
        Me.opnCliente.Controls.Add(Me.lblNomeCliente)
        Me.opnCliente.Controls.Add(Me.txtTelefone)
        Me.opnCliente.Controls.Add(Me.txtDDD)
        Me.opnCliente.Dock = System.Windows.Forms.DockStyle.Top
        Me.opnCliente.Location = New System.Drawing.Point(0, 470)
        Me.opnCliente.Name = "opnCliente"
        Me.opnCliente.Size = New System.Drawing.Size(204, 22)
        Me.opnCliente.TabIndex = 3
        Me.opnCliente.Text = "Dados do Cliente"
        '
        'txtRgCliente
        '
        Me.txtRgCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtRgCliente.BackColor = System.Drawing.Color.White
        Me.txtRgCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtRgCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtRgCliente.Foco = Controles.TextoNumerico.TipoGotFocus.GoToStart
        Me.txtRgCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRgCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtRgCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtRgCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtRgCliente.Location = New System.Drawing.Point(8, 160)
        Me.txtRgCliente.MaxLength = 50
        Me.txtRgCliente.Name = "txtRgCliente"
        Me.txtRgCliente.ReadOnly = True
        Me.txtRgCliente.Size = New System.Drawing.Size(168, 20)
        Me.txtRgCliente.TabIndex = 4
        Me.txtRgCliente.TabStop = False
        Me.txtRgCliente.Text = "12.345.678-9"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(104, 12)
        Me.Label3.TabIndex = 269
        Me.Label3.Text = "RG"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTelefone
        '
        Me.lblTelefone.BackColor = System.Drawing.Color.Transparent
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(96, 24)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(72, 12)
        Me.lblTelefone.TabIndex = 261
        Me.lblTelefone.Text = "Telefone"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.BackColor = System.Drawing.Color.White
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.GoToStart
        Me.txtEndereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtEndereco.Location = New System.Drawing.Point(8, 120)
        Me.txtEndereco.MaxLength = 50
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.ReadOnly = True
        Me.txtEndereco.Size = New System.Drawing.Size(168, 20)
        Me.txtEndereco.TabIndex = 3
        Me.txtEndereco.TabStop = False
        Me.txtEndereco.Text = "RUA EXEMPLO 100"
        '
        'lblEndereco
        '
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndereco.Location = New System.Drawing.Point(8, 104)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEndereco.Size = New System.Drawing.Size(104, 12)
        Me.lblEndereco.TabIndex = 266
        Me.lblEndereco.Text = "Endereco"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoCliente
        '
        Me.txtCodigoCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoCliente.BackColor = System.Drawing.Color.White
        Me.txtCodigoCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCodigoCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoCliente.Foco = Controles.TextoNumerico.TipoGotFocus.GoToStart
        Me.txtCodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemParenteses
        Me.txtCodigoCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtCodigoCliente.Location = New System.Drawing.Point(8, 40)
        Me.txtCodigoCliente.MaxLength = 8
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.ReadOnly = True
        Me.txtCodigoCliente.Size = New System.Drawing.Size(72, 20)
        Me.txtCodigoCliente.TabIndex = 0
        Me.txtCodigoCliente.TabStop = False
        Me.txtCodigoCliente.Text = "1234"
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoCliente.Location = New System.Drawing.Point(8, 24)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCodigoCliente.Size = New System.Drawing.Size(80, 12)
        Me.lblCodigoCliente.TabIndex = 264
        Me.lblCodigoCliente.Text = "Codigo"
        Me.lblCodigoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeCliente
        '
        Me.txtNomeCliente.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.BackColor = System.Drawing.Color.White
        Me.txtNomeCliente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNomeCliente.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeCliente.Foco = Controles.TextoNumerico.TipoGotFocus.GoToStart
        Me.txtNomeCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeCliente.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtNomeCliente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtNomeCliente.Location = New System.Drawing.Point(8, 80)
        Me.txtNomeCliente.MaxLength = 100
        Me.txtNomeCliente.Name = "txtNomeCliente"
        Me.txtNomeCliente.ReadOnly = True
        Me.txtNomeCliente.Size = New System.Drawing.Size(168, 20)
        Me.txtNomeCliente.TabIndex = 2
        Me.txtNomeCliente.TabStop = False
        Me.txtNomeCliente.Text = "CLIENTE EXEMPLO"
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeCliente.Location = New System.Drawing.Point(8, 64)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNomeCliente.Size = New System.Drawing.Size(104, 12)
        Me.lblNomeCliente.TabIndex = 263
        Me.lblNomeCliente.Text = "Nome"
        Me.lblNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.BackColor = System.Drawing.Color.White
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.GoToStart
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtTelefone.Location = New System.Drawing.Point(96, 40)
        Me.txtTelefone.MaxLength = 50
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.ReadOnly = True
        Me.txtTelefone.Size = New System.Drawing.Size(80, 20)
        Me.txtTelefone.TabIndex = 1
        Me.txtTelefone.TabStop = False
        Me.txtTelefone.Tag = "OBRIGATORIO"
        Me.txtTelefone.Text = "55550000"
        '
        'txtDDD
        '
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.BackColor = System.Drawing.Color.White
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.GoToStart
        Me.txtDDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtDDD.Location = New System.Drawing.Point(144, 40)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.ReadOnly = True
        Me.txtDDD.Size = New System.Drawing.Size(31, 20)
        Me.txtDDD.TabIndex = 267
        Me.txtDDD.TabStop = False
        Me.txtDDD.Tag = "OBRIGATORIO"
        Me.txtDDD.Text = "99"
        Me.txtDDD.Visible = False
        '
        'opnAgrupamento
        '
        Me.opnAgrupamento.Collapsed = True
        Me.opnAgrupamento.Controls.Add(Me.GroupBox4)
        Me.opnAgrupamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.opnAgrupamento.Location = New System.Drawing.Point(0, 350)
        Me.opnAgrupamento.Name = "opnAgrupamento"
        Me.opnAgrupamento.Size = New System.Drawing.Size(204, 120)
        Me.opnAgrupamento.TabIndex = 4
        Me.opnAgrupamento.Text = "Agrupamento"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.lstAgrupamento)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 23)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(187, 87)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'lstAgrupamento
        '
        Me.lstAgrupamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstAgrupamento.BackColor = System.Drawing.Color.White
        Me.lstAgrupamento.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstAgrupamento.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lstAgrupamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAgrupamento.ForeColor = System.Drawing.Color.Navy
        Me.lstAgrupamento.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstAgrupamento.Location = New System.Drawing.Point(2, 8)
        Me.lstAgrupamento.Name = "lstAgrupamento"
        Me.lstAgrupamento.Size = New System.Drawing.Size(183, 76)
        Me.lstAgrupamento.TabIndex = 0
        Me.lstAgrupamento.TabStop = False
        Me.lstAgrupamento.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 90
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 19
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 58
        '
        'opnComissao
        '
        Me.opnComissao.Collapsed = True
        Me.opnComissao.Controls.Add(Me.GroupBox3)
        Me.opnComissao.Dock = System.Windows.Forms.DockStyle.Top
        Me.opnComissao.Location = New System.Drawing.Point(0, 230)
        Me.opnComissao.Name = "opnComissao"
        Me.opnComissao.Size = New System.Drawing.Size(204, 120)
        Me.opnComissao.TabIndex = 2
        Me.opnComissao.Text = "Comissao"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.lstComissao)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 23)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(187, 87)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'lstComissao
        '
        Me.lstComissao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstComissao.BackColor = System.Drawing.Color.White
        Me.lstComissao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstComissao.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lstComissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstComissao.ForeColor = System.Drawing.Color.Navy
        Me.lstComissao.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstComissao.Location = New System.Drawing.Point(2, 8)
        Me.lstComissao.Name = "lstComissao"
        Me.lstComissao.Size = New System.Drawing.Size(183, 76)
        Me.lstComissao.TabIndex = 0
        Me.lstComissao.TabStop = False
        Me.lstComissao.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 19
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 58
        '
        'opnPagamento
        '
        Me.opnPagamento.Collapsed = True
        Me.opnPagamento.Controls.Add(Me.GroupBox1)
        Me.opnPagamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.opnPagamento.Location = New System.Drawing.Point(0, 110)
        Me.opnPagamento.Name = "opnPagamento"
        Me.opnPagamento.Size = New System.Drawing.Size(204, 120)
        Me.opnPagamento.TabIndex = 1
        Me.opnPagamento.Text = "Formas de Pagamento"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lstPagamento)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(187, 87)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lstPagamento
        '
        Me.lstPagamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstPagamento.BackColor = System.Drawing.Color.White
        Me.lstPagamento.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstPagamento.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColunaForma, Me.ColunaIgual, Me.ColunaValorForma})
        Me.lstPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPagamento.ForeColor = System.Drawing.Color.Navy
        Me.lstPagamento.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstPagamento.Location = New System.Drawing.Point(2, 8)
        Me.lstPagamento.Name = "lstPagamento"
        Me.lstPagamento.Size = New System.Drawing.Size(183, 76)
        Me.lstPagamento.TabIndex = 0
        Me.lstPagamento.TabStop = False
        Me.lstPagamento.View = System.Windows.Forms.View.Details
        '
        'ColunaForma
        '
        Me.ColunaForma.Width = 90
        '
        'ColunaIgual
        '
        Me.ColunaIgual.Width = 19
        '
        'ColunaValorForma
        '
        Me.ColunaValorForma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColunaValorForma.Width = 58
        '
        'opnAdicional
        '
        Me.opnAdicional.Collapsed = True
        Me.opnAdicional.Controls.Add(Me.txtValidadorDesconto)
        Me.opnAdicional.Controls.Add(Me.Label4)
        Me.opnAdicional.Controls.Add(Me.txtPessoas)
        Me.opnAdicional.Controls.Add(Me.lblNPessoas)
        Me.opnAdicional.Controls.Add(Me.txtMesa)
        Me.opnAdicional.Controls.Add(Me.lblMesa)
        Me.opnAdicional.Controls.Add(Me.txtDesconto)
        Me.opnAdicional.Controls.Add(Me.lblDesconto)
        Me.opnAdicional.Dock = System.Windows.Forms.DockStyle.Top
        Me.opnAdicional.Location = New System.Drawing.Point(0, 0)
        Me.opnAdicional.Name = "opnAdicional"
        Me.opnAdicional.Size = New System.Drawing.Size(204, 110)
        Me.opnAdicional.TabIndex = 0
        Me.opnAdicional.Text = "Adicionais"
        '
        'txtValidadorDesconto
        '
        Me.txtValidadorDesconto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValidadorDesconto.BackColor = System.Drawing.Color.White
        Me.txtValidadorDesconto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtValidadorDesconto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValidadorDesconto.Foco = Controles.TextoNumerico.TipoGotFocus.GoToStart
        Me.txtValidadorDesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValidadorDesconto.ForeColor = System.Drawing.Color.Navy
        Me.txtValidadorDesconto.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemFormatacao
        Me.txtValidadorDesconto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PapelCupomPDV
        Me.txtValidadorDesconto.Location = New System.Drawing.Point(104, 80)
        Me.txtValidadorDesconto.MaxLength = 50
        Me.txtValidadorDesconto.Name = "txtValidadorDesconto"
        Me.txtValidadorDesconto.ReadOnly = True
        Me.txtValidadorDesconto.Size = New System.Drawing.Size(88, 20)
        Me.txtValidadorDesconto.TabIndex = 3
        Me.txtValidadorDesconto.TabStop = False
        Me.txtValidadorDesconto.Text = "xyz123"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(104, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(72, 12)
        Me.Label4.TabIndex = 272
        Me.Label4.Text = "Validador"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPessoas
        '
        Me.txtPessoas.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPessoas.BackColor = System.Drawing.Color.White
        Me.txtPessoas.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtPessoas.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPessoas.Foco = Controles.TextoNumerico.TipoGotFocus.GoToStart
        Me.txtPessoas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPessoas.ForeColor = System.Drawing.Color.Navy
        Me.txtPessoas.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemParenteses
        Me.txtPessoas.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtPessoas.Location = New System.Drawing.Point(104, 40)
        Me.txtPessoas.MaxLength = 4
        Me.txtPessoas.Name = "txtPessoas"
        Me.txtPessoas.ReadOnly = True
        Me.txtPessoas.Size = New System.Drawing.Size(64, 20)
        Me.txtPessoas.TabIndex = 1
        Me.txtPessoas.TabStop = False
        Me.txtPessoas.Text = "3"
        '
        'lblNPessoas
        '
        Me.lblNPessoas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNPessoas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNPessoas.Location = New System.Drawing.Point(104, 24)
        Me.lblNPessoas.Name = "lblNPessoas"
        Me.lblNPessoas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNPessoas.Size = New System.Drawing.Size(64, 12)
        Me.lblNPessoas.TabIndex = 270
        Me.lblNPessoas.Text = "Nº Pessoas"
        Me.lblNPessoas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMesa
        '
        Me.txtMesa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtMesa.BackColor = System.Drawing.Color.White
        Me.txtMesa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtMesa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtMesa.Foco = Controles.TextoNumerico.TipoGotFocus.GoToStart
        Me.txtMesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesa.ForeColor = System.Drawing.Color.Navy
        Me.txtMesa.Formatacao = Controles.TextoNumerico.TipoFormatacao.SemParenteses
        Me.txtMesa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtMesa.Location = New System.Drawing.Point(8, 40)
        Me.txtMesa.MaxLength = 8
        Me.txtMesa.Name = "txtMesa"
        Me.txtMesa.ReadOnly = True
        Me.txtMesa.Size = New System.Drawing.Size(88, 20)
        Me.txtMesa.TabIndex = 0
        Me.txtMesa.TabStop = False
        Me.txtMesa.Text = "123"
        '
        'lblMesa
        '
        Me.lblMesa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMesa.Location = New System.Drawing.Point(8, 24)
        Me.lblMesa.Name = "lblMesa"
        Me.lblMesa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMesa.Size = New System.Drawing.Size(104, 12)
        Me.lblMesa.TabIndex = 268
        Me.lblMesa.Text = "Mesa | Cartao"
        Me.lblMesa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDesconto
        '
        Me.txtDesconto.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDesconto.BackColor = System.Drawing.Color.White
        Me.txtDesconto.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDesconto.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDesconto.Foco = Controles.TextoNumerico.TipoGotFocus.GoToStart
        Me.txtDesconto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesconto.ForeColor = System.Drawing.Color.Navy
        Me.txtDesconto.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal2
        Me.txtDesconto.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.TextBox
        Me.txtDesconto.Location = New System.Drawing.Point(8, 80)
        Me.txtDesconto.MaxLength = 10
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.ReadOnly = True
        Me.txtDesconto.Size = New System.Drawing.Size(88, 20)
        Me.txtDesconto.TabIndex = 2
        Me.txtDesconto.TabStop = False
        Me.txtDesconto.Text = "10,00"
        '
        'lblDesconto
        '
        Me.lblDesconto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDesconto.Location = New System.Drawing.Point(8, 64)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDesconto.Size = New System.Drawing.Size(72, 12)
        Me.lblDesconto.TabIndex = 267
        Me.lblDesconto.Text = "Desconto"
        Me.lblDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSeleciona
        '
        Me.chkSeleciona.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSeleciona.BackColor = System.Drawing.Color.Transparent
        Me.chkSeleciona.Checked = True
        Me.chkSeleciona.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSeleciona.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkSeleciona.ForeColor = System.Drawing.Color.Navy
        Me.chkSeleciona.Image = Nothing
        Me.chkSeleciona.Location = New System.Drawing.Point(792, 7)
        Me.chkSeleciona.Name = "chkSeleciona"
        Me.chkSeleciona.Size = New System.Drawing.Size(66, 16)
        Me.chkSeleciona.TabIndex = 7
        Me.chkSeleciona.Text = "Seleciona"
        Me.chkSeleciona.Visible = False
        '
        'ColNFD
        '
        Me.ColNFD.AppearanceCell.Options.UseTextOptions = True
        Me.ColNFD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNFD.AppearanceHeader.Options.UseTextOptions = True
        Me.ColNFD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNFD.Caption = "PED"
        Me.ColNFD.FieldName = "Nº NFD"
        Me.ColNFD.Name = "ColNFD"
        Me.ColNFD.OptionsColumn.AllowEdit = False
        Me.ColNFD.OptionsColumn.AllowFocus = False
        Me.ColNFD.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNFD.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNFD.OptionsColumn.ReadOnly = True
        Me.ColNFD.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColNFD.Visible = True
        Me.ColNFD.VisibleIndex = 14
        '
        'FRM_Visualiza_Cupons
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(874, 656)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkSeleciona)
        Me.Controls.Add(Me.PowerButton2)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PbMenuFim)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PbarraOperador)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.StiOutlookBarInfos)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Visualiza_Cupons"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Visualiza Cupons ::"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfos.ResumeLayout(False)
        Me.opnCliente.ResumeLayout(False)
        Me.opnAgrupamento.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.opnComissao.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.opnPagamento.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.opnAdicional.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
