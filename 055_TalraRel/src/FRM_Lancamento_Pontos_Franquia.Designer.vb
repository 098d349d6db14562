Partial Class FRM_Lancamento_Pontos_Franquia
    Inherits DevExpress.XtraEditors.XtraForm

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraSuperior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PbMenuNovo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExcluir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastros As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuRelatorios As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFocoPesquisa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PbMenuImprimirGrade As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroPontosFranquias As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtQtdePontos As Controles.TextoNumerico
    Friend WithEvents lblQtdePontos As System.Windows.Forms.Label
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents txtNomeMotivo As Controles.TextoNumerico
    Friend WithEvents lblNomeMotivo As System.Windows.Forms.Label
    Friend WithEvents txtCodigoLoja As Controles.TextoNumerico
    Friend WithEvents lblCodigoLoja As System.Windows.Forms.Label
    Friend WithEvents txtCodigoMotivo As Controles.TextoNumerico
    Friend WithEvents lblCodigoMotivo As System.Windows.Forms.Label
    Friend WithEvents txtData As Controles.TextoNumerico
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents txtNomeLoja As Controles.TextoNumerico
    Friend WithEvents lblNomeLoja As System.Windows.Forms.Label
    Friend WithEvents Col_Data As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Motivo As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents Col_Pontos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Col_Contador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtData1 As Controles.TextoNumerico
    Friend WithEvents txtData2 As Controles.TextoNumerico
    Friend WithEvents Col_DataLcto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDataLancamento As System.Windows.Forms.Label
    Friend WithEvents lblDataLancamento As System.Windows.Forms.Label
    Friend WithEvents PbMenuListagemPontosPorLoja As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarExel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer. 
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Lancamento_Pontos_Franquia))
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuNovo = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuCancelar = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExcluir = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuFocoPesquisa = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton()
        Me.PbBarraSuperior = New Pelvatra.PowerTouch.PowerButton()
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtDataLancamento = New System.Windows.Forms.Label()
        Me.lblDataLancamento = New System.Windows.Forms.Label()
        Me.txtCodigoMotivo = New Controles.TextoNumerico()
        Me.lblCodigoMotivo = New System.Windows.Forms.Label()
        Me.txtData = New Controles.TextoNumerico()
        Me.lblData = New System.Windows.Forms.Label()
        Me.txtNomeLoja = New Controles.TextoNumerico()
        Me.lblNomeLoja = New System.Windows.Forms.Label()
        Me.txtCodigoLoja = New Controles.TextoNumerico()
        Me.lblCodigoLoja = New System.Windows.Forms.Label()
        Me.txtQtdePontos = New Controles.TextoNumerico()
        Me.lblQtdePontos = New System.Windows.Forms.Label()
        Me.txtOperador = New System.Windows.Forms.Label()
        Me.lblOperador = New System.Windows.Forms.Label()
        Me.txtNomeMotivo = New Controles.TextoNumerico()
        Me.lblNomeMotivo = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Col_DataLcto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Data = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Contador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Motivo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Pontos = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtData2 = New Controles.TextoNumerico()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtData1 = New Controles.TextoNumerico()
        Me.PbMenuCadastros = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuCadastroPontosFranquias = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuRelatorios = New Pelvatra.PowerTouch.PowerButton()
        Me.PbMenuImprimirGrade = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuListagemPontosPorLoja = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExportar = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExportarExel = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExportarHTML = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        Me.PbMenuExportarTXT = New Pelvatra.PowerTouch.PowerButtonMenuItem()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbMenuOperacoes.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = true
        Me.PbMenuOperacoes.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuNovo, Me.PbMenuCancelar, Me.PbMenuExcluir, Me.PbMenuFocoPesquisa})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = true
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = false
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(120, 32)
        Me.PbMenuOperacoes.TabIndex = 1
        Me.PbMenuOperacoes.TabStop = false
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbMenuNovo
        '
        Me.PbMenuNovo.Index = 0
        Me.PbMenuNovo.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuNovo.Text = "Inserir Nova Ficha"
        '
        'PbMenuCancelar
        '
        Me.PbMenuCancelar.Index = 1
        Me.PbMenuCancelar.Text = "Cancelar Operação"
        '
        'PbMenuExcluir
        '
        Me.PbMenuExcluir.Index = 2
        Me.PbMenuExcluir.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuExcluir.Text = "Eliminar Ficha"
        '
        'PbMenuFocoPesquisa
        '
        Me.PbMenuFocoPesquisa.Index = 3
        Me.PbMenuFocoPesquisa.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuFocoPesquisa.Text = "Foco Pesquisa"
        '
        'PowerButtonFim
        '
        Me.PowerButtonFim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.PowerButtonFim.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PowerButtonFim.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PowerButtonFim.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PowerButtonFim.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButtonFim.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(786, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = false
        Me.PowerButtonFim.ShowMenuButtonTriangle = false
        Me.PowerButtonFim.Size = New System.Drawing.Size(64, 32)
        Me.PowerButtonFim.TabIndex = 8
        Me.PowerButtonFim.TabStop = false
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbBarraSuperior
        '
        Me.PbBarraSuperior.Active = false
        Me.PbBarraSuperior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.PbBarraSuperior.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbBarraSuperior.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraSuperior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraSuperior.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbBarraSuperior.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraSuperior.DisabledGradient = True
        Me.PbBarraSuperior.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.DownGradient = True
        Me.PbBarraSuperior.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraSuperior.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraSuperior.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbBarraSuperior.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbBarraSuperior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraSuperior.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.Gradient = True
        Me.PbBarraSuperior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.ImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbBarraSuperior.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbBarraSuperior.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbBarraSuperior.ImageMargins = "3;0;0;0"
        Me.PbBarraSuperior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraSuperior.Location = New System.Drawing.Point(360, 0)
        Me.PbBarraSuperior.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraSuperior.MouseInGradient = True
        Me.PbBarraSuperior.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbBarraSuperior.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbBarraSuperior.Name = "PbBarraSuperior"
        Me.PbBarraSuperior.ShowDefaultBorder = false
        Me.PbBarraSuperior.ShowMenuButtonTriangle = false
        Me.PbBarraSuperior.Size = New System.Drawing.Size(432, 32)
        Me.PbBarraSuperior.TabIndex = 9
        Me.PbBarraSuperior.TabStop = false
        Me.PbBarraSuperior.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbBarraSuperior.TextMargins = "0;0;10;0"
        Me.PbBarraSuperior.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = false
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.Bevel = 0
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbBarraRodape.ClickSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbBarraRodape.CornerRoundingLevel = "0;0;0;0"
        Me.PbBarraRodape.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbBarraRodape.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 600)
        Me.PbBarraRodape.Menu = true
        Me.PbBarraRodape.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbBarraRodape.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.MouseInBorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.MouseInSound = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound)
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = false
        Me.PbBarraRodape.ShowMenuButtonTriangle = false
        Me.PbBarraRodape.Size = New System.Drawing.Size(848, 18)
        Me.PbBarraRodape.TabIndex = 307
        Me.PbBarraRodape.TabStop = false
        Me.PbBarraRodape.Text = "F2 - Pesquisa (Loja e Classificação)   |   F3 - Inserir   |   F6 - Excluir   |   F7 - " & _ 
            "Foco Busca   |   "
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;-3;0;0"
        Me.PbBarraRodape.TextWrap = true
        Me.PbBarraRodape.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = true
        Me.PanelControl1.BorderStyle = CType(1, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.PanelControl1.Controls.Add(Me.GroupBox2)
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(592, 547)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txtDataLancamento)
        Me.GroupBox2.Controls.Add(Me.lblDataLancamento)
        Me.GroupBox2.Controls.Add(Me.txtCodigoMotivo)
        Me.GroupBox2.Controls.Add(Me.lblCodigoMotivo)
        Me.GroupBox2.Controls.Add(Me.txtData)
        Me.GroupBox2.Controls.Add(Me.lblData)
        Me.GroupBox2.Controls.Add(Me.txtNomeLoja)
        Me.GroupBox2.Controls.Add(Me.lblNomeLoja)
        Me.GroupBox2.Controls.Add(Me.txtCodigoLoja)
        Me.GroupBox2.Controls.Add(Me.lblCodigoLoja)
        Me.GroupBox2.Controls.Add(Me.txtQtdePontos)
        Me.GroupBox2.Controls.Add(Me.lblQtdePontos)
        Me.GroupBox2.Controls.Add(Me.txtOperador)
        Me.GroupBox2.Controls.Add(Me.lblOperador)
        Me.GroupBox2.Controls.Add(Me.txtNomeMotivo)
        Me.GroupBox2.Controls.Add(Me.lblNomeMotivo)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(576, 144)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = " Cadastro"
        '
        'txtDataLancamento
        '
        Me.txtDataLancamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataLancamento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataLancamento.Location = New System.Drawing.Point(392, 24)
        Me.txtDataLancamento.Name = "txtDataLancamento"
        Me.txtDataLancamento.Size = New System.Drawing.Size(72, 12)
        Me.txtDataLancamento.TabIndex = 238
        Me.txtDataLancamento.Text = "10/10/2006"
        Me.txtDataLancamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataLancamento
        '
        Me.lblDataLancamento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataLancamento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataLancamento.Location = New System.Drawing.Point(296, 24)
        Me.lblDataLancamento.Name = "lblDataLancamento"
        Me.lblDataLancamento.Size = New System.Drawing.Size(104, 12)
        Me.lblDataLancamento.TabIndex = 237
        Me.lblDataLancamento.Text = "Data Lançamento:"
        Me.lblDataLancamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoMotivo
        '
        Me.txtCodigoMotivo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoMotivo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Mudar
        Me.txtCodigoMotivo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoMotivo.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtCodigoMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoMotivo.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoMotivo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCodigoMotivo.Location = New System.Drawing.Point(16, 112)
        Me.txtCodigoMotivo.MaxLength = 100
        Me.txtCodigoMotivo.Name = "txtCodigoMotivo"
        Me.txtCodigoMotivo.Size = New System.Drawing.Size(112, 20)
        Me.txtCodigoMotivo.TabIndex = 3
        Me.txtCodigoMotivo.Tag = "OBRIGATORIO"
        Me.txtCodigoMotivo.Text = "12"
        '
        'lblCodigoMotivo
        '
        Me.lblCodigoMotivo.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoMotivo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoMotivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoMotivo.Location = New System.Drawing.Point(16, 96)
        Me.lblCodigoMotivo.Name = "lblCodigoMotivo"
        Me.lblCodigoMotivo.Size = New System.Drawing.Size(136, 12)
        Me.lblCodigoMotivo.TabIndex = 236
        Me.lblCodigoMotivo.Text = "Código Classificação"
        Me.lblCodigoMotivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtData
        '
        Me.txtData.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtData.BackColor = System.Drawing.Color.White
        Me.txtData.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Mudar
        Me.txtData.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtData.Foco = Controles.TextoNumerico.TipoGotFocus.Nao
        Me.txtData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData.ForeColor = System.Drawing.Color.Navy
        Me.txtData.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtData.Location = New System.Drawing.Point(472, 64)
        Me.txtData.MaxLength = 100
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(80, 20)
        Me.txtData.TabIndex = 2
        Me.txtData.Tag = "OBRIGATORIO"
        Me.txtData.Text = "10/10/2006"
        '
        'lblData
        '
        Me.lblData.BackColor = System.Drawing.Color.Transparent
        Me.lblData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblData.Location = New System.Drawing.Point(472, 48)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(88, 12)
        Me.lblData.TabIndex = 234
        Me.lblData.Text = "Data Pontuação"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeLoja
        '
        Me.txtNomeLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeLoja.BackColor = System.Drawing.Color.White
        Me.txtNomeLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Mudar
        Me.txtNomeLoja.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeLoja.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtNomeLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtNomeLoja.Location = New System.Drawing.Point(160, 64)
        Me.txtNomeLoja.MaxLength = 100
        Me.txtNomeLoja.Name = "txtNomeLoja"
        Me.txtNomeLoja.ReadOnly = true
        Me.txtNomeLoja.Size = New System.Drawing.Size(280, 20)
        Me.txtNomeLoja.TabIndex = 1
        Me.txtNomeLoja.TabStop = false
        Me.txtNomeLoja.Tag = "OBRIGATORIO"
        Me.txtNomeLoja.Text = "LOJA EXEMPLO"
        '
        'lblNomeLoja
        '
        Me.lblNomeLoja.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeLoja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeLoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeLoja.Location = New System.Drawing.Point(160, 48)
        Me.lblNomeLoja.Name = "lblNomeLoja"
        Me.lblNomeLoja.Size = New System.Drawing.Size(96, 12)
        Me.lblNomeLoja.TabIndex = 232
        Me.lblNomeLoja.Text = "Nome Loja"
        Me.lblNomeLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigoLoja
        '
        Me.txtCodigoLoja.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoLoja.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Mudar
        Me.txtCodigoLoja.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoLoja.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtCodigoLoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoLoja.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoLoja.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtCodigoLoja.Location = New System.Drawing.Point(16, 64)
        Me.txtCodigoLoja.MaxLength = 100
        Me.txtCodigoLoja.Name = "txtCodigoLoja"
        Me.txtCodigoLoja.Size = New System.Drawing.Size(112, 20)
        Me.txtCodigoLoja.TabIndex = 0
        Me.txtCodigoLoja.Tag = "OBRIGATORIO"
        Me.txtCodigoLoja.Text = "12"
        '
        'lblCodigoLoja
        '
        Me.lblCodigoLoja.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoLoja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoLoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoLoja.Location = New System.Drawing.Point(16, 48)
        Me.lblCodigoLoja.Name = "lblCodigoLoja"
        Me.lblCodigoLoja.Size = New System.Drawing.Size(88, 12)
        Me.lblCodigoLoja.TabIndex = 231
        Me.lblCodigoLoja.Text = "Código Loja"
        Me.lblCodigoLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQtdePontos
        '
        Me.txtQtdePontos.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQtdePontos.BackColor = System.Drawing.Color.White
        Me.txtQtdePontos.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Mudar
        Me.txtQtdePontos.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtQtdePontos.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtQtdePontos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdePontos.ForeColor = System.Drawing.Color.Navy
        Me.txtQtdePontos.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
        Me.txtQtdePontos.Location = New System.Drawing.Point(472, 112)
        Me.txtQtdePontos.MaxLength = 100
        Me.txtQtdePontos.Name = "txtQtdePontos"
        Me.txtQtdePontos.ReadOnly = true
        Me.txtQtdePontos.Size = New System.Drawing.Size(80, 20)
        Me.txtQtdePontos.TabIndex = 5
        Me.txtQtdePontos.Tag = "OBRIGATORIO"
        Me.txtQtdePontos.Text = "10"
        '
        'lblQtdePontos
        '
        Me.lblQtdePontos.BackColor = System.Drawing.Color.Transparent
        Me.lblQtdePontos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdePontos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtdePontos.Location = New System.Drawing.Point(472, 96)
        Me.lblQtdePontos.Name = "lblQtdePontos"
        Me.lblQtdePontos.Size = New System.Drawing.Size(56, 12)
        Me.lblQtdePontos.TabIndex = 228
        Me.lblQtdePontos.Text = "Pontos"
        Me.lblQtdePontos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(72, 23)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(184, 12)
        Me.txtOperador.TabIndex = 215
        Me.txtOperador.Text = "OPERADOR EXEMPLO"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(16, 23)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 12)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeMotivo
        '
        Me.txtNomeMotivo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeMotivo.BackColor = System.Drawing.Color.White
        Me.txtNomeMotivo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Mudar
        Me.txtNomeMotivo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNomeMotivo.Foco = Controles.TextoNumerico.TipoGotFocus.Sim
        Me.txtNomeMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeMotivo.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeMotivo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
        Me.txtNomeMotivo.Location = New System.Drawing.Point(160, 112)
        Me.txtNomeMotivo.MaxLength = 100
        Me.txtNomeMotivo.Name = "txtNomeMotivo"
        Me.txtNomeMotivo.ReadOnly = true
        Me.txtNomeMotivo.Size = New System.Drawing.Size(280, 20)
        Me.txtNomeMotivo.TabIndex = 4
        Me.txtNomeMotivo.TabStop = false
        Me.txtNomeMotivo.Tag = "OBRIGATORIO"
        Me.txtNomeMotivo.Text = "INVESTIMENTO EM PUBLICIDADE"
        '
        'lblNomeMotivo
        '
        Me.lblNomeMotivo.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeMotivo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeMotivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeMotivo.Location = New System.Drawing.Point(160, 96)
        Me.lblNomeMotivo.Name = "lblNomeMotivo"
        Me.lblNomeMotivo.Size = New System.Drawing.Size(104, 12)
        Me.lblNomeMotivo.TabIndex = 156
        Me.lblNomeMotivo.Text = "Classificação"
        Me.lblNomeMotivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"),System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 472)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 459
        Me.PictureBox1.TabStop = false
        Me.PictureBox1.Visible = false
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(8, 160)
        Me.GridControl1.LookAndFeel.Style = CType(1, DevExpress.LookAndFeel.LookAndFeelStyle)
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(576, 376)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = true
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = true
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = true
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = true
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = true
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = true
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = true
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = true
        Me.GridView2.Appearance.EvenRow.Options.UseFont = true
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = true
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = true
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = true
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = true
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = true
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = true
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = true
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = true
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = true
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = true
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = true
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = true
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = true
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = true
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = true
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = true
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = true
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = true
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = true
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = true
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = true
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = true
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = true
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = true
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = true
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = true
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = true
        Me.GridView2.Appearance.GroupRow.Options.UseFont = true
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = true
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = true
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = true
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = true
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = true
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = true
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = true
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = true
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = true
        Me.GridView2.Appearance.OddRow.Options.UseFont = true
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = true
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = true
        Me.GridView2.Appearance.Preview.Options.UseForeColor = true
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = true
        Me.GridView2.Appearance.Row.Options.UseFont = true
        Me.GridView2.Appearance.Row.Options.UseForeColor = true
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = true
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = true
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = true
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = true
        Me.GridView2.BorderStyle = CType(1, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_DataLcto, Me.Col_Data, Me.Col_Contador, Me.Col_Motivo, Me.Col_Pontos})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupFooterShowMode = CType(0, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)
        Me.GridView2.GroupPanelText = "Listagem de Pontos"
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = false
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = true
        Me.GridView2.OptionsNavigation.UseTabKey = false
        Me.GridView2.OptionsPrint.PrintDetails = true
        Me.GridView2.OptionsPrint.PrintFilterInfo = true
        Me.GridView2.OptionsPrint.PrintPreview = true
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = true
        Me.GridView2.OptionsView.EnableAppearanceOddRow = true
        Me.GridView2.OptionsView.ShowFooter = true
        Me.GridView2.OptionsView.ShowHorzLines = false
        Me.GridView2.OptionsView.ShowIndicator = false
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_Data, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_DataLcto
        '
        Me.Col_DataLcto.AppearanceCell.Options.UseTextOptions = true
        Me.Col_DataLcto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_DataLcto.AppearanceHeader.Options.UseTextOptions = true
        Me.Col_DataLcto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_DataLcto.Caption = "Data Lcto"
        Me.Col_DataLcto.FieldName = "Data Lançamento"
        Me.Col_DataLcto.Name = "Col_DataLcto"
        Me.Col_DataLcto.OptionsColumn.AllowEdit = false
        Me.Col_DataLcto.OptionsColumn.AllowFocus = false
        Me.Col_DataLcto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_DataLcto.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_DataLcto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_DataLcto.OptionsColumn.ReadOnly = true
        Me.Col_DataLcto.Visible = true
        Me.Col_DataLcto.VisibleIndex = 0
        Me.Col_DataLcto.Width = 96
        '
        'Col_Data
        '
        Me.Col_Data.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Data.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Data.AppearanceCell.Options.UseFont = true
        Me.Col_Data.AppearanceCell.Options.UseForeColor = true
        Me.Col_Data.AppearanceCell.Options.UseTextOptions = true
        Me.Col_Data.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Data.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Data.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Data.AppearanceHeader.Options.UseFont = true
        Me.Col_Data.AppearanceHeader.Options.UseForeColor = true
        Me.Col_Data.AppearanceHeader.Options.UseTextOptions = true
        Me.Col_Data.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Col_Data.Caption = "Data Pontuação"
        Me.Col_Data.FieldName = "Data Pontuação"
        Me.Col_Data.Name = "Col_Data"
        Me.Col_Data.OptionsColumn.AllowEdit = false
        Me.Col_Data.OptionsColumn.AllowFocus = false
        Me.Col_Data.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Data.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Data.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Data.OptionsColumn.ReadOnly = true
        Me.Col_Data.Visible = true
        Me.Col_Data.VisibleIndex = 1
        Me.Col_Data.Width = 130
        '
        'Col_Contador
        '
        Me.Col_Contador.Caption = "Contador"
        Me.Col_Contador.FieldName = "Contador"
        Me.Col_Contador.Name = "Col_Contador"
        Me.Col_Contador.OptionsColumn.AllowEdit = false
        Me.Col_Contador.OptionsColumn.AllowFocus = false
        Me.Col_Contador.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Contador.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Contador.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Contador.OptionsColumn.ReadOnly = true
        Me.Col_Contador.OptionsFilter.AllowAutoFilter = false
        Me.Col_Contador.OptionsFilter.AllowFilter = false
        '
        'Col_Motivo
        '
        Me.Col_Motivo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Motivo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Motivo.AppearanceCell.Options.UseFont = true
        Me.Col_Motivo.AppearanceCell.Options.UseForeColor = true
        Me.Col_Motivo.AppearanceCell.Options.UseTextOptions = true
        Me.Col_Motivo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Motivo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Motivo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Motivo.AppearanceHeader.Options.UseFont = true
        Me.Col_Motivo.AppearanceHeader.Options.UseForeColor = true
        Me.Col_Motivo.AppearanceHeader.Options.UseTextOptions = true
        Me.Col_Motivo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Motivo.Caption = "Classificação"
        Me.Col_Motivo.FieldName = "Nome Motivo"
        Me.Col_Motivo.Name = "Col_Motivo"
        Me.Col_Motivo.OptionsColumn.AllowEdit = false
        Me.Col_Motivo.OptionsColumn.AllowFocus = false
        Me.Col_Motivo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Motivo.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Motivo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Motivo.OptionsColumn.ReadOnly = true
        Me.Col_Motivo.OptionsFilter.AllowAutoFilter = false
        Me.Col_Motivo.OptionsFilter.AllowFilter = false
        Me.Col_Motivo.Visible = true
        Me.Col_Motivo.VisibleIndex = 2
        Me.Col_Motivo.Width = 254
        '
        'Col_Pontos
        '
        Me.Col_Pontos.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Pontos.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Pontos.AppearanceCell.Options.UseFont = true
        Me.Col_Pontos.AppearanceCell.Options.UseForeColor = true
        Me.Col_Pontos.AppearanceCell.Options.UseTextOptions = true
        Me.Col_Pontos.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Pontos.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Pontos.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Pontos.AppearanceHeader.Options.UseFont = true
        Me.Col_Pontos.AppearanceHeader.Options.UseForeColor = true
        Me.Col_Pontos.AppearanceHeader.Options.UseTextOptions = true
        Me.Col_Pontos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Pontos.Caption = "Pontos"
        Me.Col_Pontos.DisplayFormat.FormatString = "G"
        Me.Col_Pontos.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Pontos.FieldName = "Quantidade Ponto"
        Me.Col_Pontos.Name = "Col_Pontos"
        Me.Col_Pontos.OptionsColumn.AllowEdit = false
        Me.Col_Pontos.OptionsColumn.AllowFocus = false
        Me.Col_Pontos.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Pontos.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Pontos.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Pontos.OptionsColumn.ReadOnly = true
        Me.Col_Pontos.OptionsFilter.AllowAutoFilter = false
        Me.Col_Pontos.OptionsFilter.AllowFilter = false
        Me.Col_Pontos.SummaryItem.DisplayFormat = "Total: {0:n0}"
        Me.Col_Pontos.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col_Pontos.Visible = true
        Me.Col_Pontos.VisibleIndex = 3
        Me.Col_Pontos.Width = 94
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = false
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = true
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = true
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = true
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = true
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = true
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseForeColor = true
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = true
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = true
        Me.RepositoryItemLookUpEdit1.AutoHeight = false
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.CaseSensitiveSearch = true
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = CType(2, DevExpress.XtraEditors.Controls.PopupBorderStyles)
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = true
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.ForeColor = System.Drawing.Color.Navy
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(152, 56)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 3
        Me.btFiltrar.Text = "Filtrar"
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = true
        Me.PanelControl2.BorderStyle = CType(1, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.PanelControl2.Controls.Add(Me.GroupBox4)
        Me.PanelControl2.Location = New System.Drawing.Point(608, 43)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(232, 547)
        Me.PanelControl2.TabIndex = 1
        Me.PanelControl2.Text = "PanelControl2"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtData2)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.btFiltrar)
        Me.GroupBox4.Controls.Add(Me.txtData1)
        Me.GroupBox4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(216, 88)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = false
        Me.GroupBox4.Text = " Busca"
        '
        'txtData2
        '
        Me.txtData2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtData2.BackColor = System.Drawing.Color.White
        Me.txtData2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Mudar
        Me.txtData2.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtData2.Foco = Controles.TextoNumerico.TipoGotFocus.Nao
        Me.txtData2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData2.ForeColor = System.Drawing.Color.Navy
        Me.txtData2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtData2.Location = New System.Drawing.Point(120, 24)
        Me.txtData2.MaxLength = 100
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Size = New System.Drawing.Size(80, 20)
        Me.txtData2.TabIndex = 458
        Me.txtData2.Tag = "OBRIGATORIO"
        Me.txtData2.Text = "10/10/2006"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(104, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 18)
        Me.Label1.TabIndex = 457
        Me.Label1.Text = "à"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtData1
        '
        Me.txtData1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtData1.BackColor = System.Drawing.Color.White
        Me.txtData1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Mudar
        Me.txtData1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtData1.Foco = Controles.TextoNumerico.TipoGotFocus.Nao
        Me.txtData1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData1.ForeColor = System.Drawing.Color.Navy
        Me.txtData1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtData1.Location = New System.Drawing.Point(16, 24)
        Me.txtData1.MaxLength = 100
        Me.txtData1.Name = "txtData1"
        Me.txtData1.Size = New System.Drawing.Size(80, 20)
        Me.txtData1.TabIndex = 240
        Me.txtData1.Tag = "OBRIGATORIO"
        Me.txtData1.Text = "10/10/2006"
        '
        'PbMenuCadastros
        '
        Me.PbMenuCadastros.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbMenuCadastros.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuCadastros.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuCadastros.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbMenuCadastros.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCadastros.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCadastros.DisabledGradient = True
        Me.PbMenuCadastros.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCadastros.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCadastros.DisabledImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbMenuCadastros.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuCadastros.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCadastros.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCadastros.DownGradient = True
        Me.PbMenuCadastros.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuCadastros.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuCadastros.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbMenuCadastros.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbMenuCadastros.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuCadastros.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuCadastros.Gradient = True
        Me.PbMenuCadastros.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuCadastros.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuCadastros.Image = CType(resources.GetObject("PbMenuCadastros.Image"), System.Drawing.Image)
        Me.PbMenuCadastros.ImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbMenuCadastros.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuCadastros.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuCadastros.ImageMargins = "5;2;5;5"
        Me.PbMenuCadastros.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuCadastros.Location = New System.Drawing.Point(120, 0)
        Me.PbMenuCadastros.Menu = true
        Me.PbMenuCadastros.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbMenuCadastros.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuCadastros.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuCadastros.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCadastroPontosFranquias})
        Me.PbMenuCadastros.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuCadastros.MenuSidebar = true
        Me.PbMenuCadastros.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuCadastros.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuCadastros.MouseInGradient = True
        Me.PbMenuCadastros.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuCadastros.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuCadastros.Name = "PbMenuCadastros"
        Me.PbMenuCadastros.ShowDefaultBorder = false
        Me.PbMenuCadastros.Size = New System.Drawing.Size(120, 32)
        Me.PbMenuCadastros.TabIndex = 457
        Me.PbMenuCadastros.TabStop = false
        Me.PbMenuCadastros.Text = "&Cadastros"
        Me.PbMenuCadastros.TextMargins = "16;0;0;0"
        Me.PbMenuCadastros.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbMenuCadastroPontosFranquias
        '
        Me.PbMenuCadastroPontosFranquias.Index = 0
        Me.PbMenuCadastroPontosFranquias.Text = "Pontos de Franquias"
        '
        'PbMenuRelatorios
        '
        Me.PbMenuRelatorios.AppearanceStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle)
        Me.PbMenuRelatorios.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuRelatorios.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuRelatorios.BorderStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle)
        Me.PbMenuRelatorios.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuRelatorios.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuRelatorios.DisabledGradient = True
        Me.PbMenuRelatorios.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuRelatorios.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuRelatorios.DisabledImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbMenuRelatorios.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuRelatorios.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuRelatorios.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuRelatorios.DownGradient = True
        Me.PbMenuRelatorios.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuRelatorios.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuRelatorios.DownGradientStyleVariant = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant)
        Me.PbMenuRelatorios.FlatStyle = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle)
        Me.PbMenuRelatorios.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuRelatorios.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuRelatorios.Gradient = True
        Me.PbMenuRelatorios.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuRelatorios.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuRelatorios.Image = CType(resources.GetObject("PbMenuRelatorios.Image"), System.Drawing.Image)
        Me.PbMenuRelatorios.ImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbMenuRelatorios.ImageEffectWhenMouseDown = CType(3, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuRelatorios.ImageEffectWhenMouseOver = CType(2, Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect)
        Me.PbMenuRelatorios.ImageMargins = "8;3;5;5"
        Me.PbMenuRelatorios.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuRelatorios.Location = New System.Drawing.Point(240, 0)
        Me.PbMenuRelatorios.Menu = true
        Me.PbMenuRelatorios.MenuButtonStyle = CType(1, Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle)
        Me.PbMenuRelatorios.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuRelatorios.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuRelatorios.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportar, Me.PbMenuImprimirGrade, Me.PbMenuListagemPontosPorLoja})
        Me.PbMenuRelatorios.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuRelatorios.MenuSidebar = true
        Me.PbMenuRelatorios.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuRelatorios.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuRelatorios.MouseInGradient = True
        Me.PbMenuRelatorios.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuRelatorios.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuRelatorios.Name = "PbMenuRelatorios"
        Me.PbMenuRelatorios.ShowDefaultBorder = false
        Me.PbMenuRelatorios.Size = New System.Drawing.Size(120, 32)
        Me.PbMenuRelatorios.TabIndex = 458
        Me.PbMenuRelatorios.TabStop = false
        Me.PbMenuRelatorios.Text = "&Relatórios"
        Me.PbMenuRelatorios.TextMargins = "16;0;0;0"
        Me.PbMenuRelatorios.XPColorScheme = CType(0, Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme)
        '
        'PbMenuImprimirGrade
        '
        Me.PbMenuImprimirGrade.Index = 1
        Me.PbMenuImprimirGrade.Text = "Imprime"
        '
        'PbMenuListagemPontosPorLoja
        '
        Me.PbMenuListagemPontosPorLoja.Index = 2
        Me.PbMenuListagemPontosPorLoja.Text = "Listagem de Pontos por Loja"
        '
        'PbMenuExportar
        '
        Me.PbMenuExportar.Index = 0
        Me.PbMenuExportar.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuExportarExel, Me.PbMenuExportarHTML, Me.PbMenuExportarTXT})
        Me.PbMenuExportar.Text = "Exportar"
        '
        'PbMenuExportarExel
        '
        Me.PbMenuExportarExel.Index = 0
        Me.PbMenuExportarExel.Text = "Exel"
        '
        'PbMenuExportarHTML
        '
        Me.PbMenuExportarHTML.Index = 1
        Me.PbMenuExportarHTML.Text = "HTML"
        '
        'PbMenuExportarTXT
        '
        Me.PbMenuExportarTXT.Index = 2
        Me.PbMenuExportarTXT.Text = "Texto"
        '
        'FRM_Lancamento_Pontos_Franquia
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = true
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(850, 616)
        Me.ControlBox = false
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PbMenuRelatorios)
        Me.Controls.Add(Me.PbMenuCadastros)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PbBarraSuperior)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = true
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "FRM_Lancamento_Pontos_Franquia"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Lançamento de Pontos de Franquias ::"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelControl1.ResumeLayout(false)
        Me.GroupBox2.ResumeLayout(false)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelControl2.ResumeLayout(false)
        Me.GroupBox4.ResumeLayout(false)
        Me.ResumeLayout(false)

    End Sub

End Class
