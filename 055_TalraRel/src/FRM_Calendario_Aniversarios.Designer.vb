<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Calendario_Aniversarios
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ControleCalendario1 As CalendarioSelleRioNet.ControleCalendario
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtDia As Controles.TextoNumerico
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PowerButtonOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents lbla As System.Windows.Forms.Label
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtDataBusca1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataBusca2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIdade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColHomem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEnd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBairro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCEP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMalaDireta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoesEtiquetas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesImprimir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents progressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ColCidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEstado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuMarcarMalaDireta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuDesmarcarTodos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Calendario_Aniversarios))
        Me.PowerButton7 = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuOperacoesImprimir = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuOperacoesEtiquetas = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuMarcarMalaDireta = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuDesmarcarTodos = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.ControleCalendario1 = New CalendarioSelleRioNet.ControleCalendario
        Me.panelDataGrid = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNome = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTipo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColIdade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColHomem = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColTelefone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEmail = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEnd = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColBairro = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCEP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColLoja = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColMalaDireta = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEstado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.txtDia = New Controles.TextoNumerico
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.progressBar1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.lbla = New System.Windows.Forms.Label
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox
        Me.txtDataBusca1 = New DevExpress.XtraEditors.DateEdit
        Me.txtDataBusca2 = New DevExpress.XtraEditors.DateEdit
        Me.PowerButtonOperador = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem11 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem12 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonMenuItem13 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.panelDataGrid.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtDataBusca1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataBusca2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PowerButton7
        '
        Me.PowerButton7.Active = False
        Me.PowerButton7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton7.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.cas_Office2003_ButtonStyle
        Me.PowerButton7.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton7.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bdsNone
        Me.PowerButton7.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.clsAuto
        Me.PowerButton7.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton7.DisabledGradient = True
        Me.PowerButton7.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.DownGradient = True
        Me.PowerButton7.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvDown
        Me.PowerButton7.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fstNone
        Me.PowerButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButton7.Gradient = True
        Me.PowerButton7.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.None
        Me.PowerButton7.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PowerButton7.ImageMargins = "3;0;0;0"
        Me.PowerButton7.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton7.Location = New System.Drawing.Point(168, 0)
        Me.PowerButton7.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.mbsSecondary
        Me.PowerButton7.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton7.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton7.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton7.MouseInGradient = True
        Me.PowerButton7.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton7.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton7.Name = "PowerButton7"
        Me.PowerButton7.ShowDefaultBorder = False
        Me.PowerButton7.ShowMenuButtonTriangle = False
        Me.PowerButton7.Size = New System.Drawing.Size(850, 32)
        Me.PowerButton7.TabIndex = 86
        Me.PowerButton7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton7.TextMargins = "0;0;0;0"
        Me.PowerButton7.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xcsNone
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.cas_Office2003_ButtonStyle
        Me.PbMenuOperacoes.BackColor = System.Drawing.Color.IndianRed
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bdsNone
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvDown
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fstNone
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.None
        Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PbMenuOperacoes.ImageIndex = 0
        Me.PbMenuOperacoes.ImageMargins = "5;4;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.mbsSecondary
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesImprimir, Me.PbMenuOperacoesEtiquetas, Me.PbMenuMarcarMalaDireta, Me.PbMenuDesmarcarTodos})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(104, 32)
        Me.PbMenuOperacoes.TabIndex = 79
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbMenuOperacoes.TextMargins = "0;0;20;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xcsNone
        '
        'PbMenuOperacoesImprimir
        '
        Me.PbMenuOperacoesImprimir.Index = 0
        Me.PbMenuOperacoesImprimir.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuOperacoesImprimir.Text = "Imprime"
        '
        'PbMenuOperacoesEtiquetas
        '
        Me.PbMenuOperacoesEtiquetas.Index = 1
        Me.PbMenuOperacoesEtiquetas.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuOperacoesEtiquetas.SidebarImage = CType(resources.GetObject("PbMenuOperacoesEtiquetas.SidebarImage"), System.Drawing.Image)
        Me.PbMenuOperacoesEtiquetas.Text = "Etiquetas"
        '
        'PbMenuMarcarMalaDireta
        '
        Me.PbMenuMarcarMalaDireta.Index = 2
        Me.PbMenuMarcarMalaDireta.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.PbMenuMarcarMalaDireta.Text = "Marcar todos etiquetas"
        '
        'PbMenuDesmarcarTodos
        '
        Me.PbMenuDesmarcarTodos.Index = 3
        Me.PbMenuDesmarcarTodos.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.PbMenuDesmarcarTodos.Text = "Desmarca todos etiquetas"
        '
        'PowerButtonFim
        '
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.cas_Office2003_ButtonStyle
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bdsNone
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvDown
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fstNone
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.None
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(104, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(64, 32)
        Me.PowerButtonFim.TabIndex = 80
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xcsNone
        '
        'ControleCalendario1
        '
        Me.ControleCalendario1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ControleCalendario1.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ControleCalendario1.ExibeDataSelecionado = ""
        Me.ControleCalendario1.ExibeValorSelecionado = ""
        Me.ControleCalendario1.Location = New System.Drawing.Point(552, 64)
        Me.ControleCalendario1.Name = "ControleCalendario1"
        Me.ControleCalendario1.Size = New System.Drawing.Size(440, 404)
        Me.ControleCalendario1.TabIndex = 87
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.PictureBox1)
        Me.panelDataGrid.Controls.Add(Me.GridControl2)
        Me.panelDataGrid.Location = New System.Drawing.Point(10, 44)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(522, 500)
        Me.panelDataGrid.TabIndex = 88
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(208, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 446
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(8, 8)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(504, 480)
        Me.GridControl2.TabIndex = 112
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
        Me.GridView2.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseFont = True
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
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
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
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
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
        Me.GridView2.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseFont = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.GridView2.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.EvenRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView2.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView2.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView2.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.GridView2.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView2.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.OddRow.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView2.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.GridView2.AppearancePrint.Row.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.Row.Options.UseFont = True
        Me.GridView2.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColCodigo, Me.ColNome, Me.ColTipo, Me.ColIdade, Me.ColHomem, Me.ColTelefone, Me.ColEmail, Me.ColEnd, Me.ColBairro, Me.ColCEP, Me.ColLoja, Me.ColMalaDireta, Me.ColCidade, Me.ColEstado})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupCount = 1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsPrint.UsePrintStyles = True
        Me.GridView2.OptionsSelection.MultiSelect = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColTipo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColNome, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColCodigo
        '
        Me.ColCodigo.Caption = "Cod"
        Me.ColCodigo.FieldName = "Código Cliente"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 1
        Me.ColCodigo.Width = 56
        '
        'ColNome
        '
        Me.ColNome.Caption = "Nome"
        Me.ColNome.FieldName = "Nome Cliente"
        Me.ColNome.Name = "ColNome"
        Me.ColNome.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNome.OptionsColumn.ReadOnly = True
        Me.ColNome.Visible = True
        Me.ColNome.VisibleIndex = 2
        Me.ColNome.Width = 131
        '
        'ColTipo
        '
        Me.ColTipo.Caption = "Tipo"
        Me.ColTipo.FieldName = "Tipo"
        Me.ColTipo.Name = "ColTipo"
        Me.ColTipo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTipo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTipo.OptionsColumn.ReadOnly = True
        '
        'ColIdade
        '
        Me.ColIdade.Caption = "Idade"
        Me.ColIdade.FieldName = "Idade"
        Me.ColIdade.Name = "ColIdade"
        Me.ColIdade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColIdade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColIdade.OptionsColumn.ReadOnly = True
        Me.ColIdade.Visible = True
        Me.ColIdade.VisibleIndex = 3
        Me.ColIdade.Width = 56
        '
        'ColHomem
        '
        Me.ColHomem.Caption = "Homem"
        Me.ColHomem.FieldName = "Homem"
        Me.ColHomem.Name = "ColHomem"
        Me.ColHomem.OptionsColumn.ReadOnly = True
        Me.ColHomem.Visible = True
        Me.ColHomem.VisibleIndex = 4
        Me.ColHomem.Width = 65
        '
        'ColTelefone
        '
        Me.ColTelefone.Caption = "Telefone"
        Me.ColTelefone.FieldName = "Telefone"
        Me.ColTelefone.Name = "ColTelefone"
        Me.ColTelefone.OptionsColumn.ReadOnly = True
        Me.ColTelefone.Visible = True
        Me.ColTelefone.VisibleIndex = 5
        Me.ColTelefone.Width = 68
        '
        'ColEmail
        '
        Me.ColEmail.Caption = "e-mail"
        Me.ColEmail.FieldName = "e-mail"
        Me.ColEmail.Name = "ColEmail"
        Me.ColEmail.OptionsColumn.ReadOnly = True
        Me.ColEmail.Visible = True
        Me.ColEmail.VisibleIndex = 6
        Me.ColEmail.Width = 130
        '
        'ColEnd
        '
        Me.ColEnd.Caption = "Endereço"
        Me.ColEnd.FieldName = "Endereço"
        Me.ColEnd.Name = "ColEnd"
        Me.ColEnd.OptionsColumn.ReadOnly = True
        Me.ColEnd.Visible = True
        Me.ColEnd.VisibleIndex = 7
        Me.ColEnd.Width = 164
        '
        'ColBairro
        '
        Me.ColBairro.Caption = "Bairro"
        Me.ColBairro.FieldName = "Bairro"
        Me.ColBairro.Name = "ColBairro"
        Me.ColBairro.OptionsColumn.ReadOnly = True
        Me.ColBairro.Visible = True
        Me.ColBairro.VisibleIndex = 8
        '
        'ColCEP
        '
        Me.ColCEP.Caption = "CEP"
        Me.ColCEP.FieldName = "CEP"
        Me.ColCEP.Name = "ColCEP"
        Me.ColCEP.OptionsColumn.ReadOnly = True
        Me.ColCEP.Visible = True
        Me.ColCEP.VisibleIndex = 9
        '
        'ColLoja
        '
        Me.ColLoja.Caption = "Loja"
        Me.ColLoja.FieldName = "Loja"
        Me.ColLoja.Name = "ColLoja"
        Me.ColLoja.OptionsColumn.ReadOnly = True
        Me.ColLoja.Visible = True
        Me.ColLoja.VisibleIndex = 10
        '
        'ColMalaDireta
        '
        Me.ColMalaDireta.Caption = "X"
        Me.ColMalaDireta.FieldName = "Mala Direta"
        Me.ColMalaDireta.Name = "ColMalaDireta"
        Me.ColMalaDireta.Visible = True
        Me.ColMalaDireta.VisibleIndex = 0
        Me.ColMalaDireta.Width = 39
        '
        'ColCidade
        '
        Me.ColCidade.Caption = "Cidade"
        Me.ColCidade.FieldName = "Cidade"
        Me.ColCidade.Name = "ColCidade"
        Me.ColCidade.OptionsColumn.ReadOnly = True
        Me.ColCidade.Visible = True
        Me.ColCidade.VisibleIndex = 11
        '
        'ColEstado
        '
        Me.ColEstado.Caption = "UF"
        Me.ColEstado.FieldName = "Estado"
        Me.ColEstado.Name = "ColEstado"
        Me.ColEstado.OptionsColumn.ReadOnly = True
        Me.ColEstado.Visible = True
        Me.ColEstado.VisibleIndex = 12
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'txtDia
        '
        Me.txtDia.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDia.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtDia.Enabled = False
        Me.txtDia.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDia.Foco = Controles.TextoNumerico.TipoGotFocus.Texto
        Me.txtDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDia.ForeColor = System.Drawing.Color.Navy
        Me.txtDia.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtDia.Location = New System.Drawing.Point(200, 432)
        Me.txtDia.MaxLength = 100
        Me.txtDia.Name = "txtDia"
        Me.txtDia.Size = New System.Drawing.Size(80, 21)
        Me.txtDia.TabIndex = 89
        Me.txtDia.Text = ""
        Me.txtDia.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.progressBar1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.txtDia)
        Me.Panel1.Location = New System.Drawing.Point(544, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(463, 500)
        Me.Panel1.TabIndex = 89
        Me.Panel1.Visible = False
        '
        'progressBar1
        '
        Me.progressBar1.Location = New System.Drawing.Point(8, 456)
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(440, 12)
        Me.progressBar1.TabIndex = 90
        Me.progressBar1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.btFiltrar)
        Me.GroupBox1.Controls.Add(Me.lbla)
        Me.GroupBox1.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox1.Controls.Add(Me.txtDataBusca1)
        Me.GroupBox1.Controls.Add(Me.txtDataBusca2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(442, 58)
        Me.GroupBox1.TabIndex = 88
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Filtro"
        Me.GroupBox1.Visible = False
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(381, 23)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 67
        Me.btFiltrar.Text = "Filtrar"
        '
        'lbla
        '
        Me.lbla.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbla.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbla.ForeColor = System.Drawing.Color.Navy
        Me.lbla.Location = New System.Drawing.Point(112, 24)
        Me.lbla.Name = "lbla"
        Me.lbla.Size = New System.Drawing.Size(12, 21)
        Me.lbla.TabIndex = 96
        Me.lbla.Text = "à"
        Me.lbla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Data Caixa", "Data Vencimento"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(236, 24)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(128, 21)
        Me.cBoxPesquisa.TabIndex = 2
        '
        'txtDataBusca1
        '
        Me.txtDataBusca1.EditValue = New Date(2005, 10, 21, 0, 0, 0, 0)
        Me.txtDataBusca1.EnterMoveNextControl = True
        Me.txtDataBusca1.Location = New System.Drawing.Point(16, 24)
        Me.txtDataBusca1.Name = "txtDataBusca1"
        Me.txtDataBusca1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataBusca1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataBusca1.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataBusca1.Properties.Appearance.Options.UseFont = True
        Me.txtDataBusca1.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataBusca1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataBusca1.Size = New System.Drawing.Size(88, 23)
        Me.txtDataBusca1.TabIndex = 98
        '
        'txtDataBusca2
        '
        Me.txtDataBusca2.EditValue = New Date(2005, 10, 21, 0, 0, 0, 0)
        Me.txtDataBusca2.Location = New System.Drawing.Point(128, 24)
        Me.txtDataBusca2.Name = "txtDataBusca2"
        Me.txtDataBusca2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtDataBusca2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataBusca2.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataBusca2.Properties.Appearance.Options.UseFont = True
        Me.txtDataBusca2.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataBusca2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataBusca2.Size = New System.Drawing.Size(88, 23)
        Me.txtDataBusca2.TabIndex = 99
        '
        'PowerButtonOperador
        '
        Me.PowerButtonOperador.Active = False
        Me.PowerButtonOperador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.cas_Office2003_ButtonStyle
        Me.PowerButtonOperador.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonOperador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonOperador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.bdsNone
        Me.PowerButtonOperador.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.clsAuto
        Me.PowerButtonOperador.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonOperador.DisabledGradient = True
        Me.PowerButtonOperador.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperador.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperador.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperador.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperador.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PowerButtonOperador.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonOperador.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOperador.DownGradient = True
        Me.PowerButtonOperador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.gsvDown
        Me.PowerButtonOperador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.fstNone
        Me.PowerButtonOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerButtonOperador.Gradient = True
        Me.PowerButtonOperador.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperador.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperador.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperador.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.None
        Me.PowerButtonOperador.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Highlight
        Me.PowerButtonOperador.ImageIndex = 0
        Me.PowerButtonOperador.ImageMargins = "5;4;5;5"
        Me.PowerButtonOperador.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonOperador.Location = New System.Drawing.Point(0, 551)
        Me.PowerButtonOperador.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.mbsSecondary
        Me.PowerButtonOperador.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonOperador.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem11, Me.PowerButtonMenuItem12, Me.PowerButtonMenuItem13})
        Me.PowerButtonOperador.MenuSidebar = True
        Me.PowerButtonOperador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonOperador.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonOperador.MouseInGradient = True
        Me.PowerButtonOperador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonOperador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonOperador.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.clsAuto
        Me.PowerButtonOperador.Name = "PowerButtonOperador"
        Me.PowerButtonOperador.ShowDefaultBorder = False
        Me.PowerButtonOperador.Size = New System.Drawing.Size(1018, 17)
        Me.PowerButtonOperador.TabIndex = 100
        Me.PowerButtonOperador.TabStop = False
        Me.PowerButtonOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonOperador.TextMargins = "5;0;0;0"
        Me.PowerButtonOperador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.xcsNone
        '
        'PowerButtonMenuItem11
        '
        Me.PowerButtonMenuItem11.Index = 0
        Me.PowerButtonMenuItem11.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PowerButtonMenuItem11.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem11.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem11.Text = "&Clientes"
        '
        'PowerButtonMenuItem12
        '
        Me.PowerButtonMenuItem12.Index = 1
        Me.PowerButtonMenuItem12.Text = "Contas à &Pagar"
        '
        'PowerButtonMenuItem13
        '
        Me.PowerButtonMenuItem13.Index = 2
        Me.PowerButtonMenuItem13.Text = "&Produtos"
        '
        'FRM_Calendario_Aniversarios
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1018, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.ControleCalendario1)
        Me.Controls.Add(Me.PowerButtonOperador)
        Me.Controls.Add(Me.PbMenuOperacoes)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PowerButton7)
        Me.Controls.Add(Me.panelDataGrid)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FRM_Calendario_Aniversarios"
        Me.ShowInTaskbar = False
        Me.Text = ".: Calendário de Aniversários de Clientes :."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelDataGrid.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.txtDataBusca1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataBusca2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
