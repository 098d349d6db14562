Partial Public Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

    'OBS: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Fechamento_Caixa_New))
        Me.lblDataAbertura = New System.Windows.Forms.Label
        Me.lblOperador = New System.Windows.Forms.Label
        Me.PwbOperaçoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuFecha = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFechaConfirmando = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuFechaConfirmandoSemVisualizar = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuBaixarEstoque = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuImprimeAuditoria = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PwbFim = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraSuperior = New Pelvatra.PowerTouch.PowerButton
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtDataAbertura = New Controles.TextoNumerico
        Me.txtOperadorFechamento = New Controles.TextoNumerico
        Me.txtDataFechamento = New Controles.TextoNumerico
        Me.txtOperadorAbertura = New Controles.TextoNumerico
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtFechamento = New Controles.TextoNumerico
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPeriodo = New Controles.TextoNumerico
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCaixa = New Controles.TextoNumerico
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTroco = New Controles.TextoNumerico
        Me.lblSangria = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.cbFormaPagamento = New Stimulsoft.Controls.StiComboBox
        Me.GroupBoxTeclado_Touch = New System.Windows.Forms.GroupBox
        Me.PbFecha_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbFim_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.ControleTeclado1 = New TecladoTouch.ControleTeclado
        Me.PbOK_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbFechaConfirmaValor_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaTipoPagamento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaTotalCaixa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaValorApurado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.ColunaCartao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaTicket = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColRetirada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaValorRetirada = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btAdicionar = New Stimulsoft.Controls.StiButton
        Me.PwRespostaTEF = New Pelvatra.PowerTouch.PowerButton
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.chkCartaoTouch = New Stimulsoft.Controls.StiCheckBox
        Me.chkTicketTouch = New Stimulsoft.Controls.StiCheckBox
        Me.lblRetornoTouch = New System.Windows.Forms.Label
        Me.pbar = New DevExpress.XtraEditors.ProgressBarControl
        Me.AxActiveZip1 = New AxACTIVEZIPLib.AxActiveZip
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GroupBoxTeclado_Touch.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxActiveZip1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDataAbertura
        '
        Me.lblDataAbertura.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAbertura.ForeColor = System.Drawing.Color.Navy
        Me.lblDataAbertura.Location = New System.Drawing.Point(8, 56)
        Me.lblDataAbertura.Name = "lblDataAbertura"
        Me.lblDataAbertura.Size = New System.Drawing.Size(120, 20)
        Me.lblDataAbertura.TabIndex = 1
        Me.lblDataAbertura.Text = "Data Abertura:"
        Me.lblDataAbertura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.Color.Navy
        Me.lblOperador.Location = New System.Drawing.Point(8, 24)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(120, 20)
        Me.lblOperador.TabIndex = 0
        Me.lblOperador.Text = "Operador Ab.:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PwbOperaçoes
        '
        Me.PwbOperaçoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleNormal
        Me.PwbOperaçoes.BackColor = System.Drawing.SystemColors.Control
        Me.PwbOperaçoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbOperaçoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PwbOperaçoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbOperaçoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbOperaçoes.DisabledGradient = True
        Me.PwbOperaçoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbOperaçoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbOperaçoes.DisabledImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PwbOperaçoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbOperaçoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbOperaçoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbOperaçoes.DownGradient = True
        Me.PwbOperaçoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbOperaçoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbOperaçoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantUp
        Me.PwbOperaçoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PwbOperaçoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbOperaçoes.ForeColor = System.Drawing.Color.Navy
        Me.PwbOperaçoes.Gradient = True
        Me.PwbOperaçoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbOperaçoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbOperaçoes.Image = CType(resources.GetObject("PwbOperaçoes.Image"), System.Drawing.Image)
        Me.PwbOperaçoes.ImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PwbOperaçoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectShiftYToTop
        Me.PwbOperaçoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectGlow
        Me.PwbOperaçoes.ImageMargins = "5;3;5;5"
        Me.PwbOperaçoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbOperaçoes.Location = New System.Drawing.Point(0, 0)
        Me.PwbOperaçoes.Menu = True
        Me.PwbOperaçoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleMethod1
        Me.PwbOperaçoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbOperaçoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PwbOperaçoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuFecha, Me.PbMenuFechaConfirmando, Me.PbMenuFechaConfirmandoSemVisualizar, Me.PbMenuBaixarEstoque, Me.PbMenuImprimeAuditoria})
        Me.PwbOperaçoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PwbOperaçoes.MenuSidebar = True
        Me.PwbOperaçoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbOperaçoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwbOperaçoes.MouseInGradient = True
        Me.PwbOperaçoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwbOperaçoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwbOperaçoes.Name = "PwbOperaçoes"
        Me.PwbOperaçoes.ShowDefaultBorder = False
        Me.PwbOperaçoes.Size = New System.Drawing.Size(120, 30)
        Me.PwbOperaçoes.TabIndex = 1
        Me.PwbOperaçoes.TabStop = False
        Me.PwbOperaçoes.Text = "&Operações"
        Me.PwbOperaçoes.TextMargins = "16;0;0;0"
        Me.PwbOperaçoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeStandard
        '
        'PbMenuFecha
        '
        Me.PbMenuFecha.Index = 0
        Me.PbMenuFecha.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuFecha.Text = "Fechar"
        '
        'PbMenuFechaConfirmando
        '
        Me.PbMenuFechaConfirmando.Index = 1
        Me.PbMenuFechaConfirmando.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.PbMenuFechaConfirmando.Text = "Fechar Confirmando Valores"
        '
        'PbMenuFechaConfirmandoSemVisualizar
        '
        Me.PbMenuFechaConfirmandoSemVisualizar.Index = 2
        Me.PbMenuFechaConfirmandoSemVisualizar.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuFechaConfirmandoSemVisualizar.Text = "Fechar Confirmando Valores Sem Visualizar"
        '
        'PbMenuBaixarEstoque
        '
        Me.PbMenuBaixarEstoque.Index = 3
        Me.PbMenuBaixarEstoque.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuBaixarEstoque.Text = "Baixar Estoque"
        '
        'PbMenuImprimeAuditoria
        '
        Me.PbMenuImprimeAuditoria.Index = 4
        Me.PbMenuImprimeAuditoria.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuImprimeAuditoria.Text = "Imprimir Auditoria"
        '
        'PwbFim
        '
        Me.PwbFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleNormal
        Me.PwbFim.BackColor = System.Drawing.SystemColors.Control
        Me.PwbFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PwbFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PwbFim.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbFim.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbFim.DisabledGradient = True
        Me.PwbFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbFim.DownGradient = True
        Me.PwbFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwbFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwbFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantUp
        Me.PwbFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PwbFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbFim.ForeColor = System.Drawing.Color.Navy
        Me.PwbFim.Gradient = True
        Me.PwbFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbFim.Image = CType(resources.GetObject("PwbFim.Image"), System.Drawing.Image)
        Me.PwbFim.ImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PwbFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectShiftYToTop
        Me.PwbFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectGlow
        Me.PwbFim.ImageMargins = "3;0;0;0"
        Me.PwbFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbFim.Location = New System.Drawing.Point(120, 0)
        Me.PwbFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbFim.MenuForeColor = System.Drawing.Color.Navy
        Me.PwbFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwbFim.MouseInGradient = True
        Me.PwbFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwbFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwbFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PwbFim.Name = "PwbFim"
        Me.PwbFim.ShowDefaultBorder = False
        Me.PwbFim.ShowMenuButtonTriangle = False
        Me.PwbFim.Size = New System.Drawing.Size(64, 30)
        Me.PwbFim.TabIndex = 8
        Me.PwbFim.TabStop = False
        Me.PwbFim.Text = "&Fim"
        Me.PwbFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PwbFim.TextMargins = "0;0;10;0"
        Me.PwbFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeStandard
        '
        'PbBarraSuperior
        '
        Me.PbBarraSuperior.Active = False
        Me.PbBarraSuperior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraSuperior.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleNormal
        Me.PbBarraSuperior.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraSuperior.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraSuperior.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PbBarraSuperior.DisabledFont = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraSuperior.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.DisabledGradient = True
        Me.PbBarraSuperior.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.DownGradient = True
        Me.PbBarraSuperior.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraSuperior.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraSuperior.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantUp
        Me.PbBarraSuperior.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PbBarraSuperior.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraSuperior.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.Gradient = True
        Me.PbBarraSuperior.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraSuperior.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraSuperior.ImageAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbBarraSuperior.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectShiftYToTop
        Me.PbBarraSuperior.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asdImageEffectGlow
        Me.PbBarraSuperior.ImageMargins = "3;0;0;0"
        Me.PbBarraSuperior.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraSuperior.Location = New System.Drawing.Point(0, 0)
        Me.PbBarraSuperior.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraSuperior.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraSuperior.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraSuperior.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraSuperior.MouseInGradient = True
        Me.PbBarraSuperior.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbBarraSuperior.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbBarraSuperior.Name = "PbBarraSuperior"
        Me.PbBarraSuperior.ShowDefaultBorder = False
        Me.PbBarraSuperior.ShowMenuButtonTriangle = False
        Me.PbBarraSuperior.Size = New System.Drawing.Size(794, 30)
        Me.PbBarraSuperior.TabIndex = 9
        Me.PbBarraSuperior.TabStop = False
        Me.PbBarraSuperior.TextMargins = "0;0;0;0"
        Me.PbBarraSuperior.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeStandard
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleNormal
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.Bevel = 0
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PbBarraRodape.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PbBarraRodape.CornerRoundingLevel = "0;0;0;0"
        Me.PbBarraRodape.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantUp
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = CType(2, System.Drawing.ContentAlignment)
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 552)
        Me.PbBarraRodape.Menu = True
        Me.PbBarraRodape.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleMethod1
        Me.PbBarraRodape.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(800, 18)
        Me.PbBarraRodape.TabIndex = 307
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = "F2 - Fecha  |  F5 - Fecha Confirmando Valores"
        Me.PbBarraRodape.TextAlign = CType(16, System.Drawing.ContentAlignment)
        Me.PbBarraRodape.TextMargins = "2;0;2;0"
        Me.PbBarraRodape.TextWrap = True
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeStandard
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(8, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Operador Fech.:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(8, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Data Fechamento:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtDataAbertura)
        Me.GroupBox1.Controls.Add(Me.txtOperadorFechamento)
        Me.GroupBox1.Controls.Add(Me.txtDataFechamento)
        Me.GroupBox1.Controls.Add(Me.txtOperadorAbertura)
        Me.GroupBox1.Controls.Add(Me.lblDataAbertura)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 152)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Dados do Fechamento"
        '
        'txtDataAbertura
        '
        Me.txtDataAbertura.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataAbertura.BackColor = System.Drawing.Color.White
        Me.txtDataAbertura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Automatica
        Me.txtDataAbertura.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataAbertura.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodosDigitos
        Me.txtDataAbertura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAbertura.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAbertura.Formatacao = Controles.TextoNumerico.TipoFormatacao.AlfaNumerico
        Me.txtDataAbertura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Aleatoria
        Me.txtDataAbertura.Location = New System.Drawing.Point(136, 56)
        Me.txtDataAbertura.MaxLength = 20
        Me.txtDataAbertura.Name = "txtDataAbertura"
        Me.txtDataAbertura.ReadOnly = True
        Me.txtDataAbertura.Size = New System.Drawing.Size(144, 20)
        Me.txtDataAbertura.TabIndex = 1
        Me.txtDataAbertura.TabStop = False
        Me.txtDataAbertura.Tag = "OBRIGATORIO"
        Me.txtDataAbertura.Text = "10/10/2005 10:10:28"
        '
        'txtOperadorFechamento
        '
        Me.txtOperadorFechamento.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtOperadorFechamento.BackColor = System.Drawing.Color.White
        Me.txtOperadorFechamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Automatica
        Me.txtOperadorFechamento.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtOperadorFechamento.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodosDigitos
        Me.txtOperadorFechamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperadorFechamento.ForeColor = System.Drawing.Color.Navy
        Me.txtOperadorFechamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.AlfaNumerico
        Me.txtOperadorFechamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Aleatoria
        Me.txtOperadorFechamento.Location = New System.Drawing.Point(136, 88)
        Me.txtOperadorFechamento.MaxLength = 20
        Me.txtOperadorFechamento.Name = "txtOperadorFechamento"
        Me.txtOperadorFechamento.ReadOnly = True
        Me.txtOperadorFechamento.Size = New System.Drawing.Size(144, 20)
        Me.txtOperadorFechamento.TabIndex = 2
        Me.txtOperadorFechamento.TabStop = False
        Me.txtOperadorFechamento.Tag = "OBRIGATORIO"
        Me.txtOperadorFechamento.Text = "JOAO SILVA"
        '
        'txtDataFechamento
        '
        Me.txtDataFechamento.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataFechamento.BackColor = System.Drawing.Color.White
        Me.txtDataFechamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Automatica
        Me.txtDataFechamento.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDataFechamento.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodosDigitos
        Me.txtDataFechamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFechamento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataFechamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.AlfaNumerico
        Me.txtDataFechamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Aleatoria
        Me.txtDataFechamento.Location = New System.Drawing.Point(136, 120)
        Me.txtDataFechamento.MaxLength = 20
        Me.txtDataFechamento.Name = "txtDataFechamento"
        Me.txtDataFechamento.ReadOnly = True
        Me.txtDataFechamento.Size = New System.Drawing.Size(144, 20)
        Me.txtDataFechamento.TabIndex = 3
        Me.txtDataFechamento.TabStop = False
        Me.txtDataFechamento.Tag = "OBRIGATORIO"
        Me.txtDataFechamento.Text = "10/10/2005 17:56:28"
        '
        'txtOperadorAbertura
        '
        Me.txtOperadorAbertura.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtOperadorAbertura.BackColor = System.Drawing.Color.White
        Me.txtOperadorAbertura.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Automatica
        Me.txtOperadorAbertura.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtOperadorAbertura.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodosDigitos
        Me.txtOperadorAbertura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperadorAbertura.ForeColor = System.Drawing.Color.Navy
        Me.txtOperadorAbertura.Formatacao = Controles.TextoNumerico.TipoFormatacao.AlfaNumerico
        Me.txtOperadorAbertura.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Aleatoria
        Me.txtOperadorAbertura.Location = New System.Drawing.Point(136, 24)
        Me.txtOperadorAbertura.MaxLength = 20
        Me.txtOperadorAbertura.Name = "txtOperadorAbertura"
        Me.txtOperadorAbertura.ReadOnly = True
        Me.txtOperadorAbertura.Size = New System.Drawing.Size(144, 20)
        Me.txtOperadorAbertura.TabIndex = 0
        Me.txtOperadorAbertura.TabStop = False
        Me.txtOperadorAbertura.Tag = "OBRIGATORIO"
        Me.txtOperadorAbertura.Text = "MARIA SOUZA"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtFechamento)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtPeriodo)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtCaixa)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtTroco)
        Me.GroupBox2.Controls.Add(Me.lblSangria)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(312, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(208, 152)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Outras Informacoes"
        '
        'txtFechamento
        '
        Me.txtFechamento.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtFechamento.BackColor = System.Drawing.Color.White
        Me.txtFechamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Automatica
        Me.txtFechamento.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtFechamento.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodosDigitos
        Me.txtFechamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFechamento.ForeColor = System.Drawing.Color.Navy
        Me.txtFechamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtFechamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Aleatoria
        Me.txtFechamento.Location = New System.Drawing.Point(104, 120)
        Me.txtFechamento.MaxLength = 20
        Me.txtFechamento.Name = "txtFechamento"
        Me.txtFechamento.ReadOnly = True
        Me.txtFechamento.Size = New System.Drawing.Size(88, 20)
        Me.txtFechamento.TabIndex = 27
        Me.txtFechamento.TabStop = False
        Me.txtFechamento.Tag = "OBRIGATORIO"
        Me.txtFechamento.Text = "1"
        Me.txtFechamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(8, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 20)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Fechamento:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPeriodo
        '
        Me.txtPeriodo.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPeriodo.BackColor = System.Drawing.Color.White
        Me.txtPeriodo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Automatica
        Me.txtPeriodo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtPeriodo.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodosDigitos
        Me.txtPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeriodo.ForeColor = System.Drawing.Color.Navy
        Me.txtPeriodo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtPeriodo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Aleatoria
        Me.txtPeriodo.Location = New System.Drawing.Point(104, 88)
        Me.txtPeriodo.MaxLength = 20
        Me.txtPeriodo.Name = "txtPeriodo"
        Me.txtPeriodo.ReadOnly = True
        Me.txtPeriodo.Size = New System.Drawing.Size(88, 20)
        Me.txtPeriodo.TabIndex = 25
        Me.txtPeriodo.TabStop = False
        Me.txtPeriodo.Tag = "OBRIGATORIO"
        Me.txtPeriodo.Text = "2"
        Me.txtPeriodo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 20)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Periodo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCaixa
        '
        Me.txtCaixa.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCaixa.BackColor = System.Drawing.Color.White
        Me.txtCaixa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Automatica
        Me.txtCaixa.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCaixa.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodosDigitos
        Me.txtCaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaixa.ForeColor = System.Drawing.Color.Navy
        Me.txtCaixa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtCaixa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Aleatoria
        Me.txtCaixa.Location = New System.Drawing.Point(104, 56)
        Me.txtCaixa.MaxLength = 20
        Me.txtCaixa.Name = "txtCaixa"
        Me.txtCaixa.ReadOnly = True
        Me.txtCaixa.Size = New System.Drawing.Size(88, 20)
        Me.txtCaixa.TabIndex = 23
        Me.txtCaixa.TabStop = False
        Me.txtCaixa.Tag = "OBRIGATORIO"
        Me.txtCaixa.Text = "3"
        Me.txtCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(8, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Caixa:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTroco
        '
        Me.txtTroco.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtTroco.BackColor = System.Drawing.Color.White
        Me.txtTroco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Automatica
        Me.txtTroco.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtTroco.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionaTodosDigitos
        Me.txtTroco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTroco.ForeColor = System.Drawing.Color.Navy
        Me.txtTroco.Formatacao = Controles.TextoNumerico.TipoFormatacao.AlfaNumerico
        Me.txtTroco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Aleatoria
        Me.txtTroco.Location = New System.Drawing.Point(104, 24)
        Me.txtTroco.MaxLength = 20
        Me.txtTroco.Name = "txtTroco"
        Me.txtTroco.ReadOnly = True
        Me.txtTroco.Size = New System.Drawing.Size(88, 20)
        Me.txtTroco.TabIndex = 21
        Me.txtTroco.TabStop = False
        Me.txtTroco.Tag = "OBRIGATORIO"
        Me.txtTroco.Text = "0,00"
        Me.txtTroco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSangria
        '
        Me.lblSangria.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSangria.ForeColor = System.Drawing.Color.Navy
        Me.lblSangria.Location = New System.Drawing.Point(12, 168)
        Me.lblSangria.Name = "lblSangria"
        Me.lblSangria.Size = New System.Drawing.Size(96, 20)
        Me.lblSangria.TabIndex = 20
        Me.lblSangria.Text = "Sangria"
        Me.lblSangria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(8, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 20)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Troco Inicio:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.cbFormaPagamento)
        Me.PanelControl1.Controls.Add(Me.GroupBoxTeclado_Touch)
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Controls.Add(Me.GroupBox2)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Controls.Add(Me.btAdicionar)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(777, 504)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'cbFormaPagamento
        '
        Me.cbFormaPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormaPagamento.Font = New System.Drawing.Font("Tahoma", 25.0!)
        Me.cbFormaPagamento.ForeColor = System.Drawing.Color.Navy
        Me.cbFormaPagamento.Location = New System.Drawing.Point(8, 8)
        Me.cbFormaPagamento.MaxLength = 2
        Me.cbFormaPagamento.Name = "cbFormaPagamento"
        Me.cbFormaPagamento.Size = New System.Drawing.Size(512, 49)
        Me.cbFormaPagamento.TabIndex = 11
        '
        'GroupBoxTeclado_Touch
        '
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.PbFecha_Touch)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.PbFim_Touch)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.ControleTeclado1)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.PbOK_Touch)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.PbFechaConfirmaValor_Touch)
        Me.GroupBoxTeclado_Touch.Location = New System.Drawing.Point(531, 3)
        Me.GroupBoxTeclado_Touch.Name = "GroupBoxTeclado_Touch"
        Me.GroupBoxTeclado_Touch.Size = New System.Drawing.Size(236, 493)
        Me.GroupBoxTeclado_Touch.TabIndex = 10
        Me.GroupBoxTeclado_Touch.TabStop = False
        '
        'PbFecha_Touch
        '
        Me.PbFecha_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleNormal
        Me.PbFecha_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbFecha_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFecha_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbFecha_Touch.CornerStyle = "2;2;2;2"
        Me.PbFecha_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFecha_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFecha_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFecha_Touch.DisabledGradient = True
        Me.PbFecha_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbFecha_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbFecha_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFecha_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.PbFecha_Touch.DownGradient = True
        Me.PbFecha_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbFecha_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbFecha_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantUp
        Me.PbFecha_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PbFecha_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFecha_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbFecha_Touch.Gradient = True
        Me.PbFecha_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbFecha_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbFecha_Touch.ImageAlign = CType(2, System.Drawing.ContentAlignment)
        Me.PbFecha_Touch.ImageMargins = "4;3;6;6"
        Me.PbFecha_Touch.Location = New System.Drawing.Point(16, 424)
        Me.PbFecha_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFecha_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFecha_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFecha_Touch.MouseInGradient = True
        Me.PbFecha_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbFecha_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbFecha_Touch.Name = "PbFecha_Touch"
        Me.PbFecha_Touch.Size = New System.Drawing.Size(96, 56)
        Me.PbFecha_Touch.TabIndex = 463
        Me.PbFecha_Touch.Text = "Fecha Caixa"
        Me.PbFecha_Touch.TextMargins = "0;0;0;0"
        Me.PbFecha_Touch.TextWrap = True
        Me.PbFecha_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeStandard
        '
        'PbFim_Touch
        '
        Me.PbFim_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleNormal
        Me.PbFim_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbFim_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbFim_Touch.CornerStyle = "2;2;2;2"
        Me.PbFim_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFim_Touch.DisabledGradient = True
        Me.PbFim_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbFim_Touch.DownGradient = True
        Me.PbFim_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbFim_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbFim_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantUp
        Me.PbFim_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PbFim_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbFim_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbFim_Touch.Gradient = True
        Me.PbFim_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.ImageAlign = CType(2, System.Drawing.ContentAlignment)
        Me.PbFim_Touch.ImageMargins = "4;3;6;6"
        Me.PbFim_Touch.Location = New System.Drawing.Point(16, 354)
        Me.PbFim_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFim_Touch.MouseInGradient = True
        Me.PbFim_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.Name = "PbFim_Touch"
        Me.PbFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.PbFim_Touch.TabIndex = 462
        Me.PbFim_Touch.Text = "Fim"
        Me.PbFim_Touch.TextMargins = "0;0;0;0"
        Me.PbFim_Touch.TextWrap = True
        Me.PbFim_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeStandard
        '
        'ControleTeclado1
        '
        Me.ControleTeclado1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ControleTeclado1.EnterAtivado = Nothing
        Me.ControleTeclado1.ExibeLeitorDigitais = ""
        Me.ControleTeclado1.ExibeValor = ""
        Me.ControleTeclado1.ExibeValor2 = ""
        Me.ControleTeclado1.ExibeValor3 = ""
        Me.ControleTeclado1.Location = New System.Drawing.Point(8, 11)
        Me.ControleTeclado1.Name = "ControleTeclado1"
        Me.ControleTeclado1.Size = New System.Drawing.Size(224, 336)
        Me.ControleTeclado1.TabIndex = 0
        '
        'PbOK_Touch
        '
        Me.PbOK_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleNormal
        Me.PbOK_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbOK_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbOK_Touch.CornerStyle = "2;2;2;2"
        Me.PbOK_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbOK_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbOK_Touch.DisabledGradient = True
        Me.PbOK_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbOK_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.PbOK_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbOK_Touch.DownGradient = True
        Me.PbOK_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbOK_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbOK_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantUp
        Me.PbOK_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PbOK_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbOK_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbOK_Touch.Gradient = True
        Me.PbOK_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbOK_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.PbOK_Touch.ImageAlign = CType(2, System.Drawing.ContentAlignment)
        Me.PbOK_Touch.ImageMargins = "4;3;6;6"
        Me.PbOK_Touch.Location = New System.Drawing.Point(160, 354)
        Me.PbOK_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbOK_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbOK_Touch.MouseInGradient = True
        Me.PbOK_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbOK_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.PbOK_Touch.Name = "PbOK_Touch"
        Me.PbOK_Touch.Size = New System.Drawing.Size(64, 56)
        Me.PbOK_Touch.TabIndex = 461
        Me.PbOK_Touch.Text = "Ok"
        Me.PbOK_Touch.TextMargins = "0;0;0;0"
        Me.PbOK_Touch.TextWrap = True
        Me.PbOK_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeStandard
        '
        'PbFechaConfirmaValor_Touch
        '
        Me.PbFechaConfirmaValor_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleNormal
        Me.PbFechaConfirmaValor_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbFechaConfirmaValor_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbFechaConfirmaValor_Touch.CornerStyle = "2;2;2;2"
        Me.PbFechaConfirmaValor_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.DisabledFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PbFechaConfirmaValor_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.DisabledGradient = True
        Me.PbFechaConfirmaValor_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.PbFechaConfirmaValor_Touch.DownGradient = True
        Me.PbFechaConfirmaValor_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantUp
        Me.PbFechaConfirmaValor_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PbFechaConfirmaValor_Touch.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PbFechaConfirmaValor_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbFechaConfirmaValor_Touch.Gradient = True
        Me.PbFechaConfirmaValor_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.ImageAlign = CType(2, System.Drawing.ContentAlignment)
        Me.PbFechaConfirmaValor_Touch.ImageMargins = "4;3;6;6"
        Me.PbFechaConfirmaValor_Touch.Location = New System.Drawing.Point(128, 424)
        Me.PbFechaConfirmaValor_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.MouseInFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PbFechaConfirmaValor_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.MouseInGradient = True
        Me.PbFechaConfirmaValor_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbFechaConfirmaValor_Touch.Name = "PbFechaConfirmaValor_Touch"
        Me.PbFechaConfirmaValor_Touch.Size = New System.Drawing.Size(96, 56)
        Me.PbFechaConfirmaValor_Touch.TabIndex = 464
        Me.PbFechaConfirmaValor_Touch.Text = "Fecha Confirmando Valores"
        Me.PbFechaConfirmaValor_Touch.TextMargins = "0;0;0;0"
        Me.PbFechaConfirmaValor_Touch.TextWrap = True
        Me.PbFechaConfirmaValor_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeStandard
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(8, 64)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2, Me.RepositoryItemCalcEdit2, Me.RepositoryItemDateEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(512, 432)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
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
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Red
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseFont = True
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
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 24.0!)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaTipoPagamento, Me.ColunaTotalCaixa, Me.ColunaValorApurado, Me.ColunaCartao, Me.ColunaTicket, Me.ColRetirada, Me.ColunaValorRetirada})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", Me.ColunaTotalCaixa, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "", Me.ColunaValorApurado, "{0:n2}")})
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        '
        'ColunaTipoPagamento
        '
        Me.ColunaTipoPagamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaTipoPagamento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTipoPagamento.AppearanceCell.Options.UseFont = True
        Me.ColunaTipoPagamento.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTipoPagamento.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTipoPagamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaTipoPagamento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaTipoPagamento.AppearanceHeader.Options.UseFont = True
        Me.ColunaTipoPagamento.Caption = "Forma de Pagto"
        Me.ColunaTipoPagamento.FieldName = "Tipo Pagamento"
        Me.ColunaTipoPagamento.Name = "ColunaTipoPagamento"
        Me.ColunaTipoPagamento.OptionsColumn.AllowEdit = False
        Me.ColunaTipoPagamento.OptionsColumn.AllowFocus = False
        Me.ColunaTipoPagamento.OptionsColumn.AllowMove = False
        Me.ColunaTipoPagamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaTipoPagamento.OptionsColumn.ReadOnly = True
        Me.ColunaTipoPagamento.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTipoPagamento.OptionsFilter.AllowFilter = False
        Me.ColunaTipoPagamento.Visible = True
        Me.ColunaTipoPagamento.VisibleIndex = 0
        Me.ColunaTipoPagamento.Width = 337
        '
        'ColunaTotalCaixa
        '
        Me.ColunaTotalCaixa.AppearanceCell.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaTotalCaixa.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTotalCaixa.AppearanceCell.Options.UseFont = True
        Me.ColunaTotalCaixa.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTotalCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaTotalCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTotalCaixa.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaTotalCaixa.AppearanceHeader.Options.UseFont = True
        Me.ColunaTotalCaixa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaTotalCaixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaTotalCaixa.Caption = "Total em Caixa"
        Me.ColunaTotalCaixa.DisplayFormat.FormatString = "n2"
        Me.ColunaTotalCaixa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaTotalCaixa.FieldName = "Total"
        Me.ColunaTotalCaixa.Name = "ColunaTotalCaixa"
        Me.ColunaTotalCaixa.OptionsColumn.AllowEdit = False
        Me.ColunaTotalCaixa.OptionsColumn.AllowFocus = False
        Me.ColunaTotalCaixa.OptionsColumn.AllowMove = False
        Me.ColunaTotalCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaTotalCaixa.OptionsColumn.ReadOnly = True
        Me.ColunaTotalCaixa.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTotalCaixa.OptionsFilter.AllowFilter = False
        Me.ColunaTotalCaixa.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaTotalCaixa.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaTotalCaixa.Width = 163
        '
        'ColunaValorApurado
        '
        Me.ColunaValorApurado.AppearanceCell.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaValorApurado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaValorApurado.AppearanceCell.Options.UseFont = True
        Me.ColunaValorApurado.AppearanceCell.Options.UseForeColor = True
        Me.ColunaValorApurado.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValorApurado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorApurado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaValorApurado.AppearanceHeader.Options.UseFont = True
        Me.ColunaValorApurado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValorApurado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorApurado.Caption = "Valor Apurado"
        Me.ColunaValorApurado.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.ColunaValorApurado.DisplayFormat.FormatString = "n2"
        Me.ColunaValorApurado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaValorApurado.FieldName = "Valor Apurado"
        Me.ColunaValorApurado.Name = "ColunaValorApurado"
        Me.ColunaValorApurado.OptionsColumn.AllowMove = False
        Me.ColunaValorApurado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.ColunaValorApurado.OptionsFilter.AllowAutoFilter = False
        Me.ColunaValorApurado.OptionsFilter.AllowFilter = False
        Me.ColunaValorApurado.SummaryItem.DisplayFormat = "{0:n2}"
        Me.ColunaValorApurado.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.ColunaValorApurado.Visible = True
        Me.ColunaValorApurado.VisibleIndex = 1
        Me.ColunaValorApurado.Width = 173
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'ColunaCartao
        '
        Me.ColunaCartao.AppearanceCell.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColunaCartao.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaCartao.AppearanceCell.Options.UseFont = True
        Me.ColunaCartao.AppearanceCell.Options.UseForeColor = True
        Me.ColunaCartao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaCartao.AppearanceHeader.Options.UseFont = True
        Me.ColunaCartao.Caption = "Cartão"
        Me.ColunaCartao.FieldName = "Cartão"
        Me.ColunaCartao.Name = "ColunaCartao"
        Me.ColunaCartao.OptionsColumn.AllowEdit = False
        Me.ColunaCartao.OptionsColumn.AllowFocus = False
        Me.ColunaCartao.OptionsColumn.AllowMove = False
        Me.ColunaCartao.OptionsColumn.ReadOnly = True
        Me.ColunaCartao.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCartao.OptionsFilter.AllowFilter = False
        '
        'ColunaTicket
        '
        Me.ColunaTicket.AppearanceCell.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColunaTicket.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaTicket.AppearanceCell.Options.UseFont = True
        Me.ColunaTicket.AppearanceCell.Options.UseForeColor = True
        Me.ColunaTicket.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaTicket.AppearanceHeader.Options.UseFont = True
        Me.ColunaTicket.Caption = "Ticket"
        Me.ColunaTicket.FieldName = "Ticket"
        Me.ColunaTicket.Name = "ColunaTicket"
        Me.ColunaTicket.OptionsColumn.AllowEdit = False
        Me.ColunaTicket.OptionsColumn.AllowFocus = False
        Me.ColunaTicket.OptionsColumn.AllowMove = False
        Me.ColunaTicket.OptionsColumn.ReadOnly = True
        Me.ColunaTicket.OptionsFilter.AllowAutoFilter = False
        Me.ColunaTicket.OptionsFilter.AllowFilter = False
        '
        'ColRetirada
        '
        Me.ColRetirada.AppearanceCell.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColRetirada.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColRetirada.AppearanceCell.Options.UseFont = True
        Me.ColRetirada.AppearanceCell.Options.UseForeColor = True
        Me.ColRetirada.AppearanceCell.Options.UseTextOptions = True
        Me.ColRetirada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColRetirada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColRetirada.AppearanceHeader.Options.UseFont = True
        Me.ColRetirada.AppearanceHeader.Options.UseTextOptions = True
        Me.ColRetirada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColRetirada.Caption = "Retirada"
        Me.ColRetirada.FieldName = "Retirada"
        Me.ColRetirada.Name = "ColRetirada"
        Me.ColRetirada.OptionsColumn.AllowEdit = False
        Me.ColRetirada.OptionsColumn.AllowFocus = False
        Me.ColRetirada.OptionsColumn.AllowMove = False
        Me.ColRetirada.OptionsColumn.ReadOnly = True
        Me.ColRetirada.OptionsFilter.AllowAutoFilter = False
        Me.ColRetirada.OptionsFilter.AllowFilter = False
        '
        'ColunaValorRetirada
        '
        Me.ColunaValorRetirada.AppearanceCell.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColunaValorRetirada.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaValorRetirada.AppearanceCell.Options.UseFont = True
        Me.ColunaValorRetirada.AppearanceCell.Options.UseForeColor = True
        Me.ColunaValorRetirada.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaValorRetirada.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorRetirada.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ColunaValorRetirada.AppearanceHeader.Options.UseFont = True
        Me.ColunaValorRetirada.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaValorRetirada.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaValorRetirada.Caption = "Valor Retirada"
        Me.ColunaValorRetirada.FieldName = "Valor Retirada"
        Me.ColunaValorRetirada.Name = "ColunaValorRetirada"
        Me.ColunaValorRetirada.OptionsColumn.AllowEdit = False
        Me.ColunaValorRetirada.OptionsColumn.AllowFocus = False
        Me.ColunaValorRetirada.OptionsColumn.AllowMove = False
        Me.ColunaValorRetirada.OptionsColumn.ReadOnly = True
        Me.ColunaValorRetirada.OptionsFilter.AllowAutoFilter = False
        Me.ColunaValorRetirada.OptionsFilter.AllowFilter = False
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox2.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'btAdicionar
        '
        Me.btAdicionar.BackColor = System.Drawing.Color.Transparent
        Me.btAdicionar.Image = Nothing
        Me.btAdicionar.Location = New System.Drawing.Point(216, 471)
        Me.btAdicionar.Name = "btAdicionar"
        Me.btAdicionar.Size = New System.Drawing.Size(70, 22)
        Me.btAdicionar.TabIndex = 463
        Me.btAdicionar.Text = "Adicionar"
        Me.btAdicionar.Visible = False
        '
        'PwRespostaTEF
        '
        Me.PwRespostaTEF.Active = False
        Me.PwRespostaTEF.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PwRespostaTEF.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleNormal
        Me.PwRespostaTEF.BackColor = System.Drawing.SystemColors.Control
        Me.PwRespostaTEF.Bevel = 0
        Me.PwRespostaTEF.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwRespostaTEF.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PwRespostaTEF.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PwRespostaTEF.CornerStyle = "10;10;10;10"
        Me.PwRespostaTEF.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwRespostaTEF.DisabledFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PwRespostaTEF.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwRespostaTEF.DisabledGradient = True
        Me.PwRespostaTEF.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PwRespostaTEF.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PwRespostaTEF.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwRespostaTEF.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PwRespostaTEF.DownGradient = True
        Me.PwRespostaTEF.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PwRespostaTEF.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PwRespostaTEF.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantUp
        Me.PwRespostaTEF.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PwRespostaTEF.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PwRespostaTEF.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PwRespostaTEF.Gradient = True
        Me.PwRespostaTEF.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PwRespostaTEF.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PwRespostaTEF.ImageAlign = CType(2, System.Drawing.ContentAlignment)
        Me.PwRespostaTEF.Location = New System.Drawing.Point(81, 250)
        Me.PwRespostaTEF.Menu = True
        Me.PwRespostaTEF.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleMethod1
        Me.PwRespostaTEF.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PwRespostaTEF.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwRespostaTEF.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PwRespostaTEF.MouseInFont = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.PwRespostaTEF.MouseInGradient = True
        Me.PwRespostaTEF.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PwRespostaTEF.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PwRespostaTEF.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundNone
        Me.PwRespostaTEF.Name = "PwRespostaTEF"
        Me.PwRespostaTEF.ShowDefaultBorder = False
        Me.PwRespostaTEF.ShowMenuButtonTriangle = False
        Me.PwRespostaTEF.Size = New System.Drawing.Size(632, 69)
        Me.PwRespostaTEF.TabIndex = 450
        Me.PwRespostaTEF.TabStop = False
        Me.PwRespostaTEF.Text = "Aguarde, fechando o caixa..."
        Me.PwRespostaTEF.TextAlign = CType(1, System.Drawing.ContentAlignment)
        Me.PwRespostaTEF.TextMargins = "10;6;0;0"
        Me.PwRespostaTEF.TextWrap = True
        Me.PwRespostaTEF.Visible = False
        Me.PwRespostaTEF.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeStandard
        '
        'Timer2
        '
        '
        'chkCartaoTouch
        '
        Me.chkCartaoTouch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkCartaoTouch.ForeColor = System.Drawing.Color.Navy
        Me.chkCartaoTouch.Image = Nothing
        Me.chkCartaoTouch.Location = New System.Drawing.Point(272, 7)
        Me.chkCartaoTouch.Name = "chkCartaoTouch"
        Me.chkCartaoTouch.Size = New System.Drawing.Size(63, 16)
        Me.chkCartaoTouch.TabIndex = 457
        Me.chkCartaoTouch.Text = "Cartao"
        Me.chkCartaoTouch.Visible = False
        '
        'chkTicketTouch
        '
        Me.chkTicketTouch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkTicketTouch.ForeColor = System.Drawing.Color.Navy
        Me.chkTicketTouch.Image = Nothing
        Me.chkTicketTouch.Location = New System.Drawing.Point(344, 7)
        Me.chkTicketTouch.Name = "chkTicketTouch"
        Me.chkTicketTouch.Size = New System.Drawing.Size(63, 16)
        Me.chkTicketTouch.TabIndex = 458
        Me.chkTicketTouch.Text = "Ticket"
        Me.chkTicketTouch.Visible = False
        '
        'lblRetornoTouch
        '
        Me.lblRetornoTouch.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetornoTouch.ForeColor = System.Drawing.Color.Navy
        Me.lblRetornoTouch.Location = New System.Drawing.Point(416, 5)
        Me.lblRetornoTouch.Name = "lblRetornoTouch"
        Me.lblRetornoTouch.Size = New System.Drawing.Size(112, 20)
        Me.lblRetornoTouch.TabIndex = 460
        Me.lblRetornoTouch.Text = "Retorno Touch"
        Me.lblRetornoTouch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRetornoTouch.Visible = False
        '
        'pbar
        '
        Me.pbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbar.EditValue = 100
        Me.pbar.Location = New System.Drawing.Point(96, 288)
        Me.pbar.Name = "pbar"
        Me.pbar.Properties.AccessibleName = "custom"
        Me.pbar.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.pbar.Properties.Appearance.Options.UseBackColor = True
        Me.pbar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pbar.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.pbar.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pbar.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.pbar.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.pbar.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.pbar.Size = New System.Drawing.Size(600, 20)
        Me.pbar.TabIndex = 461
        Me.pbar.TabStop = False
        Me.pbar.Visible = False
        '
        'AxActiveZip1
        '
        Me.AxActiveZip1.Enabled = True
        Me.AxActiveZip1.Location = New System.Drawing.Point(760, 0)
        Me.AxActiveZip1.Name = "AxActiveZip1"
        Me.AxActiveZip1.OcxState = CType(resources.GetObject("AxActiveZip1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxActiveZip1.Size = New System.Drawing.Size(32, 32)
        Me.AxActiveZip1.TabIndex = 462
        '
        'FRM_Fechamento_Caixa_New
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbar)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PwbFim)
        Me.Controls.Add(Me.PwbOperaçoes)
        Me.Controls.Add(Me.PwRespostaTEF)
        Me.Controls.Add(Me.PbBarraSuperior)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.lblRetornoTouch)
        Me.Controls.Add(Me.chkTicketTouch)
        Me.Controls.Add(Me.chkCartaoTouch)
        Me.Controls.Add(Me.AxActiveZip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Fechamento_Caixa_New"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fechamento de Caixa"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GroupBoxTeclado_Touch.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxActiveZip1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
