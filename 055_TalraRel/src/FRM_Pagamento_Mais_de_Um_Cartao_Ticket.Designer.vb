Partial Public Class FRM_Pagamento_Mais_de_Um_Cartao_Ticket
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBoxTeclado_Touch As System.Windows.Forms.GroupBox
    Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cbFormaPagamento As Stimulsoft.Controls.StiComboBox
    Protected WithEvents Col_Valor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Parcela As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_NomePagamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_CodigoPagamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtNPagamento As Controles.TextoNumerico
    Friend WithEvents PbOK_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMaisUm As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblRetornoTouch As System.Windows.Forms.Label
    Friend WithEvents PbContinua As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents PbFim_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenosUma As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbListaSobe As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuContinua As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuMais1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuMenos1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbListaDesce As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblNPagamento As System.Windows.Forms.Label
    Friend WithEvents lblNomePagamento As System.Windows.Forms.Label
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PwbTopo As Pelvatra.PowerTouch.PowerButton

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Pagamento_Mais_de_Um_Cartao_Ticket))
        Me.PbOperacoes = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenuContinua = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuMais1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbMenuMenos1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButtonFim = New Pelvatra.PowerTouch.PowerButton
        Me.PwbTopo = New Pelvatra.PowerTouch.PowerButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.GroupBoxTeclado_Touch = New System.Windows.Forms.GroupBox
        Me.PbFim_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbOK_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.ControleTeclado1 = New TecladoTouch.ControleTeclado
        Me.PbContinua = New Pelvatra.PowerTouch.PowerButton
        Me.PbMaisUm = New Pelvatra.PowerTouch.PowerButton
        Me.PbMenosUma = New Pelvatra.PowerTouch.PowerButton
        Me.PbListaSobe = New Pelvatra.PowerTouch.PowerButton
        Me.PbListaDesce = New Pelvatra.PowerTouch.PowerButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Col_Parcela = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_CodigoPagamento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_NomePagamento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.Col_Valor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.txtNPagamento = New Controles.TextoNumerico
        Me.lblNPagamento = New System.Windows.Forms.Label
        Me.lblNomePagamento = New System.Windows.Forms.Label
        Me.cbFormaPagamento = New Stimulsoft.Controls.StiComboBox
        Me.lblRetornoTouch = New System.Windows.Forms.Label
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GroupBoxTeclado_Touch.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbOperacoes
        '
        Me.PbOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.KeyBT
        Me.PbOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbOperacoes.DisabledGradient = True
        Me.PbOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbOperacoes.DownGradient = True
        Me.PbOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant1
        Me.PbOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbOperacoes.Gradient = True
        Me.PbOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbOperacoes.Image = CType(resources.GetObject("PbOperacoes.Image"), System.Drawing.Image)
        Me.PbOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Darken
        Me.PbOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PbOperacoes.ImageMargins = "3;4;5;5"
        Me.PbOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.PbOperacoes.Menu = True
        Me.PbOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.[Split]
        Me.PbOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuContinua, Me.PbMenuMais1, Me.PbMenuMenos1})
        Me.PbOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbOperacoes.MenuSidebar = True
        Me.PbOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbOperacoes.MouseInGradient = True
        Me.PbOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbOperacoes.Name = "PbOperacoes"
        Me.PbOperacoes.ShowDefaultBorder = False
        Me.PbOperacoes.Size = New System.Drawing.Size(112, 32)
        Me.PbOperacoes.TabIndex = 104
        Me.PbOperacoes.Text = "&Operações"
        Me.PbOperacoes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PbOperacoes.TextMargins = "0;0;22;0"
        Me.PbOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenuContinua
        '
        Me.PbMenuContinua.Index = 0
        Me.PbMenuContinua.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.PbMenuContinua.Text = "Continua"
        '
        'PbMenuMais1
        '
        Me.PbMenuMais1.Index = 1
        Me.PbMenuMais1.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.PbMenuMais1.Text = "Mais 1"
        '
        'PbMenuMenos1
        '
        Me.PbMenuMenos1.Index = 2
        Me.PbMenuMenos1.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.PbMenuMenos1.Text = "Menos 1"
        '
        'PowerButtonFim
        '
        Me.PowerButtonFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.KeyBT
        Me.PowerButtonFim.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButtonFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButtonFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButtonFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PowerButtonFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButtonFim.DisabledGradient = True
        Me.PowerButtonFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.DownGradient = True
        Me.PowerButtonFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButtonFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButtonFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant1
        Me.PowerButtonFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PowerButtonFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButtonFim.ForeColor = System.Drawing.Color.Navy
        Me.PowerButtonFim.Gradient = True
        Me.PowerButtonFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButtonFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButtonFim.Image = CType(resources.GetObject("PowerButtonFim.Image"), System.Drawing.Image)
        Me.PowerButtonFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButtonFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Darken
        Me.PowerButtonFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PowerButtonFim.ImageMargins = "3;0;0;0"
        Me.PowerButtonFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButtonFim.Location = New System.Drawing.Point(112, 0)
        Me.PowerButtonFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButtonFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButtonFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButtonFim.MouseInGradient = True
        Me.PowerButtonFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButtonFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButtonFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PowerButtonFim.Name = "PowerButtonFim"
        Me.PowerButtonFim.ShowDefaultBorder = False
        Me.PowerButtonFim.ShowMenuButtonTriangle = False
        Me.PowerButtonFim.Size = New System.Drawing.Size(64, 32)
        Me.PowerButtonFim.TabIndex = 105
        Me.PowerButtonFim.Text = "&Fim"
        Me.PowerButtonFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButtonFim.TextMargins = "0;0;10;0"
        Me.PowerButtonFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PwbTopo
        '
        Me.PwbTopo.Active = False
        Me.PwbTopo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwbTopo.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.KeyBT
        Me.PwbTopo.BackColor = System.Drawing.SystemColors.Control
        Me.PwbTopo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwbTopo.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PwbTopo.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PwbTopo.DisabledFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.PwbTopo.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbTopo.DisabledGradient = True
        Me.PwbTopo.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbTopo.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbTopo.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbTopo.DownFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.PwbTopo.DownForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbTopo.DownGradient = True
        Me.PwbTopo.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbTopo.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbTopo.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant1
        Me.PwbTopo.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PwbTopo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbTopo.ForeColor = System.Drawing.Color.Navy
        Me.PwbTopo.Gradient = True
        Me.PwbTopo.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbTopo.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbTopo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwbTopo.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Darken
        Me.PwbTopo.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        Me.PwbTopo.ImageMargins = "3;0;0;0"
        Me.PwbTopo.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwbTopo.Location = New System.Drawing.Point(176, 0)
        Me.PwbTopo.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.[Split]
        Me.PwbTopo.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwbTopo.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbTopo.MouseInFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.PwbTopo.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwbTopo.MouseInGradient = True
        Me.PwbTopo.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwbTopo.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwbTopo.Name = "PwbTopo"
        Me.PwbTopo.ShowDefaultBorder = False
        Me.PwbTopo.ShowMenuButtonTriangle = False
        Me.PwbTopo.Size = New System.Drawing.Size(624, 32)
        Me.PwbTopo.TabIndex = 106
        Me.PwbTopo.Text = "Restante: 10,00"
        Me.PwbTopo.TextMargins = "0;0;0;0"
        Me.PwbTopo.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GroupBoxTeclado_Touch)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Controls.Add(Me.txtNPagamento)
        Me.PanelControl1.Controls.Add(Me.lblNPagamento)
        Me.PanelControl1.Controls.Add(Me.lblNomePagamento)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(777, 504)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'GroupBoxTeclado_Touch
        '
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.PbFim_Touch)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.PbOK_Touch)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.ControleTeclado1)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.PbContinua)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.PbMaisUm)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.PbMenosUma)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.PbListaSobe)
        Me.GroupBoxTeclado_Touch.Controls.Add(Me.PbListaDesce)
        Me.GroupBoxTeclado_Touch.Location = New System.Drawing.Point(456, 3)
        Me.GroupBoxTeclado_Touch.Name = "GroupBoxTeclado_Touch"
        Me.GroupBoxTeclado_Touch.Size = New System.Drawing.Size(312, 493)
        Me.GroupBoxTeclado_Touch.TabIndex = 2
        Me.GroupBoxTeclado_Touch.TabStop = False
        '
        'PbFim_Touch
        '
        Me.PbFim_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.KeyBT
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
        Me.PbFim_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant1
        Me.PbFim_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbFim_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbFim_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbFim_Touch.Gradient = True
        Me.PbFim_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbFim_Touch.ImageMargins = "4;3;6;6"
        Me.PbFim_Touch.Location = New System.Drawing.Point(232, 91)
        Me.PbFim_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFim_Touch.MouseInGradient = True
        Me.PbFim_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.Name = "PbFim_Touch"
        Me.PbFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.PbFim_Touch.TabIndex = 464
        Me.PbFim_Touch.Text = "Fim"
        Me.PbFim_Touch.TextMargins = "0;0;0;0"
        Me.PbFim_Touch.TextWrap = True
        Me.PbFim_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbOK_Touch
        '
        Me.PbOK_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.KeyBT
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
        Me.PbOK_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant1
        Me.PbOK_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbOK_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbOK_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbOK_Touch.Gradient = True
        Me.PbOK_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbOK_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.PbOK_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbOK_Touch.ImageMargins = "4;3;6;6"
        Me.PbOK_Touch.Location = New System.Drawing.Point(232, 219)
        Me.PbOK_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbOK_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbOK_Touch.MouseInGradient = True
        Me.PbOK_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbOK_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.PbOK_Touch.Name = "PbOK_Touch"
        Me.PbOK_Touch.Size = New System.Drawing.Size(64, 120)
        Me.PbOK_Touch.TabIndex = 463
        Me.PbOK_Touch.Text = "Ok"
        Me.PbOK_Touch.TextMargins = "0;0;0;0"
        Me.PbOK_Touch.TextWrap = True
        Me.PbOK_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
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
        Me.ControleTeclado1.Size = New System.Drawing.Size(296, 336)
        Me.ControleTeclado1.TabIndex = 0
        '
        'PbContinua
        '
        Me.PbContinua.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.KeyBT
        Me.PbContinua.BackColor = System.Drawing.SystemColors.Control
        Me.PbContinua.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbContinua.CornerRoundingLevel = "2;2;2;2"
        Me.PbContinua.CornerStyle = "2;2;2;2"
        Me.PbContinua.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbContinua.DisabledFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PbContinua.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbContinua.DisabledGradient = True
        Me.PbContinua.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbContinua.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbContinua.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbContinua.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.PbContinua.DownGradient = True
        Me.PbContinua.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbContinua.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbContinua.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant1
        Me.PbContinua.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbContinua.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PbContinua.ForeColor = System.Drawing.Color.LightCyan
        Me.PbContinua.Gradient = True
        Me.PbContinua.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbContinua.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbContinua.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbContinua.ImageMargins = "4;3;6;6"
        Me.PbContinua.Location = New System.Drawing.Point(16, 424)
        Me.PbContinua.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbContinua.MouseInFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PbContinua.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbContinua.MouseInGradient = True
        Me.PbContinua.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbContinua.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbContinua.Name = "PbContinua"
        Me.PbContinua.Size = New System.Drawing.Size(136, 56)
        Me.PbContinua.TabIndex = 473
        Me.PbContinua.Text = "Continua"
        Me.PbContinua.TextMargins = "0;0;0;0"
        Me.PbContinua.TextWrap = True
        Me.PbContinua.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMaisUm
        '
        Me.PbMaisUm.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.KeyBT
        Me.PbMaisUm.BackColor = System.Drawing.SystemColors.Control
        Me.PbMaisUm.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMaisUm.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbMaisUm.CornerRoundingLevel = "2;2;2;2"
        Me.PbMaisUm.CornerStyle = "2;2;2;2"
        Me.PbMaisUm.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMaisUm.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMaisUm.DisabledGradient = True
        Me.PbMaisUm.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbMaisUm.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbMaisUm.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMaisUm.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMaisUm.DownGradient = True
        Me.PbMaisUm.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMaisUm.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMaisUm.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant1
        Me.PbMaisUm.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMaisUm.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMaisUm.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.PbMaisUm.Gradient = True
        Me.PbMaisUm.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbMaisUm.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbMaisUm.Location = New System.Drawing.Point(160, 424)
        Me.PbMaisUm.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMaisUm.MouseInFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PbMaisUm.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMaisUm.MouseInGradient = True
        Me.PbMaisUm.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbMaisUm.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbMaisUm.Name = "PbMaisUm"
        Me.PbMaisUm.Size = New System.Drawing.Size(64, 56)
        Me.PbMaisUm.TabIndex = 474
        Me.PbMaisUm.Text = "+1"
        Me.PbMaisUm.TextMargins = "0;0;0;0"
        Me.PbMaisUm.TextWrap = True
        Me.PbMaisUm.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbMenosUma
        '
        Me.PbMenosUma.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.KeyBT
        Me.PbMenosUma.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenosUma.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenosUma.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbMenosUma.CornerRoundingLevel = "2;2;2;2"
        Me.PbMenosUma.CornerStyle = "2;2;2;2"
        Me.PbMenosUma.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbMenosUma.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenosUma.DisabledGradient = True
        Me.PbMenosUma.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbMenosUma.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbMenosUma.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenosUma.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenosUma.DownGradient = True
        Me.PbMenosUma.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbMenosUma.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbMenosUma.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant1
        Me.PbMenosUma.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbMenosUma.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenosUma.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.PbMenosUma.Gradient = True
        Me.PbMenosUma.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbMenosUma.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbMenosUma.Location = New System.Drawing.Point(232, 424)
        Me.PbMenosUma.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenosUma.MouseInFont = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Me.PbMenosUma.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbMenosUma.MouseInGradient = True
        Me.PbMenosUma.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbMenosUma.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbMenosUma.Name = "PbMenosUma"
        Me.PbMenosUma.Size = New System.Drawing.Size(64, 56)
        Me.PbMenosUma.TabIndex = 475
        Me.PbMenosUma.Text = "-1"
        Me.PbMenosUma.TextMargins = "0;0;0;0"
        Me.PbMenosUma.TextWrap = True
        Me.PbMenosUma.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbListaSobe
        '
        Me.PbListaSobe.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.KeyBT
        Me.PbListaSobe.BackColor = System.Drawing.SystemColors.Control
        Me.PbListaSobe.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbListaSobe.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbListaSobe.CornerRoundingLevel = "2;2;2;2"
        Me.PbListaSobe.CornerStyle = "2;2;2;2"
        Me.PbListaSobe.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbListaSobe.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbListaSobe.DisabledGradient = True
        Me.PbListaSobe.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbListaSobe.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbListaSobe.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbListaSobe.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbListaSobe.DownGradient = True
        Me.PbListaSobe.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbListaSobe.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbListaSobe.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant1
        Me.PbListaSobe.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbListaSobe.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbListaSobe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PbListaSobe.Gradient = True
        Me.PbListaSobe.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbListaSobe.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbListaSobe.Image = CType(resources.GetObject("PbListaSobe.Image"), System.Drawing.Image)
        Me.PbListaSobe.Location = New System.Drawing.Point(160, 360)
        Me.PbListaSobe.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbListaSobe.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbListaSobe.MouseInGradient = True
        Me.PbListaSobe.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbListaSobe.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbListaSobe.Name = "PbListaSobe"
        Me.PbListaSobe.Size = New System.Drawing.Size(64, 56)
        Me.PbListaSobe.TabIndex = 470
        Me.PbListaSobe.TextMargins = "0;0;0;0"
        Me.PbListaSobe.TextWrap = True
        Me.PbListaSobe.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbListaDesce
        '
        Me.PbListaDesce.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.KeyBT
        Me.PbListaDesce.BackColor = System.Drawing.SystemColors.Control
        Me.PbListaDesce.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbListaDesce.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbListaDesce.CornerRoundingLevel = "2;2;2;2"
        Me.PbListaDesce.CornerStyle = "2;2;2;2"
        Me.PbListaDesce.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbListaDesce.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbListaDesce.DisabledGradient = True
        Me.PbListaDesce.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbListaDesce.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbListaDesce.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbListaDesce.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbListaDesce.DownGradient = True
        Me.PbListaDesce.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbListaDesce.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbListaDesce.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant1
        Me.PbListaDesce.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbListaDesce.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbListaDesce.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PbListaDesce.Gradient = True
        Me.PbListaDesce.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbListaDesce.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbListaDesce.Image = CType(resources.GetObject("PbListaDesce.Image"), System.Drawing.Image)
        Me.PbListaDesce.Location = New System.Drawing.Point(232, 360)
        Me.PbListaDesce.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbListaDesce.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbListaDesce.MouseInGradient = True
        Me.PbListaDesce.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PbListaDesce.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.PbListaDesce.Name = "PbListaDesce"
        Me.PbListaDesce.Size = New System.Drawing.Size(64, 56)
        Me.PbListaDesce.TabIndex = 469
        Me.PbListaDesce.TextMargins = "0;0;0;0"
        Me.PbListaDesce.TextWrap = True
        Me.PbListaDesce.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'GridControl1
        '
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(8, 96)
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(432, 400)
        Me.GridControl1.TabIndex = 0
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
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_Parcela, Me.Col_CodigoPagamento, Me.Col_NomePagamento, Me.Col_Valor})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", Me.Col_Valor, "{0:n2}")})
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
        'Col_Parcela
        '
        Me.Col_Parcela.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Parcela.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Parcela.AppearanceCell.Options.UseFont = True
        Me.Col_Parcela.AppearanceCell.Options.UseForeColor = True
        Me.Col_Parcela.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Parcela.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Parcela.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Col_Parcela.AppearanceHeader.Options.UseFont = True
        Me.Col_Parcela.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Parcela.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Parcela.Caption = "Nº"
        Me.Col_Parcela.FieldName = "Nº Pagamento"
        Me.Col_Parcela.Name = "Col_Parcela"
        Me.Col_Parcela.OptionsColumn.AllowEdit = False
        Me.Col_Parcela.OptionsColumn.AllowFocus = False
        Me.Col_Parcela.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Parcela.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Parcela.OptionsColumn.AllowMove = False
        Me.Col_Parcela.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Parcela.OptionsColumn.ReadOnly = True
        Me.Col_Parcela.OptionsFilter.AllowAutoFilter = False
        Me.Col_Parcela.OptionsFilter.AllowFilter = False
        Me.Col_Parcela.Visible = True
        Me.Col_Parcela.VisibleIndex = 0
        Me.Col_Parcela.Width = 64
        '
        'Col_CodigoPagamento
        '
        Me.Col_CodigoPagamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Col_CodigoPagamento.AppearanceCell.Options.UseFont = True
        Me.Col_CodigoPagamento.AppearanceCell.Options.UseTextOptions = True
        Me.Col_CodigoPagamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CodigoPagamento.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Col_CodigoPagamento.AppearanceHeader.Options.UseFont = True
        Me.Col_CodigoPagamento.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_CodigoPagamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_CodigoPagamento.Caption = "Codigo"
        Me.Col_CodigoPagamento.Name = "Col_CodigoPagamento"
        Me.Col_CodigoPagamento.OptionsColumn.AllowEdit = False
        Me.Col_CodigoPagamento.OptionsColumn.AllowFocus = False
        Me.Col_CodigoPagamento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_CodigoPagamento.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_CodigoPagamento.OptionsColumn.AllowMove = False
        Me.Col_CodigoPagamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_CodigoPagamento.OptionsColumn.ReadOnly = True
        Me.Col_CodigoPagamento.OptionsFilter.AllowAutoFilter = False
        Me.Col_CodigoPagamento.OptionsFilter.AllowFilter = False
        '
        'Col_NomePagamento
        '
        Me.Col_NomePagamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Col_NomePagamento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_NomePagamento.AppearanceCell.Options.UseFont = True
        Me.Col_NomePagamento.AppearanceCell.Options.UseForeColor = True
        Me.Col_NomePagamento.AppearanceCell.Options.UseTextOptions = True
        Me.Col_NomePagamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_NomePagamento.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Col_NomePagamento.AppearanceHeader.Options.UseFont = True
        Me.Col_NomePagamento.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_NomePagamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_NomePagamento.Caption = "Nome"
        Me.Col_NomePagamento.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.Col_NomePagamento.Name = "Col_NomePagamento"
        Me.Col_NomePagamento.OptionsColumn.AllowEdit = False
        Me.Col_NomePagamento.OptionsColumn.AllowFocus = False
        Me.Col_NomePagamento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_NomePagamento.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_NomePagamento.OptionsColumn.AllowMove = False
        Me.Col_NomePagamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_NomePagamento.OptionsColumn.ReadOnly = True
        Me.Col_NomePagamento.OptionsFilter.AllowAutoFilter = False
        Me.Col_NomePagamento.OptionsFilter.AllowFilter = False
        Me.Col_NomePagamento.Visible = True
        Me.Col_NomePagamento.VisibleIndex = 1
        Me.Col_NomePagamento.Width = 249
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Cartão", "Codigo", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Cartão", "Nome", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.ShowFooter = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'Col_Valor
        '
        Me.Col_Valor.AppearanceCell.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Col_Valor.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Valor.AppearanceCell.Options.UseFont = True
        Me.Col_Valor.AppearanceCell.Options.UseForeColor = True
        Me.Col_Valor.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Valor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Valor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Col_Valor.AppearanceHeader.Options.UseFont = True
        Me.Col_Valor.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Valor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Col_Valor.Caption = "Valor"
        Me.Col_Valor.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.Col_Valor.DisplayFormat.FormatString = "n2"
        Me.Col_Valor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Valor.FieldName = "Valor"
        Me.Col_Valor.Name = "Col_Valor"
        Me.Col_Valor.OptionsColumn.AllowEdit = False
        Me.Col_Valor.OptionsColumn.AllowFocus = False
        Me.Col_Valor.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Valor.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Valor.OptionsColumn.AllowMove = False
        Me.Col_Valor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Valor.OptionsColumn.ReadOnly = True
        Me.Col_Valor.OptionsFilter.AllowAutoFilter = False
        Me.Col_Valor.OptionsFilter.AllowFilter = False
        Me.Col_Valor.SummaryItem.DisplayFormat = "{0:n2}"
        Me.Col_Valor.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Col_Valor.Visible = True
        Me.Col_Valor.VisibleIndex = 2
        Me.Col_Valor.Width = 117
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceDisabled.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemCalcEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemCalcEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None)
        Me.RepositoryItemCalcEdit2.DisplayFormat.FormatString = "n2"
        Me.RepositoryItemCalcEdit2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        '
        'txtNPagamento
        '
        Me.txtNPagamento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNPagamento.BackColor = System.Drawing.Color.White
        Me.txtNPagamento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNPagamento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNPagamento.Foco = Controles.TextoNumerico.TipoGotFocus.Metodo1
        Me.txtNPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 29.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtNPagamento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtNPagamento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Branco
        Me.txtNPagamento.Location = New System.Drawing.Point(8, 32)
        Me.txtNPagamento.MaxLength = 3
        Me.txtNPagamento.Name = "txtNPagamento"
        Me.txtNPagamento.ReadOnly = True
        Me.txtNPagamento.Size = New System.Drawing.Size(60, 51)
        Me.txtNPagamento.TabIndex = 476
        Me.txtNPagamento.TabStop = False
        Me.txtNPagamento.Tag = "OBRIGATORIO"
        Me.txtNPagamento.Text = ""
        Me.txtNPagamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNPagamento
        '
        Me.lblNPagamento.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNPagamento.ForeColor = System.Drawing.Color.Navy
        Me.lblNPagamento.Location = New System.Drawing.Point(8, 8)
        Me.lblNPagamento.Name = "lblNPagamento"
        Me.lblNPagamento.Size = New System.Drawing.Size(40, 20)
        Me.lblNPagamento.TabIndex = 478
        Me.lblNPagamento.Text = "Nº"
        Me.lblNPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNPagamento.Visible = False
        '
        'lblNomePagamento
        '
        Me.lblNomePagamento.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomePagamento.ForeColor = System.Drawing.Color.Navy
        Me.lblNomePagamento.Location = New System.Drawing.Point(80, 8)
        Me.lblNomePagamento.Name = "lblNomePagamento"
        Me.lblNomePagamento.Size = New System.Drawing.Size(160, 20)
        Me.lblNomePagamento.TabIndex = 479
        Me.lblNomePagamento.Text = "Nome Cartão"
        Me.lblNomePagamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNomePagamento.Visible = False
        '
        'cbFormaPagamento
        '
        Me.cbFormaPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormaPagamento.Font = New System.Drawing.Font("Arial", 28.0!, System.Drawing.FontStyle.Bold)
        Me.cbFormaPagamento.ForeColor = System.Drawing.Color.Navy
        Me.cbFormaPagamento.Location = New System.Drawing.Point(88, 72)
        Me.cbFormaPagamento.Name = "cbFormaPagamento"
        Me.cbFormaPagamento.Size = New System.Drawing.Size(360, 51)
        Me.cbFormaPagamento.TabIndex = 1
        '
        'lblRetornoTouch
        '
        Me.lblRetornoTouch.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetornoTouch.ForeColor = System.Drawing.Color.Navy
        Me.lblRetornoTouch.Location = New System.Drawing.Point(672, 6)
        Me.lblRetornoTouch.Name = "lblRetornoTouch"
        Me.lblRetornoTouch.Size = New System.Drawing.Size(112, 20)
        Me.lblRetornoTouch.TabIndex = 461
        Me.lblRetornoTouch.Text = "Retorno Touch"
        Me.lblRetornoTouch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRetornoTouch.Visible = False
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.KeyBT
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.Bevel = 0
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbBarraRodape.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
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
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant1
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Standard
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 551)
        Me.PbBarraRodape.Menu = True
        Me.PbBarraRodape.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.[Split]
        Me.PbBarraRodape.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PbBarraRodape.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.None
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(800, 18)
        Me.PbBarraRodape.TabIndex = 477
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.Text = "F2 - Continuar   |   F3 - Mais 1   |   F6 - Menos 1   |   F4 - Escolhe Pagamento"
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.TextWrap = True
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'FRM_Pagamento_Mais_de_Um_Cartao_Ticket
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbFormaPagamento)
        Me.Controls.Add(Me.lblRetornoTouch)
        Me.Controls.Add(Me.PbOperacoes)
        Me.Controls.Add(Me.PowerButtonFim)
        Me.Controls.Add(Me.PwbTopo)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Pagamento_Mais_de_Um_Cartao_Ticket"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vários Cartões"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GroupBoxTeclado_Touch.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
